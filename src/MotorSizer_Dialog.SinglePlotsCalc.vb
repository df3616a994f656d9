' Sizes a single-axis move. From whichever of speed, move time, distance and acceleration were
' entered, it solves a triangular or trapezoidal velocity profile, then derives peak and RMS force
' and renders a velocity plot and a force plot. Control runs straight through calcSingle:
' Get_TextBox_Data reads the inputs and Check_TextBox reports which ones are present. One branch
' per combination then fills in the missing quantities or writes a prompt and zeroes the results,
' and the force step, rounding and the two drawing helpers follow. The form field notcommand is
' False for the whole calculation, and the bitmaps come back through ByRef parameters.
Imports ZedGraph
Imports System.Resources

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

#Region "CALC_SINGLE"

    ''' <summary>
    ''' Solves one move and draws it into SingleForcePlot and SingleVelocityPlot, which are passed
    ''' ByRef straight on to DrawPic and Draw_ForcePic. param is read only by Get_TextBox_Data and
    ''' Check_TextBox. Rejected input does not abort the method: it still runs to the end, drawing
    ''' the zeroed profile, and returns 1 like accepted input.
    ''' </summary>
    Private Function calcSingle(ByVal param As ArrayList, ByRef SingleForcePlot As Bitmap, ByRef SingleVelocityPlot As Bitmap) As Integer
        ' notcommand is cleared here and set back to True only after both plots are drawn, so code
        ' that checks it sees False during the whole calculation.
        notcommand = False
        TabControl6.SelectedIndex = 0

        ' Coef_a, Coef_b and Coef_c are set only in the time-plus-distance trapezoid path with a
        ' given acceleration, where they describe v² − a·T·v + a·d = 0.
        Dim Coef_a As Double ' Constant of quadratic equation
        Dim Coef_b As Double ' Constant of quadratic equation
        Dim Coef_c As Double ' Constant of quadratic equation

        ' TravelTime is the move time T from start to stop; DwellTime is added to it only when the
        ' cycle time is formed near the end.
        Dim TravelTime As Double
        Dim Time_Calc As Double
        Dim Time_Calc2 As Double
        Dim Root1 As Double
        Dim Root2 As Double
        Dim Time_Calc5 As Double
        Dim Root_Time1 As Double
        Dim Root_Time2 As Double
        Dim Distance_Calc As Double
        Dim Time_Calc7 As Double

        '*****************************************************************************************

        Dim Check As Integer = 0
        ' CalcDistance is filled only by the speed-time-distance branch; everywhere else it is
        ' just zeroed.
        Dim CalcDistance As Double
        Dim AccTime As Double
        Dim DecTime As Double
        Dim Deceleration As Double
        Dim Load_Mass As Double
        Dim Distance As Double
        Dim Acceleration As Double
        Dim Velocity As Double
        Dim Ambient As Double
        Dim MotorTypeIdx As Integer
        Dim Opposing As Double
        Dim DwellTime As Double
        Dim External_Force As Double = 0.0
        Dim Custom As Boolean
        Dim Triangle As Boolean
        Dim Direction As Boolean
        Dim Friction As Double
        Dim Ptp As Boolean
        Dim MotorType As Double
        Dim CruiseTime As Double
        Dim Trapezoid As Boolean
        Dim MountingAngle As Double
        Dim AccelRatio As Double
        Dim TotalTime As Double

        ' Every input local goes to Get_TextBox_Data before any branch reads it, so the values
        ' after this call are the ones the branches treat as entered.
        Get_TextBox_Data(Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime, Load_Mass, Friction, Ambient, MotorTypeIdx, Trapezoid, Triangle, MountingAngle, AccelRatio, MotorType, Direction, Custom, Ptp, Opposing, param)
        ' Every branch below tests only this 1/0 flag to choose between trapezoid and triangle.
        Dim Trapezoid_Flag As Integer
        If Trapezoid = True Then
            Trapezoid_Flag = 1
        Else
            Trapezoid_Flag = 0
        End If

        ' Check_TextBox fills Check from param; the If chain below handles the sums 0 to 7, and
        ' any other value falls to the final Else.
        Check_TextBox(Check, param)

        ' The branches read Check as a sum of the given inputs: 1 speed, 2 time, 4 distance, 0
        ' none. A nonzero Acceleration means the acceleration was given too. Trapezoid_Flag 1 asks
        ' for a trapezoid with a constant-speed stretch, 0 for a triangle.
        If Check = 1 Then
            ' Speed alone fixes nothing for a trapezoid, so that case is refused; a triangle can
            ' be solved only if an acceleration was given as well.
            If Trapezoid_Flag = 1 Then
                ' The prompt language follows the toolbar button's caption: while it reads
                ' "Chinese Version" the English message is shown, otherwise the Chinese one. Every
                ' prompt in this method uses the same test.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Travel Time or Distance"
                Else : prompt.Text = "请输入‘运动时间’或‘运动距离’"
                End If

                ' Every rejected input zeroes all results. A zero Velocity then sends the
                ' force step to its all-zero branch, so the plots carry no stale numbers.
                AccTime = 0
                DecTime = 0
                CruiseTime = 0
                CalcDistance = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                If Acceleration <> 0 Then
                    ' Triangle from speed and acceleration: both ramps last v/a, so T = 2v/a and
                    ' the distance is the triangle's area. Example: v = 0.5 and a = 2 give T =
                    ' 0.5, ramps of 0.25 and d = 0.5 × 0.5 × 0.5 = 0.125.
                    TravelTime = (2 * Velocity) / Acceleration
                    AccTime = TravelTime / 2
                    DecTime = AccTime
                    CruiseTime = 0
                    Distance = 0.5 * Velocity * TravelTime
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                    Else : prompt.Text = "请输入‘运动时间’或‘运动距离’或’加速度‘"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If
            End If

        ElseIf Check = 2 Then
            If Trapezoid_Flag = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance"
                Else : prompt.Text = "请输入‘运动速度’或‘运动距离’"
                End If

                AccTime = 0
                DecTime = 0
                CruiseTime = 0
                CalcDistance = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                If Acceleration <> 0 Then
                    ' Triangle from time and acceleration: the peak is reached at T/2, so v =
                    ' a·T/2. Example: a = 2 and T = 1 give v = 1, ramps of 0.5 and d = 0.5 × 1 × 1
                    ' = 0.5.
                    Velocity = Acceleration * TravelTime / 2
                    AccTime = TravelTime / 2
                    DecTime = AccTime
                    CruiseTime = 0
                    Distance = 0.5 * Velocity * TravelTime
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                    Else : prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If
            End If

        ElseIf Check = 4 Then
            If Trapezoid_Flag = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time"
                Else : prompt.Text = "请输入’运动速度‘或’运动时间‘"
                End If

                AccTime = 0
                DecTime = 0
                CruiseTime = 0
                CalcDistance = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                If Acceleration <> 0 Then
                    ' Triangle from distance and acceleration: its area is d = v·(v/a) = v²/a, so
                    ' v = √(d·a). Example: d = 0.25 and a = 4 give v = 1, T = 0.5 and ramps of
                    ' 0.25.
                    Velocity = Math.Sqrt(Distance * Acceleration)
                    TravelTime = (2 * Velocity) / Acceleration
                    AccTime = TravelTime / 2
                    DecTime = AccTime
                    CruiseTime = 0
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                    Else : prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If
            End If

        ElseIf Check = 3 Then
            ' Speed and time are given; without an acceleration the ramp length has to be chosen
            ' here.
            If Acceleration = 0 Then
                If Trapezoid_Flag = 1 Then
                    Dim Ratio As Double
                    ' With MotionType 2 and a nonzero number in TextBox8, each ramp lasts T /
                    ' Ratio and the cruise takes the rest, T·(1 − 2/Ratio). Otherwise the move is
                    ' split into equal thirds. Example: T = 1.2 and Ratio = 4 give a cruise of 0.6
                    ' and ramps of 0.3. A failed TryParse and Ratio = 0 both fall to the thirds
                    ' split.
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        CruiseTime = TravelTime * (1 - 2 / Ratio)
                    Else : CruiseTime = TravelTime / 3
                    End If

                ElseIf Trapezoid_Flag = 0 Then
                    CruiseTime = 0
                End If

                ' Ramp time is half of what the cruise leaves, acceleration is speed over ramp
                ' time, and the distance is the trapezoid's area ½·v·(cruise + T). Example: v = 1,
                ' T = 1.2 and cruise 0.4 give ramps of 0.4, a = 2.5 and d = 0.8. With cruise 0
                ' this becomes the triangle.
                AccTime = (TravelTime - CruiseTime) / 2
                DecTime = AccTime
                Acceleration = Velocity / AccTime
                Deceleration = -Velocity / DecTime
                Distance = 0.5 * Velocity * (CruiseTime + TravelTime)

            ElseIf Trapezoid_Flag = 1 Then
                ' With a given acceleration the ramps are fixed at v/a and the cruise is whatever
                ' time is left. Example: v = 1, a = 5 and T = 1 give ramps of 0.2, a cruise of 0.6
                ' and d = 0.5 × 1 × 1.6 = 0.8.
                AccTime = Velocity / Acceleration
                DecTime = AccTime
                CruiseTime = TravelTime - (AccTime + DecTime)

                ' A negative cruise means the two ramps alone need more than T, so the speed
                ' cannot be reached in the given time.
                If CruiseTime < 0 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                    Else : prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0

                Else
                    Deceleration = -Acceleration
                    Distance = 0.5 * Velocity * (CruiseTime + TravelTime)
                End If
            Else
                ' For a triangle, speed, time and acceleration over-determine the move, so T must
                ' equal 2v/a within 5e-5 or the input is refused. Example: v = 1 and a = 2 accept
                ' only T = 1.
                CruiseTime = 0
                Distance = 0.5 * Velocity * TravelTime
                Time_Calc2 = (2 * Velocity) / (Acceleration)
                If Math.Abs(TravelTime - Time_Calc2) > 5.0E-05 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                    Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                Else
                    AccTime = (TravelTime - CruiseTime) / 2
                    DecTime = AccTime
                    Acceleration = Velocity / AccTime
                    Deceleration = -Velocity / DecTime
                End If

            End If

        ElseIf Check = 5 Then
            ' Speed and distance are given. With equal thirds, d = ½·v·(T/3 + T) = (2/3)·v·T,
            ' hence T = 1.5·d/v; a triangle gives T = 2·d/v. Example: d = 0.8 and v = 1 give T =
            ' 1.2, cruise 0.4, ramps of 0.4 and a = 2.5. The TextBox8 ratio is not consulted in
            ' this branch.
            If Acceleration = 0 Then
                If Trapezoid_Flag = 1 Then
                    TravelTime = 1.5 * Distance / Velocity
                    CruiseTime = TravelTime / 3
                Else
                    TravelTime = 2 * Distance / Velocity
                    CruiseTime = 0
                End If

                AccTime = (TravelTime - CruiseTime) / 2
                DecTime = AccTime
                Acceleration = Velocity / AccTime
                Deceleration = -Velocity / DecTime

            ElseIf Trapezoid_Flag = 1 Then
                ' Ramps are v/a, and the trapezoid area d = v·(T − v/a) gives T = d/v + v/a.
                ' Example: d = 0.8, v = 1 and a = 5 give ramps of 0.2, T = 1.0 and a cruise of
                ' 0.6.
                AccTime = Velocity / Acceleration
                DecTime = AccTime
                TravelTime = (Distance / Velocity) + AccTime
                CruiseTime = TravelTime - 2 * AccTime

                ' The cruise goes negative when d < v²/a, that is, when the distance ends before
                ' the two ramps could reach the speed.
                If CruiseTime < 0 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                    Else : prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0

                End If

            Else
                ' Triangle: T = 2·d/v from the distance, and it must match 2v/a from the
                ' acceleration within 5e-5. Example: d = 0.5 and v = 1 give T = 1, which only a =
                ' 2 accepts.
                CruiseTime = 0
                TravelTime = 2 * Distance / Velocity
                Time_Calc5 = (2 * Velocity) / Acceleration
                If Math.Abs(TravelTime - Time_Calc5) > 5.0E-05 Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                    Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                Else
                    AccTime = (TravelTime - CruiseTime) / 2
                    DecTime = AccTime
                    Acceleration = Velocity / AccTime
                    Deceleration = -Velocity / DecTime
                End If
            End If

        ElseIf Check = 6 Then
            ' Time and distance are given; the cruise split is chosen as in the speed-and-time
            ' case, including the TextBox8 ratio.
            If Acceleration = 0 Then
                If Trapezoid_Flag = 1 Then
                    Dim Ratio As Double
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        CruiseTime = TravelTime * (1 - 2 / Ratio)
                    Else : CruiseTime = TravelTime / 3
                    End If

                Else
                    CruiseTime = 0
                End If

                AccTime = (TravelTime - CruiseTime) / 2
                DecTime = AccTime
                ' Speed follows from the area: v = 2·d/(cruise + T). Example: T = 1.2, d = 0.8 and
                ' cruise 0.4 give v = 1, ramps of 0.4 and a = 2.5.
                Velocity = 2 * Distance / (CruiseTime + TravelTime)
                Acceleration = Velocity / AccTime
                Deceleration = -Velocity / DecTime

            Else
                'solve for each way
                If Trapezoid_Flag = 1 Then
                    ' With ramps of v/a the area is d = v·(T − v/a). Multiplying by a gives v² −
                    ' a·T·v + a·d = 0, a quadratic in the speed.
                    Coef_a = 1 'coefficients of quadratic equation
                    Coef_b = -TravelTime * Acceleration
                    Coef_c = Distance * Acceleration

                    ' The roots of that equation come back in Root1 and Root2 as candidate speeds,
                    ' and each is divided by a below to give its ramp time. Example: a = 5, T = 1
                    ' and d = 0.8 give v² − 5v + 4 = 0, so speeds 1 and 4 with ramps 0.2 and 0.8.
                    Quadratic_Solver(Coef_a, Coef_b, Coef_c, Root1, Root2)

                    'test solution 1
                    Root_Time1 = Root1 / Acceleration
                    'test solution 2
                    Root_Time2 = Root2 / Acceleration

                    ' Ramp times under 5e-5 count as zero; a root is kept only if its ramp time
                    ' does not.
                    If Math.Abs(Root_Time1) < 5.0E-05 And Math.Abs(Root_Time2) < 5.0E-05 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Equation Can't be solved"
                        Else : prompt.Text = "等式无解"
                        End If
                    ElseIf Math.Abs(Root_Time1) > 5.0E-05 And Math.Abs(Root_Time2) < 5.0E-05 Then
                        Velocity = Root1
                        AccTime = Root_Time1
                    ElseIf Math.Abs(Root_Time1) < 5.0E-05 And Math.Abs(Root_Time2) > 5.0E-05 Then
                        Velocity = Root2
                        AccTime = Root_Time2
                    Else
                        ' When both roots qualify, Root1 is tried first, and Root2 replaces it if
                        ' Root1 leaves a negative cruise. In the example, if Root1 is 4 its cruise
                        ' is 1 − 1.6 = −0.6, so Root2 = 1 with a cruise of 0.6 is used instead.
                        CruiseTime = TravelTime - (2 * Root_Time1)
                        Velocity = Root1
                        AccTime = Root_Time1
                        If CruiseTime < 0 Then
                            CruiseTime = TravelTime - (2 * Root_Time2)
                            Velocity = Root2
                            AccTime = Root_Time2
                        End If

                    End If
                Else
                    ' Triangle: v = 2·d/T from the area, which must agree with T = 2v/a within
                    ' 5e-5. Example: d = 0.5 and T = 1 give v = 1, which only a = 2 accepts.
                    Velocity = 2 * Distance / (TravelTime)
                    Time_Calc = 2 * Velocity / Acceleration
                    If Math.Abs(TravelTime - Time_Calc) > 5.0E-05 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                        Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                        End If

                        AccTime = 0
                        DecTime = 0
                        CruiseTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        AccTime = TravelTime / 2
                        DecTime = AccTime
                    End If
                End If

            End If

        ElseIf Check = 0 Then
            ' None of speed, time or distance was given, so nothing can be solved whatever the
            ' shape or acceleration.
            If Trapezoid_Flag = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter any two of the following three." + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Distance" + vbCrLf + "3. Travel Time"
                Else : prompt.Text = "请输入下列三个条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动距离" + vbCrLf + "3. 运动时间"
                End If

                AccTime = 0
                DecTime = 0
                CruiseTime = 0
                CalcDistance = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0

            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                Else : prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                End If

                AccTime = 0
                DecTime = 0
                CruiseTime = 0
                CalcDistance = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0

            End If


        ElseIf Check = 7 Then
            ' All three of speed, time and distance are given, so the profile is fixed and the
            ' branch only checks that the three agree.
            If Acceleration = 0 Then
                If Trapezoid_Flag = 1 Then
                    ' From d = ½·v·(cruise + T), the cruise is 2·d/v − T. Example: d = 0.8, v = 1
                    ' and T = 1.2 give a cruise of 0.4 and ramps of 0.4.
                    CruiseTime = 2 * Distance / Velocity - TravelTime
                Else
                    CruiseTime = 0
                End If

                ' A negative cruise means d < v·T/2, a distance too short even for a triangle at
                ' that speed and time.
                If CruiseTime >= 0 Then
                    AccTime = (TravelTime - CruiseTime) / 2
                    DecTime = AccTime
                    ' CalcDistance holds the distance recomputed from the profile, compared
                    ' with the entered one. A negative ramp time, meaning cruise longer than T, is
                    ' rejected too.
                    CalcDistance = 0.5 * Velocity * (CruiseTime + TravelTime)
                    Acceleration = Velocity / AccTime  'Time Calculation
                    ' For a trapezoid the cruise was derived from d, so CalcDistance equals
                    ' Distance up to floating-point error and in effect only the AccTime test can
                    ' fail. For a triangle, CalcDistance = ½·v·T really is compared with d.
                    If Math.Abs(Distance - CalcDistance) > 5.0E-05 Or AccTime < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                        Else : prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离"
                        End If

                        AccTime = 0
                        DecTime = 0
                        CruiseTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If


                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                    Else : prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离"
                    End If

                    AccTime = 0
                    DecTime = 0
                    CruiseTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If

            Else
                If Trapezoid_Flag = 1 Then
                    ' With an acceleration the ramps are v/a. The time must equal d/v + v/a within
                    ' 5e-5, and the cruise T − 2v/a must not be negative. Example: v = 1, a = 5
                    ' and d = 0.8 require T = 1.0.
                    AccTime = Velocity / Acceleration
                    DecTime = AccTime
                    Time_Calc = (Distance / Velocity) + AccTime
                    CruiseTime = TravelTime - (2 * AccTime)
                    If Math.Abs(Time_Calc - TravelTime) > 5.0E-05 Or CruiseTime < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance"
                        Else : prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离"
                        End If

                        AccTime = 0
                        DecTime = 0
                        CruiseTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        Deceleration = -Acceleration
                        Distance = 0.5 * Velocity * (CruiseTime + TravelTime)
                    End If

                Else
                    ' A triangle with all four inputs must pass both tests, T = 2v/a and d =
                    ' ½·v·T, each within 5e-5. Example: v = 1 and a = 2 accept only T = 1 and d =
                    ' 0.5.
                    CruiseTime = 0
                    Distance_Calc = 0.5 * Velocity * TravelTime
                    Time_Calc7 = (2 * Velocity) / (Acceleration)

                    If Math.Abs(TravelTime - Time_Calc7) > 5.0E-05 Or Math.Abs(Distance_Calc - Distance) > 5.0E-05 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + vbCrLf + "Pleae Enter Either two of the following" + vbCrLf + "1. Velocity" + vbCrLf + "2. Travel Time" + vbCrLf + "3. Travel Distance" + vbCrLf + "4. Acceleration"
                        Else : prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + vbCrLf + "请输入下列条件中的任意两项" + vbCrLf + "1. 速度" + vbCrLf + "2. 运动时间" + vbCrLf + "3. 运动距离" + vbCrLf + "4. 加速度"
                        End If

                        AccTime = 0
                        DecTime = 0
                        CruiseTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        AccTime = (TravelTime - CruiseTime) / 2
                        DecTime = AccTime
                        Acceleration = Velocity / AccTime
                        Deceleration = -Velocity / DecTime
                    End If
                End If
            End If
        Else
            ' Any other Check value only shows this box. The inputs then reach the force step
            ' unchanged, and the ramp and cruise times keep their initial 0.
            MsgBox("Error")
        End If

        ' The safety-factor percentage becomes a multiplier 1 + p/100, stored in the form's
        ' Safety_Factor_var; nothing in this method multiplies the forces by it.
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


        ' Cycle time is the move time plus the dwell time and is the RMS divisor. If it is zero
        ' while Velocity is nonzero, the Double division yields NaN or infinity rather than
        ' an exception.
        TotalTime = TravelTime + DwellTime
        ' This is gravity's share along the axis: mass × 9.81 × sin(angle), with the angle in
        ' degrees taken Mod 360 and turned into radians. Example: 10 kg at 30° gives 10 × 9.81 ×
        ' 0.5 = 49.05, and a level axis at 0° gives 0. It is computed even for rejected input,
        ' from the mass as read.
        External_Force = Load_Mass * 9.81 * Math.Sin((MountingAngle Mod 360) / 360 * 2 * Math.PI)


        Dim forceCruise As Double
        Dim forceAcc As Double
        Dim forceofDec As Double
        Dim forceDec As Double
        Dim forceDwell As Double
        Dim Max_Force As Double
        Dim RMS As Double

        If Velocity <> 0 And Trapezoid_Flag = 1 Then


            ' The ramp-up force is mass × acceleration plus friction, incline and the
            ' Opposing term. Ramp-down flips only the inertia term, so it can be negative,
            ' and the peak compares magnitudes.
            forceAcc = Load_Mass * Acceleration + Friction + External_Force + Opposing
            ' The ramp-down force uses −Load_Mass × Acceleration, the negated ramp-up inertia,
            ' rather than the Deceleration variable. Example: m = 10, a = 5, friction 10 and no
            ' incline or Opposing give ramp-up 60, ramp-down −40, cruise 10 and a peak of 60.
            forceofDec = -Load_Mass * Acceleration + Friction + External_Force + Opposing
            forceDec = forceofDec

            Max_Force = Math.Max(Math.Abs(forceAcc), Math.Abs(forceDec))

            forceCruise = Friction + External_Force + Opposing
            ' The dwell segment leaves out both friction and inertia.
            forceDwell = External_Force + Opposing

            ' RMS weights each squared force by its duration, and both ramps last
            ' AccTime. Take forces 60, 10 and -40 over 0.2, 0.6 and 0.2 with no dwell
            ' and a total of 1. Then RMS = √(720 + 60 + 320) ≈ 33.17.
            RMS = Math.Sqrt((forceAcc * forceAcc * AccTime + forceCruise * forceCruise * CruiseTime + forceDec * forceDec * AccTime + forceDwell * forceDwell * DwellTime) / TotalTime)


        ElseIf Velocity <> 0 And Trapezoid_Flag = 0 Then
            ' The triangle uses the same ramp forces as the trapezoid but has no cruise term in
            ' the RMS and no forceCruise value. Example: forces 60 and −40 over ramps of 0.5 each,
            ' with T = 1 and no dwell, give RMS = √(1800 + 800) ≈ 50.99.
            forceAcc = Load_Mass * Acceleration + Friction + External_Force + Opposing
            forceofDec = -Load_Mass * Acceleration + Friction + External_Force + Opposing
            forceDec = forceofDec

            forceDwell = External_Force + Opposing

            Max_Force = Math.Max(Math.Abs(forceAcc), Math.Abs(forceDec))

            RMS = Math.Sqrt((forceAcc * forceAcc * AccTime + forceDec * forceDec * AccTime + forceDwell * forceDwell * DwellTime) / TotalTime)

        Else
            ' Reached whenever Velocity is zero, which every rejected-input path sets.
            Max_Force = 0
            RMS = 0
            ' Load_Mass, TotalTime and Friction are also zeroed so that Draw_ForcePic receives
            ' zeros for them; Opposing and External_Force are passed on as computed.
            Load_Mass = 0
            TotalTime = 0
            Friction = 0

        End If


        ' Rounding to 4 places happens after the forces are computed, so only the displayed and
        ' plotted values are rounded. DecTime is recopied to stay equal to the rounded
        ' ramp time.
        TravelTime = Math.Round(TravelTime, 4)
        Distance = Math.Round(Distance, 4)
        Velocity = Math.Round(Velocity, 4)
        Acceleration = Math.Round(Acceleration, 4)
        AccTime = Math.Round(AccTime, 4)
        DecTime = AccTime
        CruiseTime = Math.Round(CruiseTime, 4)
        DwellTime = Math.Round(DwellTime, 4)
        Load_Mass = Math.Round(Load_Mass, 4)
        Friction = Math.Round(Friction, 4)
        Max_Force = Math.Round(Max_Force, 4)
        RMS = Math.Round(RMS, 4)
        TotalTime = Math.Round(TotalTime, 4)
        Ambient = Math.Round(Ambient, 3)
        Opposing = Math.Round(Opposing, 4)

        ' DrawPic receives the rounded speed and segment times and builds the velocity plot into
        ' SingleVelocityPlot.
        DrawPic(Velocity, AccTime, CruiseTime, TravelTime, DwellTime, SingleVelocityPlot)
        ' Draw_ForcePic receives the rounded values plus forceofDec and External_Force, which are
        ' not rounded; forceofDec keeps its default 0 when Velocity is 0.
        Draw_ForcePic(Load_Mass, Acceleration, Friction, Opposing, AccTime, CruiseTime, TravelTime, TotalTime, Max_Force, forceofDec, External_Force, SingleForcePlot)
        notcommand = True

        ' The single Return gives 1 whether the inputs were accepted or refused; the outcome shows
        ' only in prompt and in the plots.
        Return 1
    End Function


#End Region


End Class
