Imports System.Math
Imports System.Drawing.Printing
Imports System.Resources


Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents motiontype_TrackBar As System.Windows.Forms.TrackBar

#Region " Common Varaibles Between the Main UI and the Multi-Axs UI "

#End Region

#Region " Multiple Axis UI Functions "

    ''' <summary>
    ''' Works out each saved axis profile from whichever of velocity, travel time, distance and
    ''' acceleration were entered, then combines all profiles into peak force, RMS force, times,
    ''' distance, top velocity and top acceleration. Totals come back through the ByRef strings.
    ''' </summary>
    Private Function calcAll(ByRef param() As ArrayList, _
                             ByRef PeakForcetot As String, _
                             ByRef ContForcetot As String, _
                             ByRef TravelTimetot As String, _
                             ByRef DwellTimetot As String, _
                             ByRef TravelDisttot As String, _
                             ByRef MaxVeltot As String, ByRef FpMaxVeltot As String, ByRef MaxAcceleration As String) As Integer

        Dim ii As Integer
        Dim calcPara As Integer
        Dim isuint As Integer = 0
        Dim maxloc As Integer

        Dim tias_var As Double
        Dim tc_trav As Double
        Dim dis_var As Double
        Dim ctf_var As Double
        Dim acc2_var As Double
        Dim dwell_trav As Double
        Dim force_var As Double
        Dim load_var As Double
        Dim eff_var As Double
        Dim ang_var As Double
        Dim ratio_var As Double
        Dim unit_var As Double
        Dim inr_var As Double
        Dim vel_var As Double
        Dim dac_var As Double
        Dim vel2_var As Double
        Dim acc_var As Double
        Dim quad_a, quad_b, quad_c As Double
        Dim root1, root2 As Double
        Dim root1_time, root2_time As Double
        Dim afc_var As Double
        Dim Facc_var, Fdec_var, Fdec_calc As Double
        Dim Fconst_var, Fdwell_var As Double
        Dim Fpeak_var, Frms_var As Double
        Dim Fsq_sum As Double
        Dim tinact As Double
        Dim maxvel As Double
        Dim traveltime_sum As Double
        Dim dwelltime_sum As Double
        Dim traveldist_sum As Double

        Dim con_bool As Boolean
        Dim rld_bool As Boolean
        Dim iac_bool As Boolean
        Dim setlowhighdecxline As Boolean
        Dim setratio_bool As Boolean
        Dim noException As Boolean

        ' Visual Basic array bounds are inclusive, so each array has saveInfoLength + 1 slots, one
        ' per profile index 0 to saveInfoLength.
        Dim force_arr() As Double = New Double(saveInfoLength) {}
        Dim load_arr() As Double = New Double(saveInfoLength) {}
        Dim inr_arr() As Double = New Double(saveInfoLength) {}
        Dim acc_trav(saveInfoLength) As Double
        Dim Fpeak_arr() As Double = New Double(saveInfoLength) {}
        Dim eff_arr() As Double = New Double(saveInfoLength) {}
        Dim tinact_arr() As Double = New Double(saveInfoLength) {}
        Dim ctf_arr() As Double = New Double(saveInfoLength) {}
        Dim Fdec_arr() As Double = New Double(saveInfoLength) {}
        Dim tias_arr() As Double = New Double(saveInfoLength) {}
        Dim vel_arr() As Double = New Double(saveInfoLength) {}
        Dim vel2_arr() As Double = New Double(saveInfoLength) {}
        Dim dwell_arr() As Double = New Double(saveInfoLength) {}
        Dim tc_arr() As Double = New Double(saveInfoLength) {}
        Dim dis_arr() As Double = New Double(saveInfoLength) {}
        Dim afc_arr() As Double = New Double(saveInfoLength) {}

        ' notcommand3 is False only while profiles are being processed; both exits set it back to
        ' True.
        notcommand3 = False
        noException = False

        ' Every profile must be saved before any is calculated. A single unsaved one aborts the
        ' whole run.
        For ii = 0 To saveInfoLength
            If (Not saveStateArr(ii)) Then
                ' English prompts are shown while the button text is "Chinese Version"; any other
                ' text selects the Chinese prompts.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "One or More Profiles have Not been Saved"
                Else
                    prompt.Text = "一个或多个运动轨迹处于未保存状态"
                End If
                notcommand3 = True
                ' Leaves every ByRef total untouched.
                Return noException = 1
            End If
        Next ii

        ' Locals are reused from one profile to the next.
        For ii = 0 To saveInfoLength


            Call Get_TextBox_Data( _
            tias_var, _
            tc_trav, _
            dis_var, _
            ctf_var, _
            acc2_var, _
            dwell_trav, _
            force_var, _
            load_var, _
            eff_var, _
            calcPara, _
            con_bool, _
            rld_bool, _
            ang_var, _
            ratio_var, _
            unit_var, _
            setlowhighdecxline, _
            iac_bool, _
            setratio_bool, _
            inr_var, _
            param(ii))

            ' The branches below read isuint as a sum of flags for what was entered: 1 velocity, 2
            ' travel time, 4 distance. For example, 5 means velocity and distance.
            Call Check_TextBox(isuint, param(ii))

            If (isuint = 1) Then

                ' con_bool selects a profile with a constant-velocity segment. One motion value is
                ' not enough to solve that shape.
                If (con_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance"
                    Else
                        prompt.Text = "请输入‘运动时间’或‘运动距离’"
                    End If
                    ' Zeroing everything sends this profile to the zero-velocity force branch
                    ' below, so it adds no force and no time to the totals.
                    vel_var = 0
                    dac_var = 0
                    vel2_var = 0
                    acc_var = 0
                    ctf_var = 0
                    acc2_var = 0
                    dis_var = 0
                    tias_var = 0
                    tc_trav = 0
                    dwell_trav = 0

                Else
                    If (ctf_var <> 0) Then
                        ' Triangle profile from velocity and acceleration. With v = 2 and a = 4,
                        ' travel time is 1 and accel time is 0.5. Distance is 0.5 * 2 * 1 = 1.
                        tc_trav = 2 * tias_var / ctf_var
                        vel_var = tc_trav / 2
                        dac_var = vel_var
                        vel2_var = 0
                        dis_var = (0.5) * tias_var * tc_trav
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入‘运动时间’或‘运动距离’ 或’加速度‘"
                        End If
                        vel_var = 0
                        dac_var = 0
                        vel2_var = 0
                        acc_var = 0
                        ctf_var = 0
                        acc2_var = 0
                        dis_var = 0
                        tias_var = 0
                        tc_trav = 0
                        dwell_trav = 0
                    End If

                End If

            ElseIf (isuint = 2) Then

                If (con_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’"
                    End If
                    vel_var = 0
                    dac_var = 0
                    vel2_var = 0
                    acc_var = 0
                    ctf_var = 0
                    acc2_var = 0
                    dis_var = 0
                    tias_var = 0
                    tc_trav = 0
                    dwell_trav = 0

                Else
                    If (ctf_var <> 0) Then
                        ' Triangle profile with peak velocity reached at mid-time, so v = a * t /
                        ' 2.
                        tias_var = ctf_var * tc_trav / 2
                        vel_var = tc_trav / 2
                        dac_var = vel_var
                        vel2_var = 0
                        dis_var = 0.5 * tias_var * tc_trav
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                        End If
                        vel_var = 0
                        dac_var = 0
                        vel2_var = 0
                        acc_var = 0
                        ctf_var = 0
                        acc2_var = 0
                        dis_var = 0
                        tias_var = 0
                        tc_trav = 0
                        dwell_trav = 0
                    End If
                End If

            ElseIf (isuint = 4) Then

                If (con_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time"
                    Else
                        prompt.Text = "请输入’运动速度‘或’运动时间‘"
                    End If
                    vel_var = 0
                    dac_var = 0
                    vel2_var = 0
                    acc_var = 0
                    ctf_var = 0
                    acc2_var = 0
                    dis_var = 0
                    tias_var = 0
                    tc_trav = 0
                    dwell_trav = 0

                Else
                    If (ctf_var <> 0) Then
                        ' Triangle distance is v^2 / a, so v = sqrt(d * a). With d = 1 and a = 4,
                        ' v = 2 and t = 1.
                        tias_var = Sqrt(dis_var * ctf_var)
                        tc_trav = 2 * tias_var / ctf_var
                        vel_var = tc_trav / 2
                        dac_var = vel_var
                        vel2_var = 0
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                        End If
                        vel_var = 0
                        dac_var = 0
                        vel2_var = 0
                        acc_var = 0
                        ctf_var = 0
                        acc2_var = 0
                        dis_var = 0
                        tias_var = 0
                        tc_trav = 0
                        dwell_trav = 0
                    End If
                End If

            ElseIf (isuint = 3) Then
                ' Without an acceleration, the trapezoid splits travel time into equal thirds for
                ' accel, constant and decel. With t = 3 and v = 2, each phase is 1 s, a = 2 and d
                ' = 0.5 * 2 * (1 + 3) = 4.
                If ctf_var = 0 Then
                    If con_bool Then
                        vel2_var = tc_trav / 3
                    Else
                        vel2_var = 0
                    End If
                    vel_var = (tc_trav - vel2_var) / 2
                    dac_var = vel_var
                    ctf_var = tias_var / vel_var
                    acc2_var = -tias_var / dac_var
                    dis_var = 0.5 * tias_var * (vel2_var + tc_trav)
                Else
                    If con_bool Then
                        vel_var = tias_var / ctf_var
                        dac_var = vel_var
                        ' Constant-velocity time is whatever remains after accel and decel. A
                        ' negative value means the velocity cannot be reached in the entered time.
                        vel2_var = tc_trav - (vel_var + dac_var)
                        If (vel2_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."""
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        Else
                            acc2_var = -ctf_var
                            dis_var = 0.5 * tias_var * (vel2_var + tc_trav)
                        End If
                    Else
                        vel2_var = 0
                        dis_var = 0.5 * tias_var * tc_trav
                        ' Velocity, time and acceleration are all fixed for a triangle. They are
                        ' accepted only if t matches 2v / a within 0.00005.
                        Dim tc_temp As Double = 2 * tias_var / ctf_var
                        If (Abs(tc_trav - tc_temp) > 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        Else
                            vel_var = (tc_trav - vel2_var) / 2
                            dac_var = vel_var
                            ctf_var = tias_var / vel_var
                            acc2_var = -tias_var / dac_var

                        End If

                    End If


                End If

            ElseIf (isuint = 5) Then

                If ctf_var = 0 Then

                    If con_bool Then
                        ' The equal-thirds trapezoid gives d = (2/3) * v * t, so t = 1.5 * d / v.
                        ' With d = 4 and v = 2, t = 3.
                        tc_trav = 1.5 * dis_var / tias_var
                        vel2_var = tc_trav / 3

                    Else
                        tc_trav = 2 * dis_var / tias_var
                        vel2_var = 0
                    End If

                    vel_var = (tc_trav - vel2_var) / 2
                    dac_var = vel_var
                    ctf_var = tias_var / vel_var
                    acc2_var = -tias_var / dac_var
                Else
                    If con_bool Then
                        vel_var = tias_var / ctf_var
                        dac_var = vel_var
                        ' The distance covered equals v * (t - accel time), so t = d / v + v / a.
                        tc_trav = dis_var / tias_var + vel_var
                        vel2_var = tc_trav - 2 * vel_var
                        If (vel2_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        End If
                    Else
                        vel2_var = 0
                        tc_trav = 2 * dis_var / tias_var
                        Dim tc_temp As Double = 2 * tias_var / ctf_var
                        If (Abs(tc_trav - tc_temp) > 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        Else
                            vel_var = (tc_trav - vel2_var) / 2
                            dac_var = vel_var
                            ctf_var = tias_var / vel_var
                            acc2_var = -tias_var / dac_var
                        End If

                    End If
                End If

            ElseIf (isuint = 6) Then

                If (ctf_var = 0) Then
                    If (con_bool) Then
                        If ((setratio_bool And (Not TextBox8.Text = "")) = True) Then
                            ' ratio is travel time divided by accel time. A ratio of 2 leaves no
                            ' constant segment; a ratio of 3 gives equal thirds.
                            vel2_var = tc_trav * (1 - 2 / ratio_var)
                        Else
                            If (iac_bool = True) Then
                                vel2_var = tc_trav / 3
                            End If
                        End If
                    Else
                        vel2_var = 0
                    End If
                    vel_var = (tc_trav - vel2_var) / 2
                    dac_var = vel_var
                    ' Trapezoid area d = 0.5 * v * (t + constant time), solved for v. With t = 3,
                    ' constant time 1 and d = 4, v = 2.
                    tias_var = (2 * dis_var) / (vel2_var + tc_trav) 'velocity
                    ctf_var = tias_var / vel_var
                    acc2_var = -tias_var / dac_var

                Else

                    If (con_bool) Then
                        ' From d = v * (t - v / a): v^2 - a*t*v + a*d = 0. The roots are candidate
                        ' velocities, and each root divided by a is its accel time.
                        quad_a = 1
                        quad_b = -tc_trav * ctf_var
                        quad_c = dis_var * ctf_var

                        Quadratic_Solver(quad_a, quad_b, quad_c, root1, root2)
                        root1_time = root1 / ctf_var
                        root2_time = root2 / ctf_var

                        If (Math.Abs(root1_time) < 0.00005 And Math.Abs(root2_time) < 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "Equation Can't be solved"
                            Else
                                prompt.Text = "等式无解"
                            End If
                        ElseIf (Math.Abs(root1_time) > 0.00005 And Math.Abs(root2_time) < 0.00005) Then
                            tias_var = root1
                            vel_var = root1_time
                        ElseIf (Math.Abs(root1_time) < 0.00005 And Math.Abs(root2_time) > 0.00005) Then
                            tias_var = root2
                            vel_var = root2_time
                        Else
                            ' Both roots are usable, so the first is tried and the second is taken
                            ' if the first leaves negative constant time. For t = 3, a = 2 and d =
                            ' 4, the roots are 2 and 4. Root 4 would need 2 s of accel, leaving -1
                            ' s.
                            vel2_var = tc_trav - 2 * root1_time
                            tias_var = root1
                            vel_var = root1_time
                            If (vel2_var < 0) Then
                                vel2_var = tc_trav - 2 * root2_time
                                tias_var = root2
                                vel_var = root2_time
                            End If
                        End If
                    Else

                        ' With no constant segment, d = v * t / 2.
                        tias_var = 2 * dis_var / tc_trav

                        Dim tc_temp As Double = 2 * tias_var / ctf_var
                        If (Abs(tc_trav - tc_temp) > 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        Else
                            vel_var = tc_trav / 2
                            dac_var = vel_var
                            vel2_var = 0
                        End If
                    End If
                End If

            ElseIf (isuint = 0) Then

                If (con_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter any two of the following three." & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Distance" & vbNewLine & "3. Travel Time"
                    Else
                        prompt.Text = "请输入下列三个条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动距离" & vbNewLine & "3. 运动时间"
                    End If
                    vel_var = 0
                    dac_var = 0
                    vel2_var = 0
                    acc_var = 0
                    ctf_var = 0
                    acc2_var = 0
                    dis_var = 0
                    tias_var = 0
                    tc_trav = 0
                    dwell_trav = 0

                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                    End If
                    vel_var = 0
                    dac_var = 0
                    vel2_var = 0
                    acc_var = 0
                    ctf_var = 0
                    acc2_var = 0
                    dis_var = 0
                    tias_var = 0
                    tc_trav = 0
                    dwell_trav = 0
                End If

            ElseIf (isuint = 7) Then

                If (ctf_var = 0) Then
                    If (con_bool) Then
                        ' With velocity, time and distance all given, constant time = 2d / v - t.
                        ' For v = 2, t = 3 and d = 4, that is 1 s.
                        vel2_var = 2 * dis_var / tias_var - tc_trav
                    Else
                        vel2_var = 0
                    End If
                    If (vel2_var >= 0) Then

                        vel_var = (tc_trav - vel2_var) / 2
                        dac_var = vel_var
                        ' acc_var holds the distance recomputed from the derived times. It is
                        ' compared with the entered distance and is not an acceleration.
                        acc_var = 0.5 * tias_var * (vel2_var + tc_trav)
                        ctf_var = tias_var / vel_var
                        If (Abs(dis_var - acc_var) > 0.00005 Or vel_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        End If
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离"
                        End If
                        vel_var = 0
                        dac_var = 0
                        vel2_var = 0
                        acc_var = 0
                        ctf_var = 0
                        acc2_var = 0
                        dis_var = 0
                        tias_var = 0
                        tc_trav = 0
                        dwell_trav = 0
                    End If
                Else
                    If (con_bool) Then

                        vel_var = tias_var / ctf_var
                        dac_var = vel_var
                        ' Entered time must match d / v + v / a within 0.00005.
                        Dim tc_calc As Double = dis_var / tias_var + vel_var
                        vel2_var = tc_trav - 2 * vel_var
                        If (Abs(tc_calc - tc_trav) > 0.00005 Or vel2_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        Else
                            acc2_var = -ctf_var
                            dis_var = 0.5 * tias_var * (vel2_var + tc_trav)

                        End If
                    Else
                        vel2_var = 0
                        Dim dis_temp As Double = 0.5 * tias_var * tc_trav
                        Dim tc_temp As Double = 2 * tias_var / ctf_var
                        ' With all four values entered for a triangle, both the time and the
                        ' distance must agree with velocity and acceleration.
                        If Abs(tc_trav - tc_temp) > 0.00005 Or Abs(dis_temp - dis_var) > 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            vel_var = 0
                            dac_var = 0
                            vel2_var = 0
                            acc_var = 0
                            ctf_var = 0
                            acc2_var = 0
                            dis_var = 0
                            tias_var = 0
                            tc_trav = 0
                            dwell_trav = 0
                        Else
                            vel_var = (tc_trav - vel2_var) / 2
                            dac_var = vel_var
                            ctf_var = tias_var / vel_var
                            acc2_var = -tias_var / dac_var
                        End If
                    End If
                End If
            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Error"
                Else
                    prompt.Text = "错误"
                End If

            End If

            ' Maps the chosen percentage to a multiplier. Any unlisted text falls back to 1.5. The
            ' result is the same for every profile because the combo box is read inside the loop.
            If SFactorAll_ComboBox.Text = "0%" Then
                Safety_Factor_var = 1.0
            ElseIf SFactorAll_ComboBox.Text = "5%" Then
                Safety_Factor_var = 1.05
            ElseIf SFactorAll_ComboBox.Text = "10%" Then
                Safety_Factor_var = 1.1
            ElseIf SFactorAll_ComboBox.Text = "20%" Then
                Safety_Factor_var = 1.2
            ElseIf SFactorAll_ComboBox.Text = "30%" Then
                Safety_Factor_var = 1.3
            ElseIf SFactorAll_ComboBox.Text = "40%" Then
                Safety_Factor_var = 1.4
            ElseIf SFactorAll_ComboBox.Text = "40%" Then
                Safety_Factor_var = 1.4
            ElseIf SFactorAll_ComboBox.Text = "50%" Then
                Safety_Factor_var = 1.5
            ElseIf SFactorAll_ComboBox.Text = "60%" Then
                Safety_Factor_var = 1.6
            ElseIf SFactorAll_ComboBox.Text = "70%" Then
                Safety_Factor_var = 1.7
            ElseIf SFactorAll_ComboBox.Text = "80%" Then
                Safety_Factor_var = 1.8
            ElseIf SFactorAll_ComboBox.Text = "90%" Then
                Safety_Factor_var = 1.9
            ElseIf SFactorAll_ComboBox.Text = "100%" Then
                Safety_Factor_var = 2.0
            Else
                Safety_Factor_var = 1.5
            End If
            CalSFactorAll_TextBox.Text = SFactorAll_ComboBox.Text
            ' Cycle time including dwell. It is the divisor for this profile's RMS force.
            tinact = tc_trav + dwell_trav

            ' Angle is in degrees, reduced mod 360 and converted to radians. force_var is used as
            ' a mass, since it is multiplied by 9.81 here and by acceleration below. At 30
            ' degrees, the sine is 0.5.
            afc_var = force_var * 9.81 * Sin((ang_var Mod 360) / 360 * 2 * Math.PI) 'friction load force (FL), mg*Sin(THETA)
            If (tias_var <> 0 And con_bool) Then
                ' The trapezoid case adds a constant-velocity force term held for vel2_var
                ' seconds. The triangle branch below has no such term.
                Facc_var = force_var * ctf_var + load_var + afc_var + inr_var '(+) acceleration
                Fdec_var = -force_var * ctf_var + load_var + afc_var + inr_var 'deceleration force
                Fdec_calc = Fdec_var
                Fpeak_var = Math.Max(Math.Abs(Facc_var), Math.Abs(Fdec_calc))
                Fconst_var = load_var + afc_var + inr_var
                Fdwell_var = afc_var + inr_var
                ' RMS is the time-weighted root mean square over the cycle. For example, 10 N for
                ' 0.5 s, -6 N for 0.5 s and 0 N dwell for 1 s gives sqrt((50 + 18) / 2) = about
                ' 5.83 N.
                Frms_var = Sqrt((Facc_var * Facc_var * vel_var + Fconst_var * Fconst_var * vel2_var + Fdec_calc * Fdec_calc * vel_var + Fdwell_var * Fdwell_var * dwell_trav) / tinact)
                ' Running sum of F^2 * t over all profiles, used for the combined RMS after the
                ' loop.
                Fsq_sum += Facc_var * Facc_var * vel_var + Fconst_var * Fconst_var * vel2_var + Fdec_calc * Fdec_calc * vel_var + Fdwell_var * Fdwell_var * dwell_trav

            ElseIf (tias_var <> 0 And Not con_bool) Then
                Facc_var = force_var * ctf_var + load_var + afc_var + inr_var '(+) acceleration
                Fdec_var = -force_var * ctf_var + load_var + afc_var + inr_var 'deceleration force
                Fdec_calc = Fdec_var
                Fdwell_var = afc_var + inr_var
                Fpeak_var = Math.Max(Math.Abs(Facc_var), Math.Abs(Fdec_calc))
                Frms_var = Sqrt((Facc_var * Facc_var * vel_var + Fdec_calc * Fdec_calc * vel_var + Fdwell_var * Fdwell_var * dwell_trav) / tinact)
                Fsq_sum += Facc_var * Facc_var * vel_var + Fdec_calc * Fdec_calc * vel_var + Fdwell_var * Fdwell_var * dwell_trav
            Else
                ' A profile with zero velocity contributes zero force and zero cycle time.
                Fpeak_var = 0
                Frms_var = 0
                force_var = 0
                tinact = 0
                load_var = 0
            End If


            ' Values are rounded before being stored, so every total and maximum below is built
            ' from rounded figures.
            tc_trav = Math.Round(tc_trav, 4)
            dis_var = Math.Round(dis_var, 4)
            tias_var = Math.Round(tias_var, 4)
            ctf_var = Math.Round(ctf_var, 4)
            vel_var = Math.Round(vel_var, 4)
            ' Decel time is kept equal to the rounded accel time so the profile stays symmetric.
            dac_var = vel_var
            vel2_var = Math.Round(vel2_var, 4)
            dwell_trav = Math.Round(dwell_trav, 4)
            force_var = Math.Round(force_var, 4)
            load_var = Math.Round(load_var, 4)
            Fpeak_var = Math.Round(Fpeak_var, 4)
            Frms_var = Math.Round(Frms_var, 4)
            tinact = Math.Round(tinact, 4)
            eff_var = Math.Round(eff_var, 3)
            inr_var = Math.Round(inr_var, 4)
            force_arr(ii) = force_var
            ctf_arr(ii) = ctf_var
            load_arr(ii) = load_var
            vel_arr(ii) = vel_var
            vel2_arr(ii) = vel2_var
            tc_arr(ii) = tc_trav
            tinact_arr(ii) = tinact
            tias_arr(ii) = tias_var
            dwell_arr(ii) = dwell_trav
            Fpeak_arr(ii) = Fpeak_var
            dis_arr(ii) = dis_var
            afc_arr(ii) = afc_var
            eff_arr(ii) = eff_var
            Fdec_arr(ii) = Fdec_var
            inr_arr(ii) = inr_var

        Next ii

        ' tinact is reset because it is reused as a running total below.
        tinact = 0
        ' This sum uses cycle times, so TravelTimetot includes dwell time.
        For ii = 0 To saveInfoLength
            traveltime_sum += tinact_arr(ii)
        Next ii

        For ii = 0 To saveInfoLength
            tinact += tinact_arr(ii)
            dwelltime_sum += dwell_arr(ii)
            traveldist_sum += dis_arr(ii)

            ' Tracks the profile with the highest velocity. maxvel starts at 0, so if every
            ' velocity is 0, maxloc stays 0.
            If (tias_arr(ii) > maxvel) Or (tias_arr(ii) = maxvel And Fpeak_arr(maxloc)) Then
                maxvel = tias_arr(ii)
                maxloc = ii
            End If
        Next ii

        Fpeak_var = System.Linq.Enumerable.Max(Fpeak_arr)
        ' Combined RMS over all profiles' cycle time. If every profile ended with zero velocity,
        ' both sums are 0 and the result is NaN.
        Frms_var = Math.Sqrt(Fsq_sum / traveltime_sum)

        ' The maximum acceleration is formatted to two decimals, and the other totals to three.
        MaxAcceleration = (System.Linq.Enumerable.Max(ctf_arr)).ToString("0.00")
        PeakForcetot = (Fpeak_var).ToString("0.000")
        ContForcetot = (Frms_var).ToString("0.000")
        TravelTimetot = (traveltime_sum).ToString("0.000")
        DwellTimetot = (dwelltime_sum).ToString("0.000")
        TravelDisttot = (traveldist_sum).ToString("0.000")
        MaxVeltot = (maxvel).ToString("0.000")
        ' Peak force of the profile with the top velocity, not the overall peak.
        FpMaxVeltot = (Fpeak_arr(maxloc)).ToString("0.000")
        notcommand3 = True
        Return noException
    End Function

#End Region

#Region " Triangle Functions "

    Private Sub Triangle_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Triangle_RadioButton.CheckedChanged
        ' A ratio of 2 makes tc * (1 - 2 / ratio) zero in calcAll, so there is no
        ' constant-velocity segment. The ratio is locked for triangles.
        [trapezoid] = 0
        motiontype_TrackBar.Value = 20
        TextBox8.Text = 2
        motiontype_TrackBar.Enabled = False
        TextBox8.Enabled = False
        ' Recalculates only when calcParameters returns 0.
        If calcParameters() = 0 Then
            calcSingle()
        End If
    End Sub

    Private Sub Trapezoid_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trapezoid_RadioButton.CheckedChanged
        ' A ratio of 3 gives equal accel, constant and decel thirds, and the user may change it.
        [trapezoid] = 1
        motiontype_TrackBar.Value = 30
        TextBox8.Text = 3
        motiontype_TrackBar.Enabled = True
        TextBox8.Enabled = True
        If calcParameters() = 0 Then
            calcSingle()
        End If
    End Sub

#End Region

End Class
