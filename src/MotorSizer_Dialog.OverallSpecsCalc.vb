' Computes combined motion and force totals for motor sizing across several saved motion profiles,
' and switches the dialog between triangle and trapezoid profile shapes. calcAll runs only when
' every entry of saveStateArr is set. For each profile it loads the entered values through
' Get_TextBox_Data, classifies which of velocity, time and distance were given through
' Check_TextBox, and solves the missing kinematics for the chosen shape. It then derives
' acceleration, deceleration, constant-velocity and dwell forces, and keeps per-profile results in
' parallel arrays indexed by profile. It also accumulates squared force times duration for a
' combined RMS, which it returns with the other totals as formatted ByRef strings. The two radio
' button handlers set the shared trapezoid flag and shape ratio controls, then recompute through
' calcParameters and calcSingle.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Resources


Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The radio button handlers set this to 20 for the triangle shape and 30 for the trapezoid
    ''' shape, and enable it only for the trapezoid.
    ''' </summary>
    Friend WithEvents motiontype_TrackBar As System.Windows.Forms.TrackBar

#Region " Common Varaibles Between the Main UI and the Multi-Axs UI "

#End Region

#Region " Multiple Axis UI Functions "

    ''' <summary>
    ''' param holds one ArrayList per profile, indexed 0 to saveInfoLength inclusive. The ByRef
    ''' strings receive the totals: peak force, combined RMS force, summed cycle time, summed dwell,
    ''' summed distance, highest velocity, the peak force of that fastest profile, and the highest
    ''' acceleration. Each profile is solved on its own, and a profile whose input cannot be solved
    ''' is zeroed rather than stopping the run. Only an unsaved profile ends the function early, and
    ''' in that case no ByRef output is written.
    ''' </summary>
    Private Function calcAll(ByRef param() As ArrayList, _
                             ByRef PeakForcetot As String, _
                             ByRef ContForcetot As String, _
                             ByRef TravelTimetot As String, _
                             ByRef DwellTimetot As String, _
                             ByRef TravelDisttot As String, _
                             ByRef MaxVeltot As String, ByRef FpMaxVeltot As String, ByRef MaxAcceleration As String) As Integer

        Dim ii As Integer
        Dim motorTypeIdx As Integer
        ' Passed to Check_TextBox on every profile; the If/ElseIf chain in the loop reads it right
        ' after that call.
        Dim givenFlags As Integer = 0
        ' Index of the profile holding the highest velocity so far. It starts at 0, so profile 0
        ' is reported when no velocity exceeds 0.
        Dim maxloc As Integer

        Dim velocity_var As Double
        Dim time_var As Double
        Dim distance_var As Double
        Dim accel_var As Double
        Dim decel_var As Double
        Dim dwell_var As Double
        Dim mass_var As Double
        Dim friction_var As Double
        Dim ambient_var As Double
        Dim ang_var As Double
        Dim ratio_var As Double
        Dim motorType_var As Double
        Dim opposing_var As Double
        Dim accTime_var As Double
        Dim decTime_var As Double
        Dim constTime_var As Double
        Dim calcDist_var As Double
        Dim quad_a, quad_b, quad_c As Double
        Dim root1, root2 As Double
        Dim root1_time, root2_time As Double
        Dim incline_var As Double
        Dim Facc_var, Fdec_var, Fdec_calc As Double
        Dim Fconst_var, Fdwell_var As Double
        Dim Fpeak_var, Frms_var As Double
        ' Running sum of F squared times duration over all profiles. It is never reset inside the
        ' loop, so after the loop it holds the numerator for the combined RMS.
        Dim Fsq_sum As Double
        Dim cycleTime As Double
        ' Starts at 0, so only a positive velocity, or a tie at zero, can move maxloc.
        Dim maxvel As Double
        Dim traveltime_sum As Double
        Dim dwelltime_sum As Double
        Dim traveldist_sum As Double

        Dim trapezoid_bool As Boolean
        Dim triangle_bool As Boolean
        Dim custom_bool As Boolean
        Dim direction_bool As Boolean
        Dim ptp_bool As Boolean
        Dim noException As Boolean

        ' VB array bounds are inclusive, so each array has saveInfoLength + 1 slots, one per
        ' profile, matching the loop range 0 To saveInfoLength.
        Dim mass_arr() As Double = New Double(saveInfoLength) {}
        Dim friction_arr() As Double = New Double(saveInfoLength) {}
        Dim opposing_arr() As Double = New Double(saveInfoLength) {}
        Dim acc_trav(saveInfoLength) As Double
        Dim Fpeak_arr() As Double = New Double(saveInfoLength) {}
        Dim ambient_arr() As Double = New Double(saveInfoLength) {}
        Dim cycleTime_arr() As Double = New Double(saveInfoLength) {}
        Dim accel_arr() As Double = New Double(saveInfoLength) {}
        Dim Fdec_arr() As Double = New Double(saveInfoLength) {}
        Dim velocity_arr() As Double = New Double(saveInfoLength) {}
        Dim accTime_arr() As Double = New Double(saveInfoLength) {}
        Dim constTime_arr() As Double = New Double(saveInfoLength) {}
        Dim dwell_arr() As Double = New Double(saveInfoLength) {}
        Dim time_arr() As Double = New Double(saveInfoLength) {}
        Dim distance_arr() As Double = New Double(saveInfoLength) {}
        Dim incline_arr() As Double = New Double(saveInfoLength) {}

        ' Cleared while the calculation runs and set back to True on both return paths.
        notcommand3 = False
        noException = False

        ' Every profile must be saved before anything is computed; the first unsaved one sets the
        ' prompt and returns at once.
        For ii = 0 To saveInfoLength
            If (Not saveStateArr(ii)) Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "One or More Profiles have Not been Saved"
                Else
                    prompt.Text = "一个或多个运动轨迹处于未保存状态"
                End If
                notcommand3 = True
                Return noException = 1
            End If
        Next ii

        ' Main pass: each profile is solved independently into the shared local variables, then
        ' copied into the per-profile arrays at index ii.
        For ii = 0 To saveInfoLength


            ' Fills the locals from param(ii). The shape flag trapezoid_bool, the PTP flag, the
            ' ratio and the loads all come from this call.
            Call Get_TextBox_Data( _
            velocity_var, _
            time_var, _
            distance_var, _
            accel_var, _
            decel_var, _
            dwell_var, _
            mass_var, _
            friction_var, _
            ambient_var, _
            motorTypeIdx, _
            trapezoid_bool, _
            triangle_bool, _
            ang_var, _
            ratio_var, _
            motorType_var, _
            direction_bool, _
            custom_bool, _
            ptp_bool, _
            opposing_var, _
            param(ii))

            ' The branches below read givenFlags as a sum of flags for what was entered: 1
            ' velocity, 2 travel time, 4 distance. For example, 5 means velocity and distance.
            Call Check_TextBox(givenFlags, param(ii))

            ' Only velocity was entered, so a triangle profile needs acceleration to be solved.
            ' With accel, time is 2v/a: v = 0.5 and a = 2 give t = 0.5, accTime 0.25 and distance
            ' 0.5 * 0.5 * 0.5 = 0.125.
            If (givenFlags = 1) Then

                ' trapezoid_bool selects a profile with a constant-velocity segment. One motion
                ' value is not enough to solve that shape.
                If (trapezoid_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance"
                    Else
                        prompt.Text = "请输入‘运动时间’或‘运动距离’"
                    End If
                    ' Zeroing every motion value makes velocity_var 0, so the force step below
                    ' takes its zero branch and the profile adds no force, time or distance to the
                    ' totals. Every failure branch in this chain uses the same reset.
                    accTime_var = 0
                    decTime_var = 0
                    constTime_var = 0
                    calcDist_var = 0
                    accel_var = 0
                    decel_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    dwell_var = 0

                Else
                    If (accel_var <> 0) Then
                        time_var = 2 * velocity_var / accel_var
                        accTime_var = time_var / 2
                        decTime_var = accTime_var
                        constTime_var = 0
                        ' The distance is the area under a symmetric triangle, half of peak
                        ' velocity times total time.
                        distance_var = (0.5) * velocity_var * time_var
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入‘运动时间’或‘运动距离’ 或’加速度‘"
                        End If
                        accTime_var = 0
                        decTime_var = 0
                        constTime_var = 0
                        calcDist_var = 0
                        accel_var = 0
                        decel_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        dwell_var = 0
                    End If

                End If

            ElseIf (givenFlags = 2) Then

                If (trapezoid_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’"
                    End If
                    accTime_var = 0
                    decTime_var = 0
                    constTime_var = 0
                    calcDist_var = 0
                    accel_var = 0
                    decel_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    dwell_var = 0

                Else
                    If (accel_var <> 0) Then
                        velocity_var = accel_var * time_var / 2
                        accTime_var = time_var / 2
                        decTime_var = accTime_var
                        constTime_var = 0
                        distance_var = 0.5 * velocity_var * time_var
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                        End If
                        accTime_var = 0
                        decTime_var = 0
                        constTime_var = 0
                        calcDist_var = 0
                        accel_var = 0
                        decel_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        dwell_var = 0
                    End If
                End If

            ElseIf (givenFlags = 4) Then

                ' Only distance was entered. Each half of a symmetric triangle covers v^2 / (2a),
                ' so d = v^2 / a and v = Sqrt(d * a). For example, d = 0.25 and a = 4 give v = 1
                ' and t = 0.5.
                If (trapezoid_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time"
                    Else
                        prompt.Text = "请输入’运动速度‘或’运动时间‘"
                    End If
                    accTime_var = 0
                    decTime_var = 0
                    constTime_var = 0
                    calcDist_var = 0
                    accel_var = 0
                    decel_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    dwell_var = 0

                Else
                    If (accel_var <> 0) Then
                        velocity_var = Sqrt(distance_var * accel_var)
                        time_var = 2 * velocity_var / accel_var
                        accTime_var = time_var / 2
                        decTime_var = accTime_var
                        constTime_var = 0
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                        End If
                        accTime_var = 0
                        decTime_var = 0
                        constTime_var = 0
                        calcDist_var = 0
                        accel_var = 0
                        decel_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        dwell_var = 0
                    End If
                End If

            ElseIf (givenFlags = 3) Then
                ' Velocity and time were given without acceleration. A trapezoid splits the time
                ' into equal thirds for accel, constant and decel phases. For example, v = 1 and t
                ' = 0.9 give 0.3 s each, accel 3.333 and distance 0.5 * 1 * (0.3 + 0.9) = 0.6.
                If accel_var = 0 Then
                    If trapezoid_bool Then
                        constTime_var = time_var / 3
                    Else
                        constTime_var = 0
                    End If
                    accTime_var = (time_var - constTime_var) / 2
                    decTime_var = accTime_var
                    accel_var = velocity_var / accTime_var
                    decel_var = -velocity_var / decTime_var
                    ' Trapezoid area: v * (tc + ta), and with t = tc + 2 * ta this equals 0.5 * v
                    ' * (tc + t). With tc = 0 it reduces to the triangle area.
                    distance_var = 0.5 * velocity_var * (constTime_var + time_var)
                Else
                    If trapezoid_bool Then
                        ' With acceleration given, the ramp time is v / a and the constant segment
                        ' takes whatever time is left. A negative remainder means the ramps alone
                        ' take longer than the entered time.
                        accTime_var = velocity_var / accel_var
                        decTime_var = accTime_var
                        constTime_var = time_var - (accTime_var + decTime_var)
                        If (constTime_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."""
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        Else
                            ' Deceleration mirrors the entered acceleration, so the trapezoid
                            ' stays symmetric.
                            decel_var = -accel_var
                            distance_var = 0.5 * velocity_var * (constTime_var + time_var)
                        End If
                    Else
                        ' For a triangle, v, t and a are tied by t = 2v / a, so the entered
                        ' acceleration must match within 0.00005 s or the profile is rejected.
                        constTime_var = 0
                        distance_var = 0.5 * velocity_var * time_var
                        Dim tc_temp As Double = 2 * velocity_var / accel_var
                        If (Abs(time_var - tc_temp) > 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        Else
                            ' Acceleration is recomputed from v and t/2, so the stored value is
                            ' the exactly consistent one rather than the entered one.
                            accTime_var = (time_var - constTime_var) / 2
                            decTime_var = accTime_var
                            accel_var = velocity_var / accTime_var
                            decel_var = -velocity_var / decTime_var

                        End If

                    End If


                End If

            ElseIf (givenFlags = 5) Then

                ' Velocity and distance were given. For the thirds trapezoid, d = 0.5 * v * (t/3 +
                ' t) = (2/3) * v * t, so t = 1.5 * d / v. For example, d = 0.6 and v = 1 give t =
                ' 0.9 and constant time 0.3.
                If accel_var = 0 Then

                    If trapezoid_bool Then
                        time_var = 1.5 * distance_var / velocity_var
                        constTime_var = time_var / 3

                    Else
                        ' For a triangle, d = 0.5 * v * t, so t = 2d / v.
                        time_var = 2 * distance_var / velocity_var
                        constTime_var = 0
                    End If

                    accTime_var = (time_var - constTime_var) / 2
                    decTime_var = accTime_var
                    accel_var = velocity_var / accTime_var
                    decel_var = -velocity_var / decTime_var
                Else
                    If trapezoid_bool Then
                        ' With ramp time v / a, the distance is v * (t - ta), so t = d / v + ta.
                        ' For example, v = 1, a = 5 and d = 0.6 give ta = 0.2, t = 0.8 and
                        ' constant time 0.4.
                        accTime_var = velocity_var / accel_var
                        decTime_var = accTime_var
                        time_var = distance_var / velocity_var + accTime_var
                        constTime_var = time_var - 2 * accTime_var
                        ' A negative constant time means the two ramps together already cover more
                        ' than the entered distance at this acceleration.
                        If (constTime_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        End If
                    Else
                        ' Time comes from the distance, then is checked against the time implied
                        ' by the entered acceleration, with the same 0.00005 s tolerance.
                        constTime_var = 0
                        time_var = 2 * distance_var / velocity_var
                        Dim tc_temp As Double = 2 * velocity_var / accel_var
                        If (Abs(time_var - tc_temp) > 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        Else
                            accTime_var = (time_var - constTime_var) / 2
                            decTime_var = accTime_var
                            accel_var = velocity_var / accTime_var
                            decel_var = -velocity_var / decTime_var
                        End If

                    End If
                End If

            ElseIf (givenFlags = 6) Then

                ' Time and distance were given without acceleration. With the PTP option and a
                ' ratio in TextBox8, the constant time is t * (1 - 2 / ratio). Ratio 3 gives t/3,
                ' ratio 2 gives 0 (a triangle), and ratio 4 gives t/2 with each ramp t/4.
                ' Otherwise thirds are used.
                If (accel_var = 0) Then
                    If (trapezoid_bool) Then
                        If ((ptp_bool And (Not TextBox8.Text = "")) = True) Then
                            constTime_var = time_var * (1 - 2 / ratio_var)
                        Else
                            constTime_var = time_var / 3
                        End If
                    Else
                        constTime_var = 0
                    End If
                    accTime_var = (time_var - constTime_var) / 2
                    decTime_var = accTime_var
                    ' From d = 0.5 * v * (tc + t), the peak velocity is 2d / (tc + t).
                    velocity_var = (2 * distance_var) / (constTime_var + time_var) 'velocity
                    accel_var = velocity_var / accTime_var
                    decel_var = -velocity_var / decTime_var

                Else

                    ' With acceleration given, d = v * (t - v / a), which rearranges to v^2 -
                    ' a*t*v + a*d = 0, so the roots are candidate peak velocities and root / a is
                    ' the ramp time. For example, t = 1, a = 10 and d = 0.4 give roots near 9.58
                    ' and 0.417. The first leaves a negative constant time, so the 0.417 root with
                    ' ramp 0.0417 s and constant time 0.917 s is kept.
                    If (trapezoid_bool) Then
                        quad_a = 1
                        quad_b = -time_var * accel_var
                        quad_c = distance_var * accel_var

                        Quadratic_Solver(quad_a, quad_b, quad_c, root1, root2)
                        root1_time = root1 / accel_var
                        root2_time = root2 / accel_var

                        ' Both ramp times below 0.00005 s count as no usable solution; only the
                        ' prompt changes here and the motion values are left as loaded.
                        If (Math.Abs(root1_time) < 0.00005 And Math.Abs(root2_time) < 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "Equation Can't be solved"
                            Else
                                prompt.Text = "等式无解"
                            End If
                        ElseIf (Math.Abs(root1_time) > 0.00005 And Math.Abs(root2_time) < 0.00005) Then
                            velocity_var = root1
                            accTime_var = root1_time
                        ElseIf (Math.Abs(root1_time) < 0.00005 And Math.Abs(root2_time) > 0.00005) Then
                            velocity_var = root2
                            accTime_var = root2_time
                        Else
                            ' When both roots are usable, root1 is tried first, and root2 replaces
                            ' it only if root1 leaves a negative constant time.
                            constTime_var = time_var - 2 * root1_time
                            velocity_var = root1
                            accTime_var = root1_time
                            If (constTime_var < 0) Then
                                constTime_var = time_var - 2 * root2_time
                                velocity_var = root2
                                accTime_var = root2_time
                            End If
                        End If
                    Else

                        ' For a triangle, the time and distance fix the peak velocity, and the
                        ' entered acceleration must agree with it through t = 2v / a.
                        velocity_var = 2 * distance_var / time_var

                        Dim tc_temp As Double = 2 * velocity_var / accel_var
                        If (Abs(time_var - tc_temp) > 0.00005) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        Else
                            accTime_var = time_var / 2
                            decTime_var = accTime_var
                            constTime_var = 0
                        End If
                    End If
                End If

            ElseIf (givenFlags = 0) Then

                ' Nothing was entered, so neither shape can be solved and the profile is zeroed.
                If (trapezoid_bool) Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter any two of the following three." & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Distance" & vbNewLine & "3. Travel Time"
                    Else
                        prompt.Text = "请输入下列三个条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动距离" & vbNewLine & "3. 运动时间"
                    End If
                    accTime_var = 0
                    decTime_var = 0
                    constTime_var = 0
                    calcDist_var = 0
                    accel_var = 0
                    decel_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    dwell_var = 0

                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                    End If
                    accTime_var = 0
                    decTime_var = 0
                    constTime_var = 0
                    calcDist_var = 0
                    accel_var = 0
                    decel_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    dwell_var = 0
                End If

            ElseIf (givenFlags = 7) Then

                ' All three motion values were given without acceleration. From d = 0.5 * v * (tc
                ' + t), the constant time is 2d / v - t. For example, v = 1, t = 0.9 and d = 0.6
                ' give tc = 0.3, ramps of 0.3 and accel 3.333.
                If (accel_var = 0) Then
                    If (trapezoid_bool) Then
                        constTime_var = 2 * distance_var / velocity_var - time_var
                    Else
                        constTime_var = 0
                    End If
                    If (constTime_var >= 0) Then

                        accTime_var = (time_var - constTime_var) / 2
                        decTime_var = accTime_var
                        ' calcDist_var holds the distance recomputed from the derived times. It is
                        ' compared with the entered distance and is not an acceleration.
                        calcDist_var = 0.5 * velocity_var * (constTime_var + time_var)
                        accel_var = velocity_var / accTime_var
                        ' The distance is recomputed from the derived times and must match within
                        ' 0.00005. accTime_var turns negative when tc exceeds t, meaning the
                        ' distance is too large for v and t.
                        If (Abs(distance_var - calcDist_var) > 0.00005 Or accTime_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        End If
                    Else
                        ' A negative constant time means the entered distance is smaller than a
                        ' triangle with this v and t would already cover.
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离"
                        End If
                        accTime_var = 0
                        decTime_var = 0
                        constTime_var = 0
                        calcDist_var = 0
                        accel_var = 0
                        decel_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        dwell_var = 0
                    End If
                Else
                    ' With acceleration also given, the system is overdetermined: the time implied
                    ' by d / v + v / a must match the entered time, and the ramps must fit inside
                    ' it.
                    If (trapezoid_bool) Then

                        accTime_var = velocity_var / accel_var
                        decTime_var = accTime_var
                        Dim tc_calc As Double = distance_var / velocity_var + accTime_var
                        constTime_var = time_var - 2 * accTime_var
                        If (Abs(tc_calc - time_var) > 0.00005 Or constTime_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        Else
                            decel_var = -accel_var
                            distance_var = 0.5 * velocity_var * (constTime_var + time_var)

                        End If
                    Else
                        ' For a triangle with every value given, both t = 2v / a and d = 0.5 * v *
                        ' t must hold within 0.00005.
                        constTime_var = 0
                        Dim dis_temp As Double = 0.5 * velocity_var * time_var
                        Dim tc_temp As Double = 2 * velocity_var / accel_var
                        If Abs(time_var - tc_temp) > 0.00005 Or Abs(dis_temp - distance_var) > 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & "Pleae Enter Either two of the following" & vbNewLine & "1. Velocity" & vbNewLine & "2. Travel Time" & vbNewLine & "3. Travel Distance" & vbNewLine & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & "请输入下列条件中的任意两项" & vbNewLine & "1. 速度" & vbNewLine & "2. 运动时间" & vbNewLine & "3. 运动距离" & vbNewLine & "4. 加速度"
                            End If
                            accTime_var = 0
                            decTime_var = 0
                            constTime_var = 0
                            calcDist_var = 0
                            accel_var = 0
                            decel_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            dwell_var = 0
                        Else
                            accTime_var = (time_var - constTime_var) / 2
                            decTime_var = accTime_var
                            accel_var = velocity_var / accTime_var
                            decel_var = -velocity_var / decTime_var
                        End If
                    End If
                End If
            Else
                ' Any flag value outside 0 to 7 only sets the prompt; the motion values stay as
                ' Get_TextBox_Data left them.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Error"
                Else
                    prompt.Text = "错误"
                End If

            End If

            ' Maps the safety-factor percentage text to a multiplier stored in the shared field
            ' Safety_Factor_var, so 20% becomes 1.2. Text that matches none of the listed entries
            ' falls back to 1.5. The value is the same on every pass because it depends only on
            ' the combo box.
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
            ' The chosen percentage is mirrored into the results text box on every profile pass.
            CalSFactorAll_TextBox.Text = SFactorAll_ComboBox.Text
            ' Each profile's cycle is its travel time plus its dwell. This value is the divisor
            ' for the per-profile RMS below.
            cycleTime = time_var + dwell_var

            ' Angle is in degrees, reduced mod 360 and converted to radians. At 30 degrees, the
            ' sine is 0.5.
            incline_var = mass_var * 9.81 * Sin((ang_var Mod 360) / 360 * 2 * Math.PI) 'friction load force (FL), mg*Sin(THETA)
            If (velocity_var <> 0 And trapezoid_bool) Then
                ' The trapezoid case adds a constant-velocity force term held for constTime_var
                ' seconds. The triangle branch below has no such term.
                Facc_var = mass_var * accel_var + friction_var + incline_var + opposing_var '(+) acceleration
                ' The deceleration force uses the negated entered acceleration with the same
                ' loads. For example, m = 2, a = 3, friction 1 and no incline or opposing load
                ' give Facc = 7, Fdec = -5 and peak 7.
                Fdec_var = -mass_var * accel_var + friction_var + incline_var + opposing_var 'deceleration force
                Fdec_calc = Fdec_var
                Fpeak_var = Math.Max(Math.Abs(Facc_var), Math.Abs(Fdec_calc))
                Fconst_var = friction_var + incline_var + opposing_var
                ' During dwell the axis is stationary, so only the incline and opposing loads
                ' remain and friction is left out.
                Fdwell_var = incline_var + opposing_var
                ' RMS force weights each squared force by how long it acts, over the full cycle.
                ' For example, ramps of 0.2 s, constant 0.4 s, dwell 0.2 s, cycle 1.0, with Facc =
                ' 7, Fconst = 1, Fdec = -5 and Fdwell = 0, give Sqrt(9.8 + 0.4 + 5) = 3.899.
                Frms_var = Sqrt((Facc_var * Facc_var * accTime_var + Fconst_var * Fconst_var * constTime_var + Fdec_calc * Fdec_calc * accTime_var + Fdwell_var * Fdwell_var * dwell_var) / cycleTime)
                ' The unrounded numerator is also added to the cross-profile total, before the
                ' rounding step below.
                Fsq_sum += Facc_var * Facc_var * accTime_var + Fconst_var * Fconst_var * constTime_var + Fdec_calc * Fdec_calc * accTime_var + Fdwell_var * Fdwell_var * dwell_var

            ElseIf (velocity_var <> 0 And Not trapezoid_bool) Then
                ' A triangle has no constant-velocity phase, so only the two ramps and the dwell
                ' enter the RMS, each ramp lasting accTime_var.
                Facc_var = mass_var * accel_var + friction_var + incline_var + opposing_var '(+) acceleration
                Fdec_var = -mass_var * accel_var + friction_var + incline_var + opposing_var 'deceleration force
                Fdec_calc = Fdec_var
                Fdwell_var = incline_var + opposing_var
                Fpeak_var = Math.Max(Math.Abs(Facc_var), Math.Abs(Fdec_calc))
                Frms_var = Sqrt((Facc_var * Facc_var * accTime_var + Fdec_calc * Fdec_calc * accTime_var + Fdwell_var * Fdwell_var * dwell_var) / cycleTime)
                Fsq_sum += Facc_var * Facc_var * accTime_var + Fdec_calc * Fdec_calc * accTime_var + Fdwell_var * Fdwell_var * dwell_var
            Else
                ' A zero velocity, including every reset branch above, zeroes this profile's
                ' forces, mass, friction and cycle time. The profile then adds nothing to
                ' traveltime_sum or Fsq_sum.
                Fpeak_var = 0
                Frms_var = 0
                mass_var = 0
                cycleTime = 0
                friction_var = 0
            End If


            ' Results are rounded to 4 places before storage. Math.Round defaults to banker's
            ' rounding, so an exact midpoint rounds to the even digit.
            time_var = Math.Round(time_var, 4)
            distance_var = Math.Round(distance_var, 4)
            velocity_var = Math.Round(velocity_var, 4)
            accel_var = Math.Round(accel_var, 4)
            accTime_var = Math.Round(accTime_var, 4)
            ' Deceleration time is copied from the rounded acceleration time, since every solved
            ' profile is symmetric.
            decTime_var = accTime_var
            constTime_var = Math.Round(constTime_var, 4)
            dwell_var = Math.Round(dwell_var, 4)
            mass_var = Math.Round(mass_var, 4)
            friction_var = Math.Round(friction_var, 4)
            Fpeak_var = Math.Round(Fpeak_var, 4)
            Frms_var = Math.Round(Frms_var, 4)
            cycleTime = Math.Round(cycleTime, 4)
            ambient_var = Math.Round(ambient_var, 3)
            opposing_var = Math.Round(opposing_var, 4)
            ' Per-profile results go into slot ii of the parallel arrays. incline_var and Fdec_var
            ' are stored unrounded.
            mass_arr(ii) = mass_var
            accel_arr(ii) = accel_var
            friction_arr(ii) = friction_var
            accTime_arr(ii) = accTime_var
            constTime_arr(ii) = constTime_var
            time_arr(ii) = time_var
            cycleTime_arr(ii) = cycleTime
            velocity_arr(ii) = velocity_var
            dwell_arr(ii) = dwell_var
            Fpeak_arr(ii) = Fpeak_var
            distance_arr(ii) = distance_var
            incline_arr(ii) = incline_var
            ambient_arr(ii) = ambient_var
            Fdec_arr(ii) = Fdec_var
            opposing_arr(ii) = opposing_var

        Next ii

        ' cycleTime is reset because it is reused as a running total below.
        cycleTime = 0
        ' traveltime_sum adds the per-profile cycle times, so it includes dwell. It is the divisor
        ' for the combined RMS below.
        For ii = 0 To saveInfoLength
            traveltime_sum += cycleTime_arr(ii)
        Next ii

        ' One pass builds the remaining totals and finds the fastest profile.
        For ii = 0 To saveInfoLength
            cycleTime += cycleTime_arr(ii)
            dwelltime_sum += dwell_arr(ii)
            traveldist_sum += distance_arr(ii)

            ' A strictly higher velocity always takes over maxloc. On a tie, the later profile
            ' takes over when the peak force at the current maxloc, converted to Boolean, is
            ' nonzero.
            If (velocity_arr(ii) > maxvel) Or (velocity_arr(ii) = maxvel And Fpeak_arr(maxloc)) Then
                maxvel = velocity_arr(ii)
                maxloc = ii
            End If
        Next ii

        ' The overall peak is the largest rounded per-profile peak. It is not a sum, because the
        ' profiles run one after another.
        Fpeak_var = System.Linq.Enumerable.Max(Fpeak_arr)
        ' Combined RMS over all profiles' cycle time. If every profile ended with zero velocity,
        ' both sums are 0 and so is the result.
        Frms_var = If(traveltime_sum = 0, 0, Math.Sqrt(Fsq_sum / traveltime_sum))

        ' Acceleration is formatted to 2 decimals and the other totals to 3. ToString with a
        ' format string uses the current culture's decimal separator.
        MaxAcceleration = (System.Linq.Enumerable.Max(accel_arr)).ToString("0.00")
        PeakForcetot = (Fpeak_var).ToString("0.000")
        ContForcetot = (Frms_var).ToString("0.000")
        TravelTimetot = (traveltime_sum).ToString("0.000")
        DwellTimetot = (dwelltime_sum).ToString("0.000")
        TravelDisttot = (traveldist_sum).ToString("0.000")
        MaxVeltot = (maxvel).ToString("0.000")
        ' Reports the peak force of the fastest profile found above, not the overall peak.
        FpMaxVeltot = (Fpeak_arr(maxloc)).ToString("0.000")
        notcommand3 = True
        Return noException
    End Function

#End Region

#Region " Triangle Functions "

    ''' <summary>
    ''' Selecting the triangle clears the shared trapezoid flag and fixes the ratio at 2, which the
    ''' PTP formula in calcAll turns into a zero constant time. The ratio controls are disabled so
    ''' the ratio cannot change. The handler does not test Checked, so it also runs when this button
    ''' becomes unchecked. calcSingle runs only when calcParameters returns 0.
    ''' </summary>
    Private Sub Triangle_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Triangle_RadioButton.CheckedChanged
        [trapezoid] = 0
        motiontype_TrackBar.Value = 20
        ' Assigning the number 2 to Text relies on implicit conversion to the string "2".
        TextBox8.Text = 2
        motiontype_TrackBar.Enabled = False
        TextBox8.Enabled = False
        If calcParameters() = 0 Then
            calcSingle()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the trapezoid sets the shared flag and a default ratio of 3, which gives equal
    ''' thirds in the PTP formula, and re-enables the ratio controls for editing. Like the triangle
    ''' handler, it runs on both checking and unchecking, and recomputes only when calcParameters
    ''' returns 0.
    ''' </summary>
    Private Sub Trapezoid_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trapezoid_RadioButton.CheckedChanged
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
