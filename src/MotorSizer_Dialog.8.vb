Imports ZedGraph
Imports System.Resources

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

#Region "CALC_SINGLE"

    ''' <summary>
    ''' The formulas here treat Travel_Distance as the move speed, Travel_Time as the acceleration,
    ''' Vel_max2 as the total move time, SrvoMtr_Moment as the distance, Diff_Acceleration1 as the
    ''' ramp time and SecondVel as the constant-speed time. Acceleration ends up as the negative
    ''' ramp-down rate.
    ''' </summary>
    Private Function calcSingle(ByVal param As ArrayList, ByRef SingleForcePlot As Bitmap, ByRef SingleVelocityPlot As Bitmap) As Integer
        ' This stays False for the whole recalculation.
        notcommand = False
        TabControl6.SelectedIndex = 0

        Dim Coef_a As Double ' Constant of quadratic equation
        Dim Coef_b As Double ' Constant of quadratic equation
        Dim Coef_c As Double ' Constant of quadratic equation

        Dim Vel_max2 As Double
        Dim Camin As Double
        Dim Camin2 As Double
        Dim Camin3 As Double
        Dim Camin4 As Double
        Dim Camin5 As Double
        Dim Test_Sol1 As Double
        Dim Test_Sol2 As Double
        Dim Distance_Calc As Double
        Dim Vel_Calc As Double

        '*****************************************************************************************

        Dim Check As Integer = 0
        Dim Diff_Acceleration As Double
        Dim Diff_Acceleration1 As Double
        Dim Diff_Acceleration2 As Double
        Dim Acceleration As Double
        Dim Load_Mass As Double
        Dim SrvoMtr_Moment As Double
        Dim Travel_Time As Double
        Dim Travel_Distance As Double
        Dim Max_Vel As Double
        Dim Vel_Diff_Percnt As Integer
        Dim Ang_Acceleration As Double
        Dim Milling_Time As Double
        Dim External_Force As Double = 0.0
        Dim Is_Milling_Checked As Boolean
        Dim Is_Milling_Checked_Time As Boolean
        Dim Is_Milling_Checked_Dist As Boolean
        Dim Surf_Fric As Double
        Dim TC_Units_Ind As Boolean
        Dim Fric_coef As Double
        Dim SecondVel As Double
        Dim Is_SecondVel_Checked As Boolean
        Dim Pitch_Ang As Double
        Dim Pulley_Ang As Double
        Dim Travel_Time_Total As Double

        Get_TextBox_Data(Travel_Distance, Vel_max2, SrvoMtr_Moment, Travel_Time, Acceleration, Milling_Time, Load_Mass, Surf_Fric, Max_Vel, Vel_Diff_Percnt, Is_SecondVel_Checked, Is_Milling_Checked_Time, Pitch_Ang, Pulley_Ang, Fric_coef, Is_Milling_Checked_Dist, Is_Milling_Checked, TC_Units_Ind, Ang_Acceleration, param)
        Dim SecondVel_check As Integer
        If Is_SecondVel_Checked = True Then
            SecondVel_check = 1
        Else
            SecondVel_check = 0
        End If

        Check_TextBox(Check, param)

        ' The branches read Check as a sum of the given inputs: 1 speed, 2 time, 4 distance, 0
        ' none. A nonzero Travel_Time means the acceleration was given too. SecondVel_check 1 asks
        ' for a trapezoid with a constant-speed stretch, 0 for a triangle.
        If Check = 1 Then
            If SecondVel_check = 1 Then
                ' The button names the language to switch to, so "Chinese Version" means the
                ' English prompt is shown.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Travel Time or Distance"
                Else : prompt.Text = "请输入‘运动时间’或‘运动距离’"
                End If

                ' Every rejected input zeroes all results. A zero Travel_Distance then sends the
                ' force step to its all-zero branch, so the plots carry no stale numbers.
                Diff_Acceleration1 = 0
                Diff_Acceleration2 = 0
                SecondVel = 0
                Diff_Acceleration = 0
                Travel_Time = 0
                Acceleration = 0
                SrvoMtr_Moment = 0
                Travel_Distance = 0
                Vel_max2 = 0
                Milling_Time = 0
            Else
                If Travel_Time <> 0 Then
                    ' Triangle from speed and acceleration: T = 2v/a, ramp T/2, distance vT/2. For
                    ' v=100 and a=200 this gives T=1, ramp 0.5 and distance 50.
                    Vel_max2 = (2 * Travel_Distance) / Travel_Time
                    Diff_Acceleration1 = Vel_max2 / 2
                    Diff_Acceleration2 = Diff_Acceleration1
                    SecondVel = 0
                    SrvoMtr_Moment = 0.5 * Travel_Distance * Vel_max2
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                    Else : prompt.Text = "请输入‘运动时间’或‘运动距离’或’加速度‘"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0
                End If
            End If

        ElseIf Check = 2 Then
            If SecondVel_check = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance"
                Else : prompt.Text = "请输入‘运动速度’或‘运动距离’"
                End If

                Diff_Acceleration1 = 0
                Diff_Acceleration2 = 0
                SecondVel = 0
                Diff_Acceleration = 0
                Travel_Time = 0
                Acceleration = 0
                SrvoMtr_Moment = 0
                Travel_Distance = 0
                Vel_max2 = 0
                Milling_Time = 0
            Else
                If Travel_Time <> 0 Then
                    ' Triangle speed from time and acceleration is v = aT/2. For a=200 and T=1, v
                    ' is 100.
                    Travel_Distance = Travel_Time * Vel_max2 / 2
                    Diff_Acceleration1 = Vel_max2 / 2
                    Diff_Acceleration2 = Diff_Acceleration1
                    SecondVel = 0
                    SrvoMtr_Moment = 0.5 * Travel_Distance * Vel_max2
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                    Else : prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0
                End If
            End If

        ElseIf Check = 4 Then
            If SecondVel_check = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time"
                Else : prompt.Text = "请输入’运动速度‘或’运动时间‘"
                End If

                Diff_Acceleration1 = 0
                Diff_Acceleration2 = 0
                SecondVel = 0
                Diff_Acceleration = 0
                Travel_Time = 0
                Acceleration = 0
                SrvoMtr_Moment = 0
                Travel_Distance = 0
                Vel_max2 = 0
                Milling_Time = 0
            Else
                If Travel_Time <> 0 Then
                    ' A triangle covers d = v²/a, so v = √(d·a). For d=50 and a=200, v is 100.
                    Travel_Distance = Math.Sqrt(SrvoMtr_Moment * Travel_Time)
                    Vel_max2 = (2 * Travel_Distance) / Travel_Time
                    Diff_Acceleration1 = Vel_max2 / 2
                    Diff_Acceleration2 = Diff_Acceleration1
                    SecondVel = 0
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                    Else : prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0
                End If
            End If

        ElseIf Check = 3 Then
            If Travel_Time = 0 Then
                If SecondVel_check = 1 Then
                    Dim Ratio As Double
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        SecondVel = Vel_max2 * (1 - 2 / Ratio)
                    Else : SecondVel = Vel_max2 / 3
                    End If

                ElseIf SecondVel_check = 0 Then
                    SecondVel = 0
                End If

                ' Ramp = (T - tc)/2, acceleration = v/ramp, distance = v(T + tc)/2, the area of
                ' the trapezoid. For v=100, T=3, tc=1 this gives ramp 1, acceleration 100 and
                ' distance 200.
                Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                Diff_Acceleration2 = Diff_Acceleration1
                Travel_Time = Travel_Distance / Diff_Acceleration1
                Acceleration = -Travel_Distance / Diff_Acceleration2
                SrvoMtr_Moment = 0.5 * Travel_Distance * (SecondVel + Vel_max2)

            ElseIf SecondVel_check = 1 Then
                ' Ramp = v/a and cruise = T minus both ramps. Negative cruise means the speed
                ' cannot be reached within T. For v=100, a=500, T=1 this gives ramp 0.2, cruise
                ' 0.6 and distance 80.
                Diff_Acceleration1 = Travel_Distance / Travel_Time
                Diff_Acceleration2 = Diff_Acceleration1
                SecondVel = Vel_max2 - (Diff_Acceleration1 + Diff_Acceleration2)

                If SecondVel < 0 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                    Else : prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0

                Else
                    ' Stored negative so it matches the ramp-down sign the other branches produce.
                    Acceleration = -Travel_Time
                    SrvoMtr_Moment = 0.5 * Travel_Distance * (SecondVel + Vel_max2)
                End If
            Else
                SecondVel = 0
                SrvoMtr_Moment = 0.5 * Travel_Distance * Vel_max2
                ' For a triangle, T must equal 2v/a within an absolute 5e-5.
                Camin2 = (2 * Travel_Distance) / (Travel_Time)
                If Math.Abs(Vel_max2 - Camin2) > 5.0E-05 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                    Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0
                Else
                    Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                    Diff_Acceleration2 = Diff_Acceleration1
                    Travel_Time = Travel_Distance / Diff_Acceleration1
                    Acceleration = -Travel_Distance / Diff_Acceleration2
                End If

            End If

        ElseIf Check = 5 Then
            If Travel_Time = 0 Then
                If SecondVel_check = 1 Then
                    ' Splitting T into thirds gives d = v·2T/3, so T = 1.5d/v. A triangle needs T
                    ' = 2d/v. For d=200 and v=100 that is 3 or 4.
                    Vel_max2 = 1.5 * SrvoMtr_Moment / Travel_Distance
                    SecondVel = Vel_max2 / 3
                Else
                    Vel_max2 = 2 * SrvoMtr_Moment / Travel_Distance
                    SecondVel = 0
                End If

                Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                Diff_Acceleration2 = Diff_Acceleration1
                Travel_Time = Travel_Distance / Diff_Acceleration1
                Acceleration = -Travel_Distance / Diff_Acceleration2

            ElseIf SecondVel_check = 1 Then
                ' From d = v(T - ramp) with ramp = v/a, T = d/v + ramp. For d=80, v=100, a=500
                ' this gives ramp 0.2, T=1.0 and cruise 0.6.
                Diff_Acceleration1 = Travel_Distance / Travel_Time
                Diff_Acceleration2 = Diff_Acceleration1
                Vel_max2 = (SrvoMtr_Moment / Travel_Distance) + Diff_Acceleration1
                SecondVel = Vel_max2 - 2 * Diff_Acceleration1

                If SecondVel < 0 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                    Else : prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0

                End If

            Else
                SecondVel = 0
                ' For a triangle from speed and distance, T = 2d/v, which must agree with 2v/a.
                Vel_max2 = 2 * SrvoMtr_Moment / Travel_Distance
                Camin5 = (2 * Travel_Distance) / Travel_Time
                If Math.Abs(Vel_max2 - Camin5) > 5.0E-05 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                    Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0
                Else
                    Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                    Diff_Acceleration2 = Diff_Acceleration1
                    Travel_Time = Travel_Distance / Diff_Acceleration1
                    Acceleration = -Travel_Distance / Diff_Acceleration2
                End If
            End If

        ElseIf Check = 6 Then
            If Travel_Time = 0 Then
                If SecondVel_check = 1 Then
                    Dim Ratio As Double
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        SecondVel = Vel_max2 * (1 - 2 / Ratio)
                    Else : SecondVel = Vel_max2 / 3
                    End If

                Else
                    SecondVel = 0
                End If

                Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                Diff_Acceleration2 = Diff_Acceleration1
                ' The speed follows from d = v(T + tc)/2, with tc taken from T alone. For T=3,
                ' d=200, tc=1, v is 100.
                Travel_Distance = 2 * SrvoMtr_Moment / (SecondVel + Vel_max2)
                Travel_Time = Travel_Distance / Diff_Acceleration1
                Acceleration = -Travel_Distance / Diff_Acceleration2

            Else
                'solve for each way
                If SecondVel_check = 1 Then
                    ' With acceleration a given, d = v(T - v/a) rearranges to v² - aT·v + a·d = 0.
                    ' The roots are candidate speeds, and each root divided by a is its ramp time.
                    ' For a=100, T=3, d=200 the roots are 100 and 200, with ramps 1 and 2.
                    Coef_a = 1 'coefficients of quadratic equation
                    Coef_b = -Vel_max2 * Travel_Time
                    Coef_c = SrvoMtr_Moment * Travel_Time

                    Quadratic_Solver(Coef_a, Coef_b, Coef_c, Camin3, Camin4)

                    'test solution 1
                    Test_Sol1 = Camin3 / Travel_Time
                    'test solution 2
                    Test_Sol2 = Camin4 / Travel_Time

                    ' A root whose ramp time is within 5e-5 of zero is unusable. With two usable
                    ' roots the first is kept unless its constant-speed time comes out negative,
                    ' then the second is used. In the example, ramp 2 gives -1 and ramp 1 gives 1.
                    If Math.Abs(Test_Sol1) < 5.0E-05 And Math.Abs(Test_Sol2) < 5.0E-05 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Equation Can't be solved"
                        Else : prompt.Text = "等式无解"
                        End If
                    ElseIf Math.Abs(Test_Sol1) > 5.0E-05 And Math.Abs(Test_Sol2) < 5.0E-05 Then
                        Travel_Distance = Camin3
                        Diff_Acceleration1 = Test_Sol1
                    ElseIf Math.Abs(Test_Sol1) < 5.0E-05 And Math.Abs(Test_Sol2) > 5.0E-05 Then
                        Travel_Distance = Camin4
                        Diff_Acceleration1 = Test_Sol2
                    Else
                        SecondVel = Vel_max2 - (2 * Test_Sol1)
                        Travel_Distance = Camin3
                        Diff_Acceleration1 = Test_Sol1
                        If SecondVel < 0 Then
                            SecondVel = Vel_max2 - (2 * Test_Sol2)
                            Travel_Distance = Camin4
                            Diff_Acceleration1 = Test_Sol2
                        End If

                    End If
                Else
                    ' For a triangle, v = 2d/T.
                    Travel_Distance = 2 * SrvoMtr_Moment / (Vel_max2)
                    Camin = 2 * Travel_Distance / Travel_Time
                    If Math.Abs(Vel_max2 - Camin) > 5.0E-05 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                        Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                        End If

                        Diff_Acceleration1 = 0
                        Diff_Acceleration2 = 0
                        SecondVel = 0
                        Diff_Acceleration = 0
                        Travel_Time = 0
                        Acceleration = 0
                        SrvoMtr_Moment = 0
                        Travel_Distance = 0
                        Vel_max2 = 0
                        Milling_Time = 0
                    Else
                        Diff_Acceleration1 = Vel_max2 / 2
                        Diff_Acceleration2 = Diff_Acceleration1
                    End If
                End If

            End If

        ElseIf Check = 0 Then
            If SecondVel_check = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter any two of the following three." + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Distance" + vbCrLf + "3. Travel Time"
                Else : prompt.Text = "请输入下列三个条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动距离" + vbCrLf + "3. 运动时间"
                End If

                Diff_Acceleration1 = 0
                Diff_Acceleration2 = 0
                SecondVel = 0
                Diff_Acceleration = 0
                Travel_Time = 0
                Acceleration = 0
                SrvoMtr_Moment = 0
                Travel_Distance = 0
                Vel_max2 = 0
                Milling_Time = 0

            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                Else : prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                End If

                Diff_Acceleration1 = 0
                Diff_Acceleration2 = 0
                SecondVel = 0
                Diff_Acceleration = 0
                Travel_Time = 0
                Acceleration = 0
                SrvoMtr_Moment = 0
                Travel_Distance = 0
                Vel_max2 = 0
                Milling_Time = 0

            End If


        ElseIf Check = 7 Then
            If Travel_Time = 0 Then
                If SecondVel_check = 1 Then
                    ' From d = v(T + tc)/2, tc = 2d/v - T. For v=100, T=3, d=200, tc is 1. A
                    ' negative tc means the three inputs cannot form the profile.
                    SecondVel = 2 * SrvoMtr_Moment / Travel_Distance - Vel_max2
                Else
                    SecondVel = 0
                End If

                If SecondVel >= 0 Then
                    Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                    Diff_Acceleration2 = Diff_Acceleration1
                    ' Diff_Acceleration holds the distance recomputed from the profile, compared
                    ' with the entered one. A negative ramp time, meaning cruise longer than T, is
                    ' rejected too.
                    Diff_Acceleration = 0.5 * Travel_Distance * (SecondVel + Vel_max2)
                    Travel_Time = Travel_Distance / Diff_Acceleration1  'Time Calculation
                    If Math.Abs(SrvoMtr_Moment - Diff_Acceleration) > 5.0E-05 Or Diff_Acceleration1 < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                        Else : prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离"
                        End If

                        Diff_Acceleration1 = 0
                        Diff_Acceleration2 = 0
                        SecondVel = 0
                        Diff_Acceleration = 0
                        Travel_Time = 0
                        Acceleration = 0
                        SrvoMtr_Moment = 0
                        Travel_Distance = 0
                        Vel_max2 = 0
                        Milling_Time = 0
                    End If


                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                    Else : prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离"
                    End If

                    Diff_Acceleration1 = 0
                    Diff_Acceleration2 = 0
                    SecondVel = 0
                    Diff_Acceleration = 0
                    Travel_Time = 0
                    Acceleration = 0
                    SrvoMtr_Moment = 0
                    Travel_Distance = 0
                    Vel_max2 = 0
                    Milling_Time = 0
                End If

            Else
                If SecondVel_check = 1 Then
                    Diff_Acceleration1 = Travel_Distance / Travel_Time
                    Diff_Acceleration2 = Diff_Acceleration1
                    ' Camin is the total time implied by distance and acceleration, d/v + v/a. It
                    ' must match the entered T within 5e-5.
                    Camin = (SrvoMtr_Moment / Travel_Distance) + Diff_Acceleration1
                    SecondVel = Vel_max2 - (2 * Diff_Acceleration1)
                    If Math.Abs(Camin - Vel_max2) > 5.0E-05 Or SecondVel < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                        Else : prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离"
                        End If

                        Diff_Acceleration1 = 0
                        Diff_Acceleration2 = 0
                        SecondVel = 0
                        Diff_Acceleration = 0
                        Travel_Time = 0
                        Acceleration = 0
                        SrvoMtr_Moment = 0
                        Travel_Distance = 0
                        Vel_max2 = 0
                        Milling_Time = 0
                    Else
                        Acceleration = -Travel_Time
                        SrvoMtr_Moment = 0.5 * Travel_Distance * (SecondVel + Vel_max2)
                    End If

                Else
                    SecondVel = 0
                    ' A triangle with all inputs given must satisfy both T = 2v/a and d = vT/2.
                    Distance_Calc = 0.5 * Travel_Distance * Vel_max2
                    Vel_Calc = (2 * Travel_Distance) / (Travel_Time)

                    If Math.Abs(Vel_max2 - Vel_Calc) > 5.0E-05 Or Math.Abs(Distance_Calc - SrvoMtr_Moment) > 5.0E-05 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                        Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                        End If

                        Diff_Acceleration1 = 0
                        Diff_Acceleration2 = 0
                        SecondVel = 0
                        Diff_Acceleration = 0
                        Travel_Time = 0
                        Acceleration = 0
                        SrvoMtr_Moment = 0
                        Travel_Distance = 0
                        Vel_max2 = 0
                        Milling_Time = 0
                    Else
                        Diff_Acceleration1 = (Vel_max2 - SecondVel) / 2
                        Diff_Acceleration2 = Diff_Acceleration1
                        Travel_Time = Travel_Distance / Diff_Acceleration1
                        Acceleration = -Travel_Distance / Diff_Acceleration2
                    End If
                End If
            End If
        Else
            MsgBox("Error")
        End If

        ' The text "N%" maps to 1 + N/100. Any other text, including empty, falls back to 1.5.
        If SFactor_ComboBox.Text = "10%" Then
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
            Safety_Factor_var = 2.0
        ElseIf SFactor_ComboBox.Text.EndsWith("%") Then
            Safety_Factor_var = 1 + Val(SFactor_ComboBox.Text) / 100
        Else : Safety_Factor_var = 1.5
        End If


        ' Cycle time is the move time plus the milling time and is the RMS divisor. If it is zero
        ' while Travel_Distance is nonzero, the Double division yields NaN or infinity rather than
        ' an exception.
        Travel_Time_Total = Vel_max2 + Milling_Time
        ' Incline load is g·sin of the pitch in degrees. Mod keeps the sign, so -30 stays -30. For
        ' 30° and a mass of 10 the result is 49.05.
        External_Force = Load_Mass * 9.81 * Math.Sin((Pitch_Ang Mod 360) / 360 * 2 * Math.PI)


        Dim forceofAcc As Double
        Dim forceAcc As Double
        Dim forceofDec As Double
        Dim forceDec As Double
        Dim forceMill As Double
        Dim Max_Force As Double
        Dim RMS As Double

        If Travel_Distance <> 0 And SecondVel_check = 1 Then


            ' The ramp-up force is mass × acceleration plus friction, incline and the
            ' Ang_Acceleration term. Ramp-down flips only the inertia term, so it can be negative,
            ' and the peak compares magnitudes.
            forceAcc = Load_Mass * Travel_Time + Surf_Fric + External_Force + Ang_Acceleration
            forceofDec = -Load_Mass * Travel_Time + Surf_Fric + External_Force + Ang_Acceleration
            forceDec = forceofDec

            Max_Force = Math.Max(Math.Abs(forceAcc), Math.Abs(forceDec))

            ' At constant speed the inertia term drops out.
            forceofAcc = Surf_Fric + External_Force + Ang_Acceleration
            ' The milling segment leaves out both friction and inertia.
            forceMill = External_Force + Ang_Acceleration

            ' RMS weights each squared force by its duration, and both ramps last
            ' Diff_Acceleration1. Take forces 60, 10 and -40 over 0.2, 0.6 and 0.2 with no milling
            ' and a total of 1. Then RMS = √(720 + 60 + 320) ≈ 33.17.
            RMS = Math.Sqrt((forceAcc * forceAcc * Diff_Acceleration1 + forceofAcc * forceofAcc * SecondVel + forceDec * forceDec * Diff_Acceleration1 + forceMill * forceMill * Milling_Time) / Travel_Time_Total)


        ElseIf Travel_Distance <> 0 And SecondVel_check = 0 Then
            forceAcc = Load_Mass * Travel_Time + Surf_Fric + External_Force + Ang_Acceleration
            forceofDec = -Load_Mass * Travel_Time + Surf_Fric + External_Force + Ang_Acceleration
            forceDec = forceofDec

            forceMill = External_Force + Ang_Acceleration

            Max_Force = Math.Max(Math.Abs(forceAcc), Math.Abs(forceDec))

            ' A triangle has no constant-speed term.
            RMS = Math.Sqrt((forceAcc * forceAcc * Diff_Acceleration1 + forceDec * forceDec * Diff_Acceleration1 + forceMill * forceMill * Milling_Time) / Travel_Time_Total)

        Else
            ' Reached whenever Travel_Distance is zero, which every rejected-input path sets.
            Max_Force = 0
            RMS = 0
            Load_Mass = 0
            Travel_Time_Total = 0
            Surf_Fric = 0

        End If


        ' Rounding to 4 places happens after the forces are computed, so only the displayed and
        ' plotted values are rounded. Diff_Acceleration2 is recopied to stay equal to the rounded
        ' ramp time.
        Vel_max2 = Math.Round(Vel_max2, 4)
        SrvoMtr_Moment = Math.Round(SrvoMtr_Moment, 4)
        Travel_Distance = Math.Round(Travel_Distance, 4)
        Travel_Time = Math.Round(Travel_Time, 4)
        Diff_Acceleration1 = Math.Round(Diff_Acceleration1, 4)
        Diff_Acceleration2 = Diff_Acceleration1
        SecondVel = Math.Round(SecondVel, 4)
        Milling_Time = Math.Round(Milling_Time, 4)
        Load_Mass = Math.Round(Load_Mass, 4)
        Surf_Fric = Math.Round(Surf_Fric, 4)
        Max_Force = Math.Round(Max_Force, 4)
        RMS = Math.Round(RMS, 4)
        Travel_Time_Total = Math.Round(Travel_Time_Total, 4)
        Max_Vel = Math.Round(Max_Vel, 3)
        Ang_Acceleration = Math.Round(Ang_Acceleration, 4)

        DrawPic(Travel_Distance, Diff_Acceleration1, SecondVel, Vel_max2, Milling_Time, SingleVelocityPlot)
        ' forceofDec and External_Force are passed unrounded.
        Draw_ForcePic(Load_Mass, Travel_Time, Surf_Fric, Ang_Acceleration, Diff_Acceleration1, SecondVel, Vel_max2, Travel_Time_Total, Max_Force, forceofDec, External_Force, SingleForcePlot)
        ' This stays False if anything above throws.
        notcommand = True

        ' Always 1; the usable output is the two bitmaps.
        Return 1
    End Function


#End Region


End Class
