' Works out a single-axis S-curve motion profile for the motor sizing form from the motion values
' the user typed in. It then derives jerk, peak force and RMS force, shows the rounded results in
' the output text boxes, asks for a motor recommendation and redraws the profile and force charts.
' Control runs in one pass: blank boxes are set to zero, the values are read into locals,
' Check_TextBox picks a case number, and that case's branch solves the profile or zeros it and
' shows a prompt. After that the safety factor is read, forces are computed and the results are
' displayed. The pass reads form state (trapezoid, MotionType, notcommand2, currProf) and writes
' notcommand, Safety_Factor_var and saveStateArr. notcommand is False while it runs and True when
' it ends.
#Region "IMPORT NAMESPACES"
Imports System.Math
Imports System.Drawing

#End Region

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills in the missing values of the move from those entered and then computes forces.
    ''' trapezoid = 1 keeps a constant-velocity (cruise) segment Max_Velo_Time between two equal
    ''' ramps, and trapezoid = 0 forces a triangular move with no cruise. Each inconsistent or
    ''' unsolvable input sets prompt.Text and zeros the profile. That zeroing drives Velo to 0, so
    ''' the force section falls to its all-zero branch and no motor is recommended. Returns 1.
    ''' </summary>
    Private Function calcSingle_S_Curve() As Integer
        ' Stays False until the final step, so other code on the form can tell that a calculation
        ' is in progress.
        notcommand = False
        clrTBColor()

        ' These three hold a, b and c for Quadratic_Solver in the case 6 trapezoid branch: a = 1,
        ' b = -Travel_Time·Accel, c = Distance·Accel.
        Dim d_Temp1 As Double   'Quadratic coefficient a
        Dim d_Temp2 As Double   'Quadratic coefficient b
        Dim d_Temp3 As Double   'Quadratic coefficient c
        ' Filled by Check_TextBox with a case number that selects the branch below. Each branch's
        ' formulas show which inputs it relies on: 1 uses velocity, 2 travel time, 4 distance, 3
        ' velocity and time, 5 velocity and distance, 6 time and distance, 7 all three, and 0 none
        ' of them.
        Dim data_kase As Integer = 0
        Dim bkg_color As Color

        Dim Velo As Double
        Dim Travel_Time As Double
        Dim Distance As Double
        Dim Accel As Double
        Dim Decel As Double
        Dim Dwell_Time As Double
        Dim Cal_Mass As Double
        Dim Friction As Double
        Dim Ambient_Temp As Double
        Dim M_Theta As Double   'mechanical theta
        Dim Opposing_Newton As Double

        Dim Accel_Time As Double
        Dim Decel_Time As Double
        Dim Max_Velo_Time As Double
        Dim Calc_Distance As Double
        Dim Calc_Time As Double
        Dim Check_Time As Double
        Dim Jerk As Double

        Dim Accel_Force As Double
        Dim Decel_Force As Double
        Dim Dec_Force As Double
        Dim Peak_Force As Double
        Dim RMS_Force As Double
        Dim real_Friction As Double
        Dim torqueAdjustment As Double
        Dim T_Total As Double
        Dim Acc_Phase_Time As Double
        Dim Dec_Phase_Time As Double
        ' coeAA and coeBB receive the two quadratic roots, which are candidate cruise velocities.
        ' ansK and ansL are those roots divided by Accel, giving the matching ramp times.
        Dim coeAA As Double, coeBB As Double, ansK As Double, ansL As Double

        Dim g As Graphics
        Dim g2 As Graphics
        Dim Gravity_Force As Double = 0

        ' Old recommendations are removed first, so a failed calculation does not leave stale
        ' motors listed.
        ListBox_Recommend.Items.Clear()

        '# Check and replace zero in all TextBoxes, make sure no TextBox blank for calculation use
        '------------------------------------------------------------------------------------------
        NullTextBoxToZero()

        '# Get the data from those text boxes for calculation purpose.
        Get_TextBox_Data(Velo, Travel_Time, Distance, Accel, Decel, Dwell_Time, Cal_Mass, Friction, Ambient_Temp, M_Theta, Opposing_Newton)

        '# Check which kases we can calculate, then go into the correct Case.
        '--------------------------------------------------------------------
        Check_TextBox(data_kase)

        ' Case 1 works from velocity alone. A trapezoid cannot be fixed without a time or a
        ' distance, so it is rejected. A triangular move can be completed only when an
        ' acceleration is also given.
        If data_kase = 1 Then        'Case 1
            If trapezoid = 1 Then
                ' When the language button reads "Chinese Version" the English prompt is shown;
                ' otherwise the Chinese one is shown. The same test is used for every prompt
                ' below.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Travel Time or Distance"
                Else
                    prompt.Text = "请输入‘运动时间’或‘运动距离’"
                End If

                ' Every profile value is zeroed so that the outputs display as zero. Velo = 0
                ' later sends the force section to its zero branch.
                Accel_Time = 0
                Decel_Time = 0
                Max_Velo_Time = 0
                Calc_Distance = 0
                Accel = 0
                Decel = 0
                Distance = 0
                Velo = 0
                Travel_Time = 0
                Dwell_Time = 0
            ElseIf Accel <> 0 Then
                ' For a triangle the time is 2V/A. For example, V = 0.5 and A = 2 give Travel_Time
                ' = 0.5, 0.25 s per ramp, and Distance = 0.5·0.5·0.5 = 0.125.
                Travel_Time = 2 * Velo / Accel
                Accel_Time = Travel_Time / 2
                Decel_Time = Accel_Time
                Max_Velo_Time = 0
                Distance = 0.5 * Velo * Travel_Time
            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                Else
                    prompt.Text = "请输入‘运动时间’或‘运动距离’ 或’加速度‘"
                End If

                Accel_Time = 0
                Decel_Time = 0
                Max_Velo_Time = 0
                Calc_Distance = 0
                Accel = 0
                Decel = 0
                Distance = 0
                Velo = 0
                Travel_Time = 0
                Dwell_Time = 0
            End If

        ElseIf data_kase = 2 Then    'Case 2
            If trapezoid = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance"
                Else
                    prompt.Text = "请输入‘运动速度’或‘运动距离’"
                End If

                Accel_Time = 0
                Decel_Time = 0
                Max_Velo_Time = 0
                Calc_Distance = 0
                Accel = 0
                Decel = 0
                Distance = 0
                Velo = 0
                Travel_Time = 0
                Dwell_Time = 0
            ElseIf Accel <> 0 Then
                ' Triangular case from the time: the peak velocity is reached at half the time, so
                ' V = A·T/2. For example, A = 2 and T = 0.5 give V = 0.5.
                Velo = Accel * Travel_Time / 2
                Accel_Time = Travel_Time / 2
                Decel_Time = Accel_Time
                Max_Velo_Time = 0
                Distance = 0.5 * Velo * Travel_Time
            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                End If

                Accel_Time = 0
                Decel_Time = 0
                Max_Velo_Time = 0
                Calc_Distance = 0
                Accel = 0
                Decel = 0
                Distance = 0
                Velo = 0
                Travel_Time = 0
                Dwell_Time = 0
            End If

        ElseIf data_kase = 4 Then    'Case 4
            If trapezoid = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动时间‘"
                End If

                Accel_Time = 0
                Decel_Time = 0
                Max_Velo_Time = 0
                Calc_Distance = 0
                Accel = 0
                Decel = 0
                Distance = 0
                Velo = 0
                Travel_Time = 0
                Dwell_Time = 0
            ElseIf Accel <> 0 Then
                ' For a triangle D = V²/A, so V = √(D·A). For example, D = 0.125 and A = 2 give V
                ' = 0.5 and then T = 0.5.
                Velo = Sqrt(Distance * Accel)
                Travel_Time = 2 * Velo / Accel
                Accel_Time = Travel_Time / 2
                Decel_Time = Accel_Time
                Max_Velo_Time = 0
            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                End If

                Accel_Time = 0
                Decel_Time = 0
                Max_Velo_Time = 0
                Calc_Distance = 0
                Accel = 0
                Decel = 0
                Distance = 0
                Velo = 0
                Travel_Time = 0
                Dwell_Time = 0
            End If

        ElseIf data_kase = 3 Then     'Case 3
            ' With no acceleration entered, the ramp length comes from a fixed split of the travel
            ' time instead.
            If Accel = 0 Then
                If trapezoid = 1 Then
                    Dim Ratio As Double
                    ' With MotionType 2, the value in TextBox8 is the ratio of travel time to ramp
                    ' time. Ratio = 4 and T = 1 give cruise = 1·(1 − 0.5) = 0.5 and ramps of 0.25.
                    ' If the value does not parse or is 0, the default one-third split is used
                    ' instead.
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        Max_Velo_Time = Travel_Time * (1 - 2 / Ratio)
                    Else
                        Max_Velo_Time = Travel_Time / 3
                    End If
                ElseIf trapezoid = 0 Then
                    Max_Velo_Time = 0
                End If
                ' The two ramps share whatever time the cruise does not use. The distance is the
                ' trapezoid area, 0.5·V·(cruise + total). For example, T = 0.9 and cruise = 0.3
                ' give ramps of 0.3, and V = 1 gives Distance = 0.6 and A ≈ 3.333.
                Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                Decel_Time = Accel_Time
                Accel = Velo / Accel_Time
                Decel = -Velo / Decel_Time
                Distance = 0.5 * Velo * (Max_Velo_Time + Travel_Time)
            Else
                ' With acceleration entered, the ramp time is V/A. For example, V = 1, A = 5 and T
                ' = 1 give ramps of 0.2, a cruise of 0.6 and Distance = 0.5·1·1.6 = 0.8.
                If trapezoid = 1 Then
                    Accel_Time = Velo / Accel
                    Decel_Time = Accel_Time
                    Max_Velo_Time = Travel_Time - (Accel_Time + Decel_Time)
                    ' A negative cruise means the two ramps alone take longer than the travel
                    ' time, so the entered velocity cannot be reached.
                    If Max_Velo_Time < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                        Else
                            prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Decel = -Accel
                        Distance = 0.5 * Velo * (Max_Velo_Time + Travel_Time)
                    End If
                Else
                    Max_Velo_Time = 0
                    Distance = 0.5 * Velo * Travel_Time
                    ' A triangle needs T = 2V/A. The acceleration is accepted only if it matches
                    ' within 0.00005. If it matches, Accel is recomputed from V and the half time.
                    Check_Time = 2 * Velo / Accel
                    If Abs(Travel_Time - Check_Time) > 0.00005 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & _
                            "Pleae Enter Either two of the following" & vbNewLine & _
                            "1. Velocity" & vbNewLine & _
                            "2. Travel Time" & vbNewLine & _
                            "3. Travel Distance" & vbNewLine & _
                            "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                            "请输入下列条件中的任意两项" & vbNewLine & _
                            "1. 速度" & vbNewLine & _
                            "2. 运动时间" & vbNewLine & _
                            "3. 运动距离" & vbNewLine & _
                            "4. 加速度"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                        Decel_Time = Accel_Time
                        Accel = Velo / Accel_Time
                        Decel = -Velo / Decel_Time
                    End If
                End If
            End If

        ElseIf data_kase = 5 Then        'Case 5
            If Accel = 0 Then
                If trapezoid = 1 Then
                    ' A one-third cruise makes the area (2/3)·V·T, so T = 1.5·D/V. For example, D
                    ' = 0.6 and V = 1 give T = 0.9 and a cruise of 0.3.
                    Travel_Time = 1.5 * Distance / Velo
                    Max_Velo_Time = Travel_Time / 3
                Else
                    ' Triangle area 0.5·V·T gives T = 2·D/V.
                    Travel_Time = 2 * Distance / Velo
                    Max_Velo_Time = 0
                End If
                Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                Decel_Time = Accel_Time
                Accel = Velo / Accel_Time
                Decel = -Velo / Decel_Time
            Else
                If trapezoid = 1 Then
                    Accel_Time = Velo / Accel
                    Decel_Time = Accel_Time
                    ' Distance = V·(T − ramp), so T = D/V + ramp. For example, V = 1, A = 5 and D
                    ' = 0.8 give a ramp of 0.2, T = 1.0 and a cruise of 0.6.
                    Travel_Time = Distance / Velo + Accel_Time
                    Max_Velo_Time = Travel_Time - 2 * Accel_Time
                    If Max_Velo_Time < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                        Else
                            prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Decel = -Accel
                    End If
                Else
                    Max_Velo_Time = 0
                    ' The time is fixed by D and V. The entered acceleration must then agree with
                    ' 2V/A within 0.00005.
                    Travel_Time = 2 * Distance / Velo
                    Check_Time = 2 * Velo / Accel
                    If Abs(Travel_Time - Check_Time) > 0.00005 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & _
                            "Pleae Enter Either two of the following" & vbNewLine & _
                            "1. Velocity" & vbNewLine & _
                            "2. Travel Time" & vbNewLine & _
                            "3. Travel Distance" & vbNewLine & _
                            "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                            "请输入下列条件中的任意两项" & vbNewLine & _
                            "1. 速度" & vbNewLine & _
                            "2. 运动时间" & vbNewLine & _
                            "3. 运动距离" & vbNewLine & _
                            "4. 加速度"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                        Decel_Time = Accel_Time
                        Accel = Velo / Accel_Time
                        Decel = -Velo / Decel_Time
                    End If
                End If
            End If

        ElseIf data_kase = 6 Then     'Case 6
            ' Time and distance are known. Velocity follows once the cruise split is chosen the
            ' same way as in case 3.
            If Accel = 0 Then
                If trapezoid = 1 Then
                    Dim Ratio As Double
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        Max_Velo_Time = Travel_Time * (1 - 2 / Ratio)
                    Else
                        Max_Velo_Time = Travel_Time / 3
                    End If
                Else
                    Max_Velo_Time = 0
                End If
                Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                Decel_Time = Accel_Time
                ' Inverting the trapezoid area: T = 0.9, cruise = 0.3 and D = 0.6 give V = 1.2/1.2
                ' = 1.
                Velo = 2 * Distance / (Max_Velo_Time + Travel_Time)
                Accel = Velo / Accel_Time
                Decel = -Velo / Decel_Time
            Else
                If trapezoid = 1 Then
                    'Quadratic_Solver takes coefficients "a,b,c" and returns the two roots
                    d_Temp1 = 1
                    ' D = V·T − V²/A rearranges to V² − A·T·V + A·D = 0, so the roots are cruise
                    ' velocities.
                    d_Temp2 = -Travel_Time * Accel
                    d_Temp3 = Distance * Accel

                    Quadratic_Solver(d_Temp1, d_Temp2, d_Temp3, coeAA, coeBB)

                    ' Dividing each root velocity by Accel gives the ramp time that matches it.
                    ansK = coeAA / Accel
                    ansL = coeBB / Accel

                    ' Roots within 0.00005 of zero count as no solution. If only one root is
                    ' nonzero, that root is used and Max_Velo_Time keeps its initial 0.
                    If Abs(ansK) < 0.00005 And Abs(ansL) < 0.00005 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Equation Can't be solved"
                        Else
                            prompt.Text = "等式无解"
                        End If
                    ElseIf Abs(ansK) > 0.00005 And Abs(ansL) < 0.00005 Then
                        Velo = coeAA
                        Accel_Time = ansK
                    ElseIf Abs(ansK) < 0.00005 And Abs(ansL) > 0.00005 Then
                        Velo = coeBB
                        Accel_Time = ansL
                    Else
                        ' With two roots, the first is tried and the second is used if the first
                        ' leaves a negative cruise. For example, T = 1, A = 5 and D = 0.8 give
                        ' roots 4 and 1. Velocity 4 needs ramps of 0.8, so the cruise is −0.6.
                        ' Velocity 1 needs ramps of 0.2, so the cruise is 0.6.
                        Max_Velo_Time = Travel_Time - 2 * ansK
                        Velo = coeAA
                        Accel_Time = ansK

                        If Max_Velo_Time < 0 Then
                            Max_Velo_Time = Travel_Time - 2 * ansL
                            Velo = coeBB
                            Accel_Time = ansL
                        End If
                    End If

                Else
                    ' The triangle area gives the peak velocity directly as 2D/T.
                    Velo = 2 * Distance / Travel_Time
                    ' A triangular move needs Travel_Time to equal 2V/A within 0.00005.
                    Check_Time = 2 * Velo / Accel
                    If Abs(Travel_Time - Check_Time) > 0.00005 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & _
                            "Pleae Enter Either two of the following" & vbNewLine & _
                            "1. Velocity" & vbNewLine & _
                            "2. Travel Time" & vbNewLine & _
                            "3. Travel Distance" & vbNewLine & _
                            "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                            "请输入下列条件中的任意两项" & vbNewLine & _
                            "1. 速度" & vbNewLine & _
                            "2. 运动时间" & vbNewLine & _
                            "3. 运动距离" & vbNewLine & _
                            "4. 加速度"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Max_Velo_Time = 0
                        Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                        Decel_Time = Accel_Time
                        Accel = Velo / Accel_Time
                        Decel = -Velo / Decel_Time
                    End If
                End If
            End If

        ElseIf data_kase = 0 Then    'Case 0
            ' Case 0 only prompts for inputs. In the Chinese text for DDR the second item is a
            ' rotation angle instead of a distance.
            If trapezoid = 1 Then
                If Motor_Type_ComboBox.Text = "DDR" Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter any two of the following three." & vbNewLine & _
                        "1. Velocity" & vbNewLine & _
                        "2. Travel Distance" & vbNewLine & _
                        "3. Travel Time"
                    Else
                        prompt.Text = "请输入下列三个条件中的任意两项" & vbNewLine & _
                        "1. 速度" & vbNewLine & _
                        "2. 旋转角度" & vbNewLine & _
                        "3. 运动时间"
                    End If
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter any two of the following three." & vbNewLine & _
                        "1. Velocity" & vbNewLine & _
                        "2. Travel Distance" & vbNewLine & _
                        "3. Travel Time"
                    Else
                        prompt.Text = "请输入下列三个条件中的任意两项" & vbNewLine & _
                        "1. 速度" & vbNewLine & _
                        "2. 旋转角度" & vbNewLine & _
                        "3. 运动时间"
                    End If
                End If

            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                Else
                    prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                End If
            End If

            ' Everything is zeroed after the prompt, so the outputs show zeros and no force or
            ' recommendation is computed.
            Accel_Time = 0
            Decel_Time = 0
            Max_Velo_Time = 0
            Calc_Distance = 0
            Accel = 0
            Decel = 0
            Distance = 0
            Velo = 0
            Travel_Time = 0
            Dwell_Time = 0

        ElseIf data_kase = 7 Then    'Case 7
            ' Case 7 has all three values, so it checks them against one another instead of
            ' solving for any of them.
            If Accel = 0 Then
                If trapezoid = 1 Then
                    ' The cruise comes from the area formula, cruise = 2D/V − T. For example, D =
                    ' 0.6, V = 1 and T = 0.9 give 0.3. A negative result means the distance is too
                    ' short for that velocity and time.
                    Max_Velo_Time = (2 * Distance / Velo) - Travel_Time
                Else
                    Max_Velo_Time = 0
                End If

                If Max_Velo_Time >= 0 Then
                    Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                    Decel_Time = Accel_Time
                    Calc_Distance = 0.5 * Velo * (Max_Velo_Time + Travel_Time)
                    Accel = Velo / Accel_Time
                    Decel = -Velo / Decel_Time

                    ' The recomputed area must match the entered distance within 0.00005. A
                    ' triangle with D ≠ 0.5·V·T fails here.
                    If Abs(Distance - Calc_Distance) > 0.00005 Or Accel_Time < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & _
                            "Pleae Enter Either two of the following" & vbNewLine & _
                            "1. Velocity" & vbNewLine & _
                            "2. Travel Time" & vbNewLine & _
                            "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                            "请输入下列条件中的任意两项" & vbNewLine & _
                            "1. 速度" & vbNewLine & _
                            "2. 运动时间" & vbNewLine & _
                            "3. 运动距离"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    End If
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & _
                        "Pleae Enter Either two of the following" & vbNewLine & _
                        "1. Velocity" & vbNewLine & _
                        "2. Travel Time" & vbNewLine & _
                        "3. Travel Distance"
                    Else
                        prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                        "请输入下列条件中的任意两项" & vbNewLine & _
                        "1. 速度" & vbNewLine & _
                        "2. 运动时间" & vbNewLine & _
                        "3. 运动距离"
                    End If

                    Accel_Time = 0
                    Decel_Time = 0
                    Max_Velo_Time = 0
                    Calc_Distance = 0
                    Accel = 0
                    Decel = 0
                    Distance = 0
                    Velo = 0
                    Travel_Time = 0
                    Dwell_Time = 0
                End If
            Else
                If trapezoid = 1 Then
                    Accel_Time = Velo / Accel
                    Decel_Time = Accel_Time

                    ' With acceleration given, the time implied by D and V (D/V + ramp) must match
                    ' the entered time within 0.00005, and the cruise must not be negative.
                    Calc_Time = Distance / Velo + Accel_Time
                    Max_Velo_Time = Travel_Time - 2 * Accel_Time

                    If Abs(Calc_Time - Travel_Time) > 0.00005 Or Max_Velo_Time < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbNewLine & _
                            "Pleae Enter Either two of the following" & vbNewLine & _
                            "1. Velocity" & vbNewLine & _
                            "2. Travel Time" & vbNewLine & _
                            "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                            "请输入下列条件中的任意两项" & vbNewLine & _
                            "1. 速度" & vbNewLine & _
                            "2. 运动时间" & vbNewLine & _
                            "3. 运动距离"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Decel = -Accel
                        Distance = 0.5 * Velo * (Max_Velo_Time + Travel_Time)
                    End If
                Else
                    Max_Velo_Time = 0
                    Calc_Distance = 0.5 * Velo * Travel_Time
                    Check_Time = 2 * Velo / Accel
                    ' A triangle must satisfy both T = 2V/A and D = 0.5·V·T within 0.00005.
                    If Abs(Travel_Time - Check_Time) > 0.00005 Or Abs(Calc_Distance - Distance) > 0.00005 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbNewLine & _
                            "Pleae Enter Either two of the following" & vbNewLine & _
                            "1. Velocity" & vbNewLine & _
                            "2. Travel Time" & vbNewLine & _
                            "3. Travel Distance" & vbNewLine & _
                            "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbNewLine & _
                            "请输入下列条件中的任意两项" & vbNewLine & _
                            "1. 速度" & vbNewLine & _
                            "2. 运动时间" & vbNewLine & _
                            "3. 运动距离" & vbNewLine & _
                            "4. 加速度"
                        End If

                        Accel_Time = 0
                        Decel_Time = 0
                        Max_Velo_Time = 0
                        Calc_Distance = 0
                        Accel = 0
                        Decel = 0
                        Distance = 0
                        Velo = 0
                        Travel_Time = 0
                        Dwell_Time = 0
                    Else
                        Accel_Time = (Travel_Time - Max_Velo_Time) / 2
                        Decel_Time = Accel_Time
                        Accel = Velo / Accel_Time
                        Decel = -Velo / Decel_Time
                    End If
                End If
            End If

        Else
            ' Any other case number only shows an error box. The zero-initialised locals then flow
            ' through the rest of the method.
            If LanguageToolStripBtn.Text = "Chinese Version" Then
                MsgBox("Error")
            Else
                MsgBox("错误")
            End If

        End If

        '# Get Safety factor from the combo box
        '---------------------------------------
        If SFactor_ComboBox.Text = "10%" Then
            ' The percentage margin is stored as a multiplier, for example 10% becomes 1.1.
            ' Safety_Factor_var is form state and is not used again in this method.
            Safety_Factor_var = 1.1
        ElseIf SFactor_ComboBox.Text = "20%" Then
            Safety_Factor_var = 1.2
        ElseIf SFactor_ComboBox.Text = "30%" Then
            Safety_Factor_var = 1.3
        ElseIf SFactor_ComboBox.Text = "40%" Then
            Safety_Factor_var = 1.4
        ElseIf SFactor_ComboBox.Text = "50%" Then
            Safety_Factor_var = 1.5
        ElseIf SFactor_ComboBox.Text = "60%" Then
            Safety_Factor_var = 1.6
        ElseIf SFactor_ComboBox.Text = "70%" Then
            Safety_Factor_var = 1.7
        ElseIf SFactor_ComboBox.Text = "80%" Then
            Safety_Factor_var = 1.8
        ElseIf SFactor_ComboBox.Text = "90%" Then
            Safety_Factor_var = 1.9
        ElseIf SFactor_ComboBox.Text = "100%" Then
            Safety_Factor_var = 2.0 ' 100%
        ElseIf SFactor_ComboBox.Text.EndsWith("%") Then
            ' Other percentages are parsed by Val, which reads the leading number. For example,
            ' "35%" gives 1.35. Text without a trailing % falls back to 1.5.
            Safety_Factor_var = 1 + Val(SFactor_ComboBox.Text) / 100
        Else
            Safety_Factor_var = 1.5
        End If


        '# calculate all the output.
        '---------------------------
        T_Total = Travel_Time + Dwell_Time
        ' The mounting angle is in degrees and converted to radians. The gravity component along
        ' the axis is m·9.81·sin θ. For example, 10 kg at 30° gives 49.05 N.
        Gravity_Force = Cal_Mass * 9.81 * Sin((M_Theta Mod 360) / 360 * 2 * Math.PI)

        ' Jerk is set so that the ramp fits the ramp time, J = 4V/ta². For example, V = 1 and ta =
        ' 0.2 give J = 100. With a zero ramp time Jerk stays 0.
        If Accel_Time <> 0 Then
            Jerk = 4 * Velo / (Accel_Time * Accel_Time)
        End If

        If Velo <> 0 And trapezoid = 1 Then
            ' The S-curve ramp time adds A/J to the plain V/A ramp. For example, V = 1, A = 5 and
            ' J = 100 give 0.25. The acceleration force adds friction, gravity and the opposing
            ' load to the inertial term.
            Acc_Phase_Time = Velo / Accel + Accel / Jerk
            Accel_Force = Cal_Mass * Accel / Acc_Phase_Time + Friction + Gravity_Force + Opposing_Newton

            Dec_Phase_Time = Velo / Decel + Decel / Jerk
            Decel_Force = -Cal_Mass * Accel / Dec_Phase_Time + Friction + Gravity_Force + Opposing_Newton

            Dec_Force = Decel_Force

            ' The peak is the larger magnitude of the acceleration and deceleration forces, so
            ' signs do not matter here.
            Peak_Force = Max(Abs(Accel_Force), Abs(Dec_Force))   'Take the absolute max

            ' During cruise only friction, gravity and the opposing load act. During dwell
            ' friction is left out.
            real_Friction = Friction + Gravity_Force + Opposing_Newton
            torqueAdjustment = Gravity_Force + Opposing_Newton

            ' Accel_Time and Max_Velo_Time are overwritten here with S-curve phase values. These
            ' new values weight the RMS sum and are also the ones displayed and drawn.
            Accel_Time = Velo / Accel + Accel / Jerk
            Max_Velo_Time = Distance - Velo * Velo / (2 * Accel) - (Velo * Accel + Velo * Decel) / (2 * Jerk)

            ' The RMS force is the square root of the time-weighted mean of the squared forces
            ' over travel plus dwell. The deceleration segment reuses the acceleration time as its
            ' weight.
            RMS_Force = Sqrt((Accel_Force * Accel_Force * Accel_Time + real_Friction * real_Friction * Max_Velo_Time + Dec_Force * Dec_Force * Accel_Time + torqueAdjustment * torqueAdjustment * Dwell_Time) / (T_Total))
        ElseIf Velo <> 0 And trapezoid = 0 Then
            Acc_Phase_Time = Velo / Accel + Accel / Jerk
            Accel_Force = Cal_Mass * Accel / Acc_Phase_Time + Friction + Gravity_Force + Opposing_Newton

            Dec_Phase_Time = Velo / Decel + Decel / Jerk
            Decel_Force = -Cal_Mass * Accel / Dec_Phase_Time + Friction + Gravity_Force + Opposing_Newton

            Dec_Force = Decel_Force
            torqueAdjustment = Gravity_Force + Opposing_Newton
            Peak_Force = Max(Abs(Accel_Force), Abs(Dec_Force))

            Accel_Time = Velo / Accel + Accel / Jerk
            Max_Velo_Time = Distance - Velo * Velo / (2 * Accel) - (Velo * Accel + Velo * Decel) / (2 * Jerk)

            RMS_Force = Sqrt((Accel_Force * Accel_Force * Accel_Time + Dec_Force * Dec_Force * Accel_Time + torqueAdjustment * torqueAdjustment * Dwell_Time) / (T_Total))
        Else
            ' With no velocity there is no move. Mass, total time and friction are also zeroed so
            ' that those outputs read 0 as well.
            Peak_Force = 0
            RMS_Force = 0
            Cal_Mass = 0
            T_Total = 0
            Friction = 0
        End If


        '# Round the results for display
        Travel_Time = Round(Travel_Time, 4)
        Distance = Round(Distance, 4)
        Velo = Round(Velo, 4)
        Accel = Round(Accel, 4)
        Accel_Time = Round(Accel_Time, 4)
        ' The deceleration time shown is always the rounded acceleration time, because the two
        ' ramps are symmetric.
        Decel_Time = Accel_Time
        Max_Velo_Time = Round(Max_Velo_Time, 4)
        Dwell_Time = Round(Dwell_Time, 4)
        Cal_Mass = Round(Cal_Mass, 4)
        Friction = Round(Friction, 4)
        Opposing_Newton = Round(Opposing_Newton, 4)
        Peak_Force = Round(Peak_Force, 4)
        RMS_Force = Round(RMS_Force, 4)
        T_Total = Round(T_Total, 4)
        Ambient_Temp = Round(Ambient_Temp, 3)


        ' For DDR the distance is treated as radians and shown in degrees, so 1.5708 displays as
        ' about 90.00000. TextBox2 receives the radian value.
        If Motor_Type_ComboBox.Text = "DDR" Then
            CalDistance_TextBox.Text = (Distance / PI * 180).ToString("0.00000")
            TextBox2.Text = Distance.ToString("0.00000")

        Else
            CalDistance_TextBox.Text = Distance.ToString("0.00000")
        End If

        CalVelocity_TextBox.Text = Velo.ToString("0.00000")
        CalTravelTime_TextBox.Text = Travel_Time.ToString("0.00000")
        CalAcceleration_TextBox.Text = Accel.ToString("0.00000")
        CalMountingAngle_TextBox.Text = M_Theta.ToString("0.00000")
        CalAccTime_TextBox.Text = Accel_Time.ToString("0.00000")
        CalMaxVeloTime_TextBox.Text = Max_Velo_Time.ToString("0.00000")
        CalDecTime_TextBox.Text = Decel_Time.ToString("0.00000")
        CalDwellTime_TextBox.Text = Dwell_Time.ToString("0.00000")
        CalMass_TextBox.Text = Cal_Mass.ToString("0.00000")
        CalFriction_TextBox.Text = Friction.ToString("0.00000")
        CalPeakForce_TextBox.Text = Peak_Force.ToString("0.00000")
        CalRMSForce_TextBox.Text = RMS_Force.ToString("0.00000")
        CalTotalTime_TextBox.Text = T_Total.ToString("0.00000")
        CalAmbient_TextBox.Text = Ambient_Temp.ToString("0.00000")
        ' Stroke is copied as text straight from the input box, without any calculation.
        CalStroke_TextBox.Text = Stroke_TextBox.Text
        CalOpposing_TextBox.Text = Opposing_Newton.ToString("0.00000")

        ' When notcommand2 is set, the current profile is marked unsaved and the profile status
        ' display is refreshed.
        If notcommand2 Then
            saveStateArr(currProf) = False
            updateProfileStatus()
        End If


        ' A recommendation is requested only when a nonzero RMS force was produced. Every zeroed
        ' or failed case skips it.
        If RMS_Force <> 0 Then
            Recommend_Motor_L()
        End If


        '# PIC #1
        '------
        'Get graphics object of picturebox1 for drawing to it.
        g = Graphics.FromImage(PictureBox1.Image)
        'Get PictureBox1 BackColor for background
        bkg_color = PictureBox1.BackColor
        'Clear PictureBox1 and reset it background
        g.Clear(bkg_color)
        'Cleanup
        g.Dispose()

        DrawPic_S_Curve(Velo, Accel_Time, Max_Velo_Time, Travel_Time, Dwell_Time)

        ' PictureBox2 is cleared with PictureBox1's back colour before the force chart is drawn on
        ' it.
        g2 = Graphics.FromImage(PictureBox2.Image)
        g2.Clear(bkg_color)
        g2.Dispose()

        '# For all maximum force 
        '----------------------
        Draw_ForcePic(Cal_Mass, Accel, Friction, Opposing_Newton, Accel_Time, Max_Velo_Time, Travel_Time, T_Total, Peak_Force, Decel_Force, Gravity_Force)
        ' The form is repainted before notcommand is set back to True, so the new charts and
        ' values appear together.
        Refresh()
        notcommand = True
        calcSingle_S_Curve = 1
    End Function


    Public Sub createImages()

    End Sub

End Class
