' Sizes a sequence of motion profiles and plots them end to end: for every saved profile it
' derives the missing motion quantities, computes gravity, peak and RMS forces, and then draws
' velocity and force traces onto two shared bitmaps. calcAll first stops unless every entry of
' saveStateArr is set. It then loops over profiles 0 to saveInfoLength, reading each profile's
' inputs from param(i) and filling per-profile arrays with rounded results. A second pass clears
' both bitmaps and draws each profile through DrawPic and Draw_ForcePic, shifted along the time
' axis by the summed total time of the profiles before it. Messages go to prompt, in English or
' Chinese depending on the language button's text.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns CInt of RMS_cal_bit, and nothing in the method sets that flag to True, so both exits
    ''' return 0. param is indexed 0 to saveInfoLength, one entry per profile. Both bitmaps are
    ''' written in place: they are cleared first, then every profile is drawn onto them.
    ''' </summary>
    Private Function calcAll(ByRef param() As ArrayList, ByRef allVelocityPlot As Bitmap, ByRef allForcePlot As Bitmap) As Integer

        'updates the sfactor of the bottom to same as the top. 

        notcommand3 = False

        ' These locals are declared once, outside the profile loop. A value that a branch below
        ' does not assign therefore keeps whatever the previous profile left in it.
        Dim Acceleration, AccTime, Ambient As Double
        Dim ThirdRule As Boolean
        Dim Deceleration As Double
        Dim Direction As Boolean
        Dim Distance, DwellTime, DecForce, FrictionForce, LoadMass, MaxVelocity As Double
        Dim MaxVelocityIndex As Integer
        Dim ConstTime, MotorType As Double
        Dim ProfileOption As Integer
        Dim Angle, ExternalForce As Double
        Dim RatioEnabled As Boolean
        Dim AccelRatio, SumDistance, SumDwell, SumForceSq, AllTotalTime As Double
        Dim Trapezoidal As Boolean
        Dim TravelTime As Double
        Dim Triangle As Boolean
        Dim LargeRoot, SmallRoot, Velocity As Double

        Dim QuadA As Double
        Dim Acc_Arr() As Double
        Dim AccForce As Double
        Dim AccTime_Arr(), Ambient_Arr() As Double
        Dim QuadB, QuadC, CalcDistance, CalcTime As Double
        Dim checker As Integer = 0
        Dim ConstForce, DecForce2, DecTime As Double
        Dim Distance_Arr() As Double
        Dim DwellForce As Double
        Dim Dwell_Arr() As Double
        Dim RMS_cal_bit As Boolean
        Dim DecForce_Arr(), Friction_Arr() As Double
        Dim GravityForce As Double
        Dim GravityForce_Arr() As Double
        ' In Visual Basic the bound given is the upper index, so each per-profile array has
        ' saveInfoLength + 1 slots, matching the 0 To saveInfoLength loops below.
        Dim Mass_Arr(saveInfoLength) As Double
        ReDim Friction_Arr(saveInfoLength)
        Dim ConstTime_Arr() As Double
        Dim ExtForce_Arr(saveInfoLength) As Double
        Dim PeakForce As Double
        Dim PeakForce_Arr(saveInfoLength) As Double
        ReDim Ambient_Arr(saveInfoLength)
        Dim RmsForce As Double
        Dim graphicsH As Graphics
        Dim TotalTime As Double
        Dim TotalTime_Arr(saveInfoLength) As Double
        ReDim Acc_Arr(saveInfoLength)
        ReDim DecForce_Arr(saveInfoLength)
        Dim TravelTime_Arr() As Double
        Dim Velocity_Arr(saveInfoLength) As Double
        ReDim AccTime_Arr(saveInfoLength)
        ReDim ConstTime_Arr(saveInfoLength)
        ReDim Dwell_Arr(saveInfoLength)
        ReDim TravelTime_Arr(saveInfoLength)
        ReDim Distance_Arr(saveInfoLength)
        ReDim GravityForce_Arr(saveInfoLength)

        ' Nothing after this line sets the flag to True, so the integer result depends only on
        ' this initial value.
        RMS_cal_bit = False

        Dim s, i As Integer
        Dim CheckTime, CheckTime2, LargeAccTime, SmallAccTime As Double
        Dim CheckTime6 As Double
        Dim CheckDistance, CheckTime3 As Double
        Dim j, x As Integer

        ' Every profile must be saved before any calculation starts. The first unsaved one stops
        ' the method before any array is filled or any bitmap is touched.
        For s = 0 To saveInfoLength
            If Not saveStateArr(s) Then
                ' When the button reads "Chinese Version" the English text is shown; otherwise the
                ' Chinese text is shown. Every prompt in this method follows the same pattern.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "One or More Profiles have Not been Saved"
                Else
                    prompt.Text = "一个或多个运动轨迹处于未保存状态"
                End If
                notcommand3 = True
                ' The comparison False = 1 evaluates to False, which converts to 0, so this early
                ' exit returns the same value as the normal end.
                Return RMS_cal_bit = 1
            End If
        Next

        For i = 0 To saveInfoLength

            ' Loads profile i's inputs from param(i) into the locals: the motion fields, the load,
            ' friction, angle and external force, and the profile shape flags (Trapezoidal or
            ' Triangle).
            Get_TextBox_Data(Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime, LoadMass, FrictionForce, Ambient, ProfileOption, Trapezoidal, Triangle, Angle, AccelRatio, MotorType, Direction, ThirdRule, RatioEnabled, ExternalForce, param(i))
            ' checker tells which inputs were given. From what each branch reads, velocity counts
            ' 1, travel time 2 and distance 4. So 3 is velocity plus time, 5 is velocity plus
            ' distance, 6 is time plus distance, 7 is all three and 0 is none. A nonzero
            ' Acceleration is an extra input that lets a single value be enough.
            Check_TextBox(checker, param(i))

            ' Only velocity was given. A trapezoid cannot be fixed by one value, so it is
            ' rejected. A triangle can be solved if an acceleration was also entered.
            If checker = 1 Then
                If Trapezoidal Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance"
                    Else
                        prompt.Text = "请输入‘运动时间’或‘运动距离’"
                    End If
                    ' Every rejection path zeroes the motion values. With Velocity = 0 the force
                    ' step below then also zeroes the mass, friction, forces and total time, so
                    ' the profile draws as empty.
                    AccTime = 0
                    DecTime = 0
                    ConstTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                Else
                    ' Triangle from velocity and acceleration: the ramp up takes V/A and the ramp
                    ' down takes the same time. With V = 2 and A = 4 this gives TravelTime = 1,
                    ' AccTime = 0.5 and Distance = 0.5 * 2 * 1 = 1, the area of the triangle.
                    If Acceleration <> 0 Then
                        TravelTime = 2 * Velocity / Acceleration
                        AccTime = TravelTime / 2
                        DecTime = AccTime
                        ConstTime = 0
                        Distance = 0.5 * Velocity * TravelTime
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入‘运动时间’或‘运动距离’ 或’加速度‘"
                        End If
                        AccTime = 0
                        DecTime = 0
                        ConstTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If
                End If
            ElseIf checker = 2 Then

                ' Only travel time was given, which is not enough for a trapezoid.
                If Trapezoidal Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’"
                    End If
                    AccTime = 0
                    DecTime = 0
                    ConstTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                Else
                    If Acceleration <> 0 Then
                        ' Triangle from time and acceleration: the peak is reached at mid-time.
                        ' With T = 2 and A = 4 this gives V = 4, AccTime = 1 and Distance = 0.5 *
                        ' 4 * 2 = 4.
                        Velocity = Acceleration * TravelTime / 2
                        AccTime = TravelTime / 2
                        DecTime = AccTime
                        ConstTime = 0
                        Distance = 0.5 * Velocity * TravelTime
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                        End If
                        AccTime = 0
                        DecTime = 0
                        ConstTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If
                End If

            ElseIf checker = 4 Then
                If Trapezoidal Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time"
                    Else
                        prompt.Text = "请输入’运动速度‘或’运动时间‘"
                    End If
                    AccTime = 0
                    DecTime = 0
                    ConstTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                Else
                    If Acceleration <> 0 Then
                        ' For a triangle the distance is V * T / 2 with T = 2V / A, which gives D
                        ' = V² / A and so V = √(D * A). With D = 1 and A = 4 this gives V = 2 and
                        ' TravelTime = 1.
                        Velocity = Math.Sqrt(Distance * Acceleration)

                        TravelTime = 2 * Velocity / Acceleration
                        AccTime = TravelTime / 2
                        DecTime = AccTime
                        ConstTime = 0
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                        End If
                        AccTime = 0
                        DecTime = 0
                        ConstTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If
                End If
            ElseIf checker = 3 Then
                ' Velocity and time were given. Without an acceleration, a trapezoid is split into
                ' equal thirds: ramp up, constant speed, ramp down. With T = 3 and V = 2 this
                ' gives ConstTime = 1, AccTime = 1, A = 2 and Distance = 0.5 * 2 * (1 + 3) = 4,
                ' which is 1 + 2 + 1.
                If Acceleration = 0 Then
                    If Trapezoidal Then
                        ConstTime = TravelTime / 3
                    Else
                        ConstTime = 0
                    End If
                    AccTime = (TravelTime - ConstTime) / 2
                    DecTime = AccTime
                    Acceleration = Velocity / AccTime
                    Deceleration = -Velocity / DecTime
                    ' The trapezoid area V * (ConstTime + TravelTime) / 2 is used here and below.
                    ' With ConstTime = 0 it reduces to the triangle area.
                    Distance = 0.5 * Velocity * (ConstTime + TravelTime)
                Else
                    If Trapezoidal Then
                        ' With a given acceleration, each ramp takes V/A and what remains of the
                        ' travel time is constant speed. With V = 2, A = 1 and T = 3 the two ramps
                        ' need 4 s, so ConstTime = -1 and the profile is rejected.
                        AccTime = Velocity / Acceleration
                        DecTime = AccTime
                        ConstTime = TravelTime - (AccTime + DecTime)
                        If ConstTime < 0 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        Else
                            Deceleration = -Acceleration
                            Distance = 0.5 * Velocity * (ConstTime + TravelTime)
                        End If
                    Else
                        ConstTime = 0
                        Distance = 0.5 * Velocity * TravelTime
                        ' A triangle is fully fixed by velocity and time. The entered acceleration
                        ' must reproduce the travel time within 0.00005 s, or the whole profile is
                        ' rejected.
                        CheckTime = 2 * Velocity / Acceleration
                        If Math.Abs(TravelTime - CheckTime) > 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance" & vbCrLf & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离" & vbCrLf & "4. 加速度"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        Else
                            AccTime = (TravelTime - ConstTime) / 2
                            DecTime = AccTime
                            Acceleration = Velocity / AccTime
                            Deceleration = -Velocity / DecTime
                        End If
                    End If
                End If

            ElseIf checker = 5 Then
                ' Velocity and distance were given. Under the thirds rule D = (2/3) * V * T, so T
                ' = 1.5 * D / V. For a triangle T = 2 * D / V. With D = 4 and V = 2 this gives T =
                ' 3 for a trapezoid and T = 4 for a triangle.
                If Acceleration = 0 Then
                    If Trapezoidal Then
                        TravelTime = 1.5 * Distance / Velocity
                        ConstTime = TravelTime / 3
                    Else
                        TravelTime = 2 * Distance / Velocity
                        ConstTime = 0
                    End If
                    AccTime = (TravelTime - ConstTime) / 2
                    DecTime = AccTime
                    Acceleration = Velocity / AccTime
                    Deceleration = -Velocity / DecTime
                Else
                    If Trapezoidal Then
                        ' The constant-speed part covers D - V²/A at speed V, and the two ramps
                        ' add V/A in total. With D = 4, V = 2 and A = 2 this gives AccTime = 1,
                        ' TravelTime = 2 + 1 = 3 and ConstTime = 1.
                        AccTime = Velocity / Acceleration
                        DecTime = AccTime
                        TravelTime = Distance / Velocity + AccTime
                        ConstTime = TravelTime - 2 * AccTime
                        ' A negative ConstTime means the ramps alone would cover more than the
                        ' distance. Only the rejection is handled here; the success path sets no
                        ' Deceleration.
                        If ConstTime < 0 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        End If
                    Else
                        ConstTime = 0
                        TravelTime = 2 * Distance / Velocity
                        CheckTime2 = 2 * Velocity / Acceleration
                        If Math.Abs(TravelTime - CheckTime2) > 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance" & vbCrLf & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离" & vbCrLf & "4. 加速度"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        Else
                            AccTime = (TravelTime - ConstTime) / 2
                            DecTime = AccTime
                            Acceleration = Velocity / AccTime
                            Deceleration = -Velocity / DecTime
                        End If
                    End If
                End If
            ElseIf checker = 6 Then
                ' Time and distance were given. AccelRatio is read as TravelTime divided by
                ' AccTime. A ratio of 3 reproduces the default thirds, and a ratio of 4 gives
                ' AccTime = T/4 and ConstTime = T/2. The ratio is used only when it is enabled and
                ' TextBox8 holds text.
                If Acceleration = 0 Then
                    If Trapezoidal Then
                        If RatioEnabled And Not TextBox8.Text = "" Then
                            ConstTime = TravelTime * (1 - 2 / AccelRatio)
                        Else
                            ConstTime = TravelTime / 3
                        End If
                    Else
                        ConstTime = 0
                    End If
                    AccTime = (TravelTime - ConstTime) / 2
                    DecTime = AccTime
                    ' Velocity is solved from the trapezoid area. With D = 4, T = 3 and ConstTime
                    ' = 1 this gives V = 8 / 4 = 2.
                    Velocity = 2 * Distance / (ConstTime + TravelTime)
                    Acceleration = Velocity / AccTime
                    Deceleration = -Velocity / DecTime
                Else
                    If Trapezoidal Then
                        ' D = V * (T - V/A) rearranges to V² - A*T*V + A*D = 0, and the roots are
                        ' candidate velocities. With T = 3, A = 2 and D = 4 the roots are 4 and 2,
                        ' giving ramp times of 2 and 1.
                        QuadA = 1
                        QuadB = -TravelTime * Acceleration
                        QuadC = Distance * Acceleration
                        Quadratic_Solver(QuadA, QuadB, QuadC, LargeRoot, SmallRoot)
                        LargeAccTime = LargeRoot / Acceleration
                        SmallAccTime = SmallRoot / Acceleration
                        ' A root whose ramp time is within 0.00005 of zero is discarded. If both
                        ' are discarded, only a message is set and the timing values are left as
                        ' they were.
                        If Math.Abs(LargeAccTime) < 0.00005 And Math.Abs(SmallAccTime) < 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "Equation Can't be solved"
                            Else
                                prompt.Text = "等式无解"
                            End If
                        ElseIf Math.Abs(LargeAccTime) > 0.00005 And Math.Abs(SmallAccTime) < 0.00005 Then
                            Velocity = LargeRoot
                            AccTime = LargeAccTime
                        ElseIf Math.Abs(LargeAccTime) < 0.00005 And Math.Abs(SmallAccTime) > 0.00005 Then
                            Velocity = SmallRoot
                            AccTime = SmallAccTime
                        Else
                            ' The larger velocity is tried first. If it leaves negative constant
                            ' time, the smaller root is used. In the example above, V = 4 gives 3
                            ' - 4 = -1, so V = 2 with ConstTime = 1 is chosen.
                            ConstTime = TravelTime - 2 * LargeAccTime
                            Velocity = LargeRoot
                            AccTime = LargeAccTime
                            If ConstTime < 0 Then
                                ConstTime = TravelTime - 2 * SmallAccTime
                                Velocity = SmallRoot
                                AccTime = SmallAccTime
                            End If
                        End If
                    Else
                        ' A triangle is fixed by time and distance alone, so an entered
                        ' acceleration must agree with 2V / A = T within 0.00005.
                        Velocity = 2 * Distance / TravelTime
                        ConstTime = 0
                        CheckTime6 = 2 * Velocity / Acceleration
                        If Math.Abs(TravelTime - CheckTime6) > 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance" & vbCrLf & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离" & vbCrLf & "4. 加速度"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        Else
                            AccTime = (TravelTime - ConstTime) / 2
                            DecTime = AccTime
                            Acceleration = Velocity / AccTime
                            Deceleration = -Velocity / DecTime
                        End If
                    End If
                End If
            ElseIf checker = 0 Then
                ' No velocity, time or distance was entered, so the profile is rejected whatever
                ' its shape.
                If Trapezoidal Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter any two of the following three." & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Distance" & vbCrLf & "3. Travel Time"
                    Else
                        prompt.Text = "请输入下列三个条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动距离" & vbCrLf & "3. 运动时间"
                    End If
                    AccTime = 0
                    DecTime = 0
                    ConstTime = 0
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
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                    End If
                    AccTime = 0
                    DecTime = 0
                    ConstTime = 0
                    CalcDistance = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If
            ElseIf checker = 7 Then
                ' All three were given, so the code checks them against each other. For a
                ' trapezoid the constant time comes from the area formula. With D = 4, V = 2 and T
                ' = 3 this gives ConstTime = 4 - 3 = 1. A negative value means the distance is too
                ' short for that speed and time.
                If Acceleration = 0 Then
                    If Trapezoidal Then
                        ConstTime = 2 * Distance / Velocity - TravelTime
                    Else
                        ConstTime = 0
                    End If
                    If ConstTime >= 0 Then
                        AccTime = (TravelTime - ConstTime) / 2
                        DecTime = AccTime
                        CalcDistance = 0.5 * Velocity * (ConstTime + TravelTime)
                        Acceleration = Velocity / AccTime
                        ' The recomputed area must match the entered distance within 0.00005, and
                        ' the ramp time must not be negative.
                        If Math.Abs(Distance - CalcDistance) > 0.00005 Or AccTime < 0 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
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
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离"
                        End If
                        AccTime = 0
                        DecTime = 0
                        ConstTime = 0
                        CalcDistance = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If
                Else
                    If Trapezoidal Then
                        AccTime = Velocity / Acceleration
                        DecTime = AccTime
                        ' With acceleration as a fourth input, the time implied by distance,
                        ' velocity and ramps must match the entered time, and the ramps must fit
                        ' inside it.
                        CalcTime = Distance / Velocity + AccTime
                        ConstTime = TravelTime - 2 * AccTime
                        If Math.Abs(CalcTime - TravelTime) > 0.00005 Or ConstTime < 0 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        Else
                            Deceleration = -Acceleration
                            Distance = 0.5 * Velocity * (ConstTime + TravelTime)
                        End If

                    Else
                        ConstTime = 0
                        CheckDistance = 0.5 * Velocity * TravelTime
                        CheckTime3 = 2 * Velocity / Acceleration
                        ' A triangle with all four values must satisfy both the time relation and
                        ' the area relation within 0.00005.
                        If Math.Abs(TravelTime - CheckTime3) > 0.00005 Or Math.Abs(CheckDistance - Distance) > 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf & "Pleae Enter Either two of the following" & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Time" & vbCrLf & "3. Travel Distance" & vbCrLf & "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf & "请输入下列条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动时间" & vbCrLf & "3. 运动距离" & vbCrLf & "4. 加速度"
                            End If
                            AccTime = 0
                            DecTime = 0
                            ConstTime = 0
                            CalcDistance = 0
                            Acceleration = 0
                            Deceleration = 0
                            Distance = 0
                            Velocity = 0
                            TravelTime = 0
                            DwellTime = 0
                        Else
                            AccTime = (TravelTime - ConstTime) / 2
                            DecTime = AccTime
                            Acceleration = Velocity / AccTime
                            Deceleration = -Velocity / DecTime
                        End If
                    End If
                End If
            Else
                ' A checker value outside 0 to 7 only sets the message. All timing values are left
                ' as read or as carried over from the previous profile.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Error"
                Else
                    prompt.Text = "错误"
                End If
            End If

            ' Maps the shared combo box percentage to a multiplier, so that "30%" gives 1.3. Text
            ' not listed here falls back to 1.5. The value does not depend on the profile, yet it
            ' is recomputed on every pass of the loop.
            If SFactorAll_ComboBox.Text = "5%" Then
                Safety_Factor_var = 1.05
            ElseIf SFactorAll_ComboBox.Text = "10%" Then
                Safety_Factor_var = 1.1
            ElseIf SFactorAll_ComboBox.Text = "20%" Then
                Safety_Factor_var = 1.2
            ElseIf SFactorAll_ComboBox.Text = "20%" Then
                Safety_Factor_var = 1.2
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

            ' TotalTime is one profile's cycle: the motion plus the dwell that follows it.
            TotalTime = TravelTime + DwellTime
            ' Angle is in degrees and is converted to radians. With a 10 kg load at 30° this gives
            ' 10 * 9.81 * 0.5 = 49.05 N. At 0° it is zero.
            GravityForce = LoadMass * 9.81 * Math.Sin((Angle Mod 360) / 360 * 2 * Math.PI)
            If Velocity <> 0 And Trapezoidal Then
                ' Acceleration is stored as a positive magnitude, so braking is modelled by
                ' negating the inertial term. With m = 10, a = 2, friction 5 and no gravity or
                ' external force, AccForce = 25, DecForce = -15 and PeakForce = 25.
                AccForce = LoadMass * Acceleration + FrictionForce + GravityForce + ExternalForce
                DecForce = -LoadMass * Acceleration + FrictionForce + GravityForce + ExternalForce
                DecForce2 = DecForce
                PeakForce = Math.Max(Math.Abs(AccForce), Math.Abs(DecForce2))
                ConstForce = FrictionForce + GravityForce + ExternalForce
                ' During dwell only gravity is counted. Friction and the external force apply only
                ' while moving.
                DwellForce = GravityForce
                ' RMS is the square root of the sum of each segment's force squared times its
                ' duration, divided by the cycle time. The deceleration segment uses AccTime
                ' because the ramps are symmetric. SumForceSq keeps the same numerator summed over
                ' all profiles.
                RmsForce = Math.Sqrt((AccForce * AccForce * AccTime + ConstForce * ConstForce * ConstTime + DecForce2 * DecForce2 * AccTime + DwellForce * DwellForce * DwellTime) / TotalTime)
                SumForceSq += AccForce * AccForce * AccTime + ConstForce * ConstForce * ConstTime + DecForce2 * DecForce2 * AccTime + DwellForce * DwellForce * DwellTime
            ElseIf Velocity <> 0 And Not Trapezoidal Then
                AccForce = LoadMass * Acceleration + FrictionForce + GravityForce + ExternalForce
                DecForce = -LoadMass * Acceleration + FrictionForce + GravityForce + ExternalForce
                DecForce2 = DecForce
                DwellForce = GravityForce
                PeakForce = Math.Max(Math.Abs(AccForce), Math.Abs(DecForce2))
                ' The same formula without a constant-speed segment, since a triangle has none.
                RmsForce = Math.Sqrt((AccForce * AccForce * AccTime + DecForce2 * DecForce2 * AccTime + DwellForce * DwellForce * DwellTime) / TotalTime)
                SumForceSq += AccForce * AccForce * AccTime + DecForce2 * DecForce2 * AccTime + DwellForce * DwellForce * DwellTime
            Else
                ' A zero velocity marks a rejected or empty profile. Zeroing its mass, friction
                ' and total time keeps it from adding time or force to the combined plot.
                PeakForce = 0
                RmsForce = 0
                LoadMass = 0
                TotalTime = 0
                FrictionForce = 0
            End If

            ' Rounding to four decimals (three for the ambient temperature) happens only after the
            ' forces are computed, so forces come from unrounded values while the arrays hold
            ' rounded ones.
            ' DecTime is reset to the rounded AccTime so the two stay equal.
            TravelTime = Math.Round(TravelTime, 4)
            Distance = Math.Round(Distance, 4)
            Velocity = Math.Round(Velocity, 4)
            Acceleration = Math.Round(Acceleration, 4)
            AccTime = Math.Round(AccTime, 4)
            DecTime = AccTime
            ConstTime = Math.Round(ConstTime, 4)
            DwellTime = Math.Round(DwellTime, 4)
            LoadMass = Math.Round(LoadMass, 4)
            FrictionForce = Math.Round(FrictionForce, 4)
            PeakForce = Math.Round(PeakForce, 4)
            RmsForce = Math.Round(RmsForce, 4)
            TotalTime = Math.Round(TotalTime, 4)
            Ambient = Math.Round(Ambient, 3)
            ExternalForce = Math.Round(ExternalForce, 4)

            ' Slot i holds profile i. GravityForce and DecForce are stored unrounded, unlike the
            ' other values.
            Mass_Arr(i) = LoadMass
            Acc_Arr(i) = Acceleration
            Friction_Arr(i) = FrictionForce
            AccTime_Arr(i) = AccTime
            ConstTime_Arr(i) = ConstTime
            TravelTime_Arr(i) = TravelTime
            TotalTime_Arr(i) = TotalTime
            Velocity_Arr(i) = Velocity
            Dwell_Arr(i) = DwellTime
            PeakForce_Arr(i) = PeakForce
            Distance_Arr(i) = Distance
            GravityForce_Arr(i) = GravityForce
            Ambient_Arr(i) = Ambient
            DecForce_Arr(i) = DecForce
            ExtForce_Arr(i) = ExternalForce

        Next

        ' TotalTime is reused from here on as a running time offset. It starts at 0, so the first
        ' profile is drawn at the origin.
        TotalTime = 0
        ' AllTotalTime is the length of the whole combined sequence and is passed to every drawing
        ' call.
        For j = 0 To saveInfoLength
            AllTotalTime += TotalTime_Arr(j)
        Next

        ' Both bitmaps are filled white over the size of PictureBox1 before any profile is drawn.
        ' This clears the traces left by a previous run.
        graphicsH = Graphics.FromImage(allForcePlot)
        With graphicsH
            Using whiteRegion As New Region(New RectangleF(0, 0, PictureBox1.Width, PictureBox1.Height))
                .FillRegion(Brushes.White, whiteRegion)
            End Using
        End With
        graphicsH.Dispose()
        graphicsH = Graphics.FromImage(allVelocityPlot)
        With graphicsH
            Using whiteRegion As New Region(New RectangleF(0, 0, PictureBox1.Width, PictureBox1.Height))
                .FillRegion(Brushes.White, whiteRegion)
            End Using
        End With
        graphicsH.Dispose()

        For x = 0 To saveInfoLength
            ' Each call receives the offset TotalTime and the largest velocity across all
            ' profiles, and draws onto the shared bitmap.
            DrawPic(Velocity_Arr(x), AccTime_Arr(x), ConstTime_Arr(x), TravelTime_Arr(x), Dwell_Arr(x), AllTotalTime, TotalTime, Velocity_Arr.Max, allVelocityPlot, True)
            ' Every profile after the first is also given the previous profile's gravity force.
            ' The first profile receives its own gravity force in that argument.
            If x > 0 Then
                Draw_ForcePic(Mass_Arr(x), Acc_Arr(x), Friction_Arr(x), ExtForce_Arr(x), AccTime_Arr(x), ConstTime_Arr(x), TravelTime_Arr(x), AllTotalTime, PeakForce_Arr(x), DecForce_Arr(x), GravityForce_Arr(x), TotalTime, Dwell_Arr(x), PeakForce_Arr.Max, GravityForce_Arr(x - 1), allForcePlot, True)
            Else
                Draw_ForcePic(Mass_Arr(x), Acc_Arr(x), Friction_Arr(x), ExtForce_Arr(x), AccTime_Arr(x), ConstTime_Arr(x), TravelTime_Arr(x), AllTotalTime, PeakForce_Arr(x), DecForce_Arr(x), GravityForce_Arr(x), TotalTime, Dwell_Arr(x), PeakForce_Arr.Max, GravityForce_Arr(x), allForcePlot, True)
            End If
            ' The offset advances only after drawing, so the next profile starts where this one's
            ' dwell ends.
            TotalTime += TotalTime_Arr(x)
            SumDwell += Dwell_Arr(x)
            SumDistance += Distance_Arr(x)
            If Velocity > MaxVelocity Or Velocity = MaxVelocity And PeakForce_Arr(MaxVelocityIndex) Then
                MaxVelocity = Velocity
                MaxVelocityIndex = x
            End If
        Next

        ' Repaints the form so the updated bitmaps can be shown.
        Me.Refresh()
        notcommand3 = True
        Return CInt(RMS_cal_bit)
    End Function

End Class
