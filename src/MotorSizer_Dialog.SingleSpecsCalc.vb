' Computes a single-axis move profile and the force it needs for the sizing dialog, and hands
' every result back to the caller as text with three decimals. calcSingle reads the entered values
' through Get_TextBox_Data and asks Check_TextBox which of velocity, travel time and distance were
' given. It then solves the missing kinematic values for either a trapezoidal profile (accel,
' cruise, decel) or a triangular one (accel straight into decel). Incomplete or inconsistent input
' writes a message to the prompt label and zeroes the motion values. The solved profile feeds a
' peak and time-weighted RMS force calculation that adds inertia, friction, incline and opposing
' force for each segment.
Imports System.Math
Imports ZedGraph
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class MotorSizer_Dialog
#Region "Motion_Calcs_and_Graphs"
    ''' <summary>
    ''' Solves the move from whichever of velocity, travel time and distance were entered, plus an
    ''' optional acceleration, then derives peak and RMS force. Results leave only through the ByRef
    ''' strings. The return value is always 1, even when the input was rejected and the values were
    ''' zeroed, so the outcome shows only in prompt and the strings.
    ''' </summary>
    Private Function calcSingle(ByVal param As ArrayList, ByRef travelTime_str As String, ByRef Distance_str As String, ByRef Velocity_str As String, ByRef acceleration_str As String, ByRef AccTime_str As String, ByRef DecTime_str As String, ByRef MaxVeloTime_str As String, ByRef DwellTime_str As String, ByRef Mass_str As String, ByRef Friction_str As String, ByRef PeakForce_str As String, ByRef RMSForce_str As String, ByRef TotalTime_str As String, ByRef Ambient_str As String, ByRef Inclination_str As String, ByRef Opposing_str As String) As Integer
        ' Brings the first page of TabControl6 forward before results are produced.
        TabControl6.SelectedIndex = 0
        ' notcommand stays False while this function recomputes, and is set back to True just
        ' before the return.
        notcommand = False
        clrTBColor()

        'Variable Declaration and Initialization
        Dim Given_Condition As Integer = 0

        ' timeforward is the accel ramp time and timereverse the decel ramp time. The force and
        ' output code below reads only timeforward, for both ramps.
        Dim timeforward As Double
        Dim timereverse As Double
        Dim Cruise_Time As Double
        ' totalDistance holds the entered distance on the way in and the solved distance on the
        ' way out. Distance_str reports this value.
        Dim totalDistance As Double

        'Defined by user
        Dim Time_Travel_Total As Double
        ' Distance_Total is computed only in the Given_Condition 7 case, as the distance implied
        ' by velocity and time, so it can be compared against the entered totalDistance. Elsewhere
        ' it is only zeroed.
        Dim Distance_Total As Double
        Dim Velocity As Double
        Dim Acceleration As Double
        Dim Deceleration As Double
        Dim Ambient As Double
        Dim Mass As Double
        Dim Dwell_Time As Double
        Dim Friction As Double
        Dim Opposing As Double
        Dim MotorTypeIdx As Integer
        Dim Inclination As Double
        Dim Direction As Boolean
        Dim Custom As Boolean
        Dim Trapezoid As Boolean
        Dim Triangle As Boolean
        Dim Ptp As Boolean
        Dim AccelRatio As Double
        Dim MotorType As Double

        'Calculated internally by program
        Dim peakforce As Double
        Dim rmsforce As Double
        Dim Force_Decel As Double
        Dim Incline_Force As Double = 0
        Dim Force_Acc As Double
        Dim Force_Dec As Double
        Dim totaltime As Double
        Dim Force_Cruise As Double
        Dim Force_Dwell As Double
        Dim Given_Sections As Integer

        ' Fills every local above from param by reference. Acceleration stays 0 when none was
        ' entered, and each case below uses that zero to decide whether acceleration is solved for
        ' or only checked.
        Get_TextBox_Data(Velocity, Time_Travel_Total, totalDistance, Acceleration, Deceleration, Dwell_Time, Mass, Friction, Ambient, MotorTypeIdx, Trapezoid, Triangle, Inclination, AccelRatio, MotorType, Direction, Custom, Ptp, Opposing, param)

        ' Formatted before any validation, so it echoes the entered angle even when the motion is
        ' rejected.
        Inclination_str = Inclination.ToString("0.000")

        ' Given_Sections is 1 for a trapezoid with a cruise segment and 0 otherwise. The cases
        ' below treat 0 as a triangle with no cruise.
        If Trapezoid = True Then

            Given_Sections = 1
        Else
            Given_Sections = 0

        End If

        ' Judging by which values each case uses, Given_Condition reads as a sum where velocity
        ' counts 1, travel time 2 and distance 4. So 3, 5 and 6 are the pairs, 7 is all three and
        ' 0 is none.
        Check_TextBox(Given_Condition, param)

        ' Velocity alone (1). One value cannot fix a trapezoid, so that profile is rejected. A
        ' triangle with acceleration gives T = 2V/A: V = 2 and A = 4 give ramps of 0.5, T = 1 and
        ' distance 0.5·2·1 = 1.
        If Given_Condition = 1 Then
            If Given_Sections = 1 Then
                ' The English text shows when the button offers the Chinese version, and the
                ' Chinese text otherwise. Every prompt below follows this pattern.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Travel Time or Distance"
                Else
                    prompt.Text = "请输入’运动距离‘或’运动时间‘"
                End If
                ' Each rejection zeroes the whole motion state, so the force section sees Velocity
                ' = 0 and also reports zero forces.
                timeforward = 0
                timereverse = 0
                Cruise_Time = 0
                Distance_Total = 0
                Acceleration = 0
                Deceleration = 0
                totalDistance = 0
                Velocity = 0
                Time_Travel_Total = 0
                Dwell_Time = 0
            Else
                If (Acceleration <> 0) Then
                    Time_Travel_Total = ((2 * Velocity) / Acceleration)
                    timeforward = ((Time_Travel_Total) / (2))
                    timereverse = timeforward
                    Cruise_Time = 0

                    totalDistance = (0.5) * Velocity * Time_Travel_Total
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                    Else
                        prompt.Text = "请输入’运动距离‘或’运动时间‘或’加速度‘"
                    End If
                    timeforward = 0
                    timereverse = 0
                    Cruise_Time = 0
                    Distance_Total = 0
                    Acceleration = 0
                    Deceleration = 0
                    totalDistance = 0
                    Velocity = 0
                    Time_Travel_Total = 0
                    Dwell_Time = 0
                End If

            End If
        ElseIf Given_Condition = 2 Then
            ' Travel time alone (2). A trapezoid is rejected. For a triangle V = A·T/2, so A = 4
            ' and T = 1 give V = 2, ramps of 0.5 and distance 1.
            If Given_Sections = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动距离‘"
                End If
                timeforward = 0
                timereverse = 0
                Cruise_Time = 0
                Distance_Total = 0
                Acceleration = 0
                Deceleration = 0
                totalDistance = 0
                Velocity = 0
                Time_Travel_Total = 0
                Dwell_Time = 0
            Else
                If (Acceleration <> 0) Then
                    Velocity = ((Acceleration * Time_Travel_Total) / (2))
                    timeforward = ((Time_Travel_Total) / (2))
                    timereverse = timeforward
                    Cruise_Time = 0

                    totalDistance = (0.5) * Velocity * Time_Travel_Total
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                    Else
                        prompt.Text = "请输入’运动距离‘或’加速度‘或’运动速度‘"
                    End If
                    timeforward = 0
                    timereverse = 0
                    Cruise_Time = 0
                    Distance_Total = 0
                    Acceleration = 0
                    Deceleration = 0
                    totalDistance = 0
                    Velocity = 0
                    Time_Travel_Total = 0
                    Dwell_Time = 0
                End If

            End If
        ElseIf Given_Condition = 4 Then
            ' Distance alone (4). For a triangle each half covers D/2 = V²/(2A), so V = √(D·A): D
            ' = 1 and A = 4 give V = 2 and T = 1. totalDistance keeps the entered value.
            If Given_Sections = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动时间‘"
                End If
                timeforward = 0
                timereverse = 0
                Cruise_Time = 0
                Distance_Total = 0
                Acceleration = 0
                Deceleration = 0
                totalDistance = 0
                Velocity = 0
                Time_Travel_Total = 0
                Dwell_Time = 0
            Else
                If (Acceleration <> 0) Then
                    Velocity = Sqrt(totalDistance * Acceleration)
                    Time_Travel_Total = ((2 * Velocity) / Acceleration)
                    timeforward = ((Time_Travel_Total) / (2))
                    timereverse = timeforward
                    Cruise_Time = 0

                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                    Else
                        prompt.Text = "请输入’运动时间‘或’加速度‘或’运动速度‘"

                    End If
                    timeforward = 0
                    timereverse = 0
                    Cruise_Time = 0
                    Distance_Total = 0
                    Acceleration = 0
                    Deceleration = 0
                    totalDistance = 0
                    Velocity = 0
                    Time_Travel_Total = 0
                    Dwell_Time = 0
                End If


            End If


        ElseIf Given_Condition = 3 Then

            ' Velocity and travel time given (3). Without acceleration, the cruise time is chosen
            ' first, and ramp time, acceleration and distance all follow from it.
            If (Acceleration = 0) Then

                If Given_Sections = 1 Then

                    Dim Ratio As Double
                    ' When MotionType is 2 and TextBox8 parses to a nonzero ratio R, cruise is
                    ' T·(1 − 2/R), which makes each ramp T/R. For example, T = 3 and R = 4 give
                    ' cruise 1.5 and ramps 0.75. Otherwise the move is split into equal thirds.
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        Cruise_Time = Time_Travel_Total * (1 - 2 / Ratio)
                    Else
                        Cruise_Time = Time_Travel_Total / 3
                    End If
                ElseIf Given_Sections = 0 Then
                    Cruise_Time = 0
                End If
                'the length of accel time and decel time are the same
                timeforward = (Time_Travel_Total - Cruise_Time) / 2
                timereverse = timeforward
                'the velocity differences of accel and decel are the same
                Acceleration = Velocity / timeforward
                ' Deceleration is stored as a negative value. With T = 3 and cruise 1 each ramp is
                ' 1, so V = 2 gives acceleration 2. The distance line then gives 0.5·2·(1 + 3) =
                ' 4, which is the two ramp areas plus the cruise area.
                Deceleration = -1 * (Velocity / timereverse)
                'need to add in the cruise velocity b/c it is added throughout the whole time
                totalDistance = (0.5) * Velocity * (Cruise_Time + Time_Travel_Total)

            Else

                ' With acceleration entered, each ramp lasts V/A and cruise fills the rest: V = 2,
                ' A = 4 and T = 3 give ramps of 0.5, cruise 2 and distance 5. If T is too short
                ' for both ramps (T = 0.8 here), cruise goes negative and the input is rejected.
                If Given_Sections = 1 Then

                    timeforward = Velocity / Acceleration
                    timereverse = timeforward
                    Cruise_Time = Time_Travel_Total - (timeforward + timereverse)

                    If (Cruise_Time < 0) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."

                        Else
                            prompt.Text = "您所输入的’加速度‘达不到您所输入的’速度‘"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0


                    Else
                        Deceleration = -Acceleration
                        totalDistance = (0.5) * Velocity * (Cruise_Time + Time_Travel_Total)

                    End If

                Else
                    ' A triangle with V, T and A all given is overdetermined. A is accepted only
                    ' when T matches 2V/A within 0.00005 s, and acceleration is then recomputed
                    ' from V and T.
                    Dim netaccel1 As Double
                    Cruise_Time = 0
                    totalDistance = (0.5) * Velocity * (Time_Travel_Total)

                    netaccel1 = (2 * Velocity / Acceleration)
                    If (Abs(Time_Travel_Total - netaccel1) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then

                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance" & ControlChars.NewLine & "4. Acceleration"

                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离" & ControlChars.NewLine & "4. 加速度"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    Else
                        timeforward = (Time_Travel_Total - Cruise_Time) / 2
                        timereverse = timeforward
                        Acceleration = Velocity / timeforward
                        Deceleration = -1 * (Velocity / timereverse)
                    End If

                End If
            End If


        ElseIf Given_Condition = 5 Then
            ' Velocity and distance given (5). Without acceleration a trapezoid uses equal thirds,
            ' so distance = V·2T/3 and T = 1.5·D/V: D = 4 and V = 2 give T = 3, cruise 1, ramps 1
            ' and acceleration 2. A triangle covers V·T/2, so T = 2D/V.
            If (Acceleration = 0) Then
                If Given_Sections = 1 Then
                    Time_Travel_Total = (1.5) * totalDistance / Velocity
                    Cruise_Time = Time_Travel_Total / 3

                Else
                    Time_Travel_Total = (2) * totalDistance / Velocity
                    Cruise_Time = 0


                End If

                timeforward = (Time_Travel_Total - Cruise_Time) / 2
                timereverse = timeforward

                'the velocity differences of accel and decel are the same
                Acceleration = Velocity / timeforward
                Deceleration = -1 * (Velocity / timereverse)

            Else
                ' With acceleration, each ramp lasts V/A, and the two ramps together cover V·V/A,
                ' the same as cruising for V/A. So T = D/V + V/A: D = 5, V = 2 and A = 4 give
                ' ramps of 0.5, T = 3 and cruise 2. A negative cruise means the distance is too
                ' short to reach V.
                If Given_Sections = 1 Then
                    timeforward = ((Velocity) / (Acceleration))
                    timereverse = timeforward
                    Time_Travel_Total = (totalDistance / Velocity) + timeforward
                    Cruise_Time = (Time_Travel_Total) - 2 * (timeforward)


                    If (Cruise_Time < 0) Then

                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."

                        Else
                            prompt.Text = "您所输入的’加速度‘达不到您所输入的’速度‘"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    End If
                Else
                    ' Triangle: T = 2D/V comes from distance and velocity alone. The entered
                    ' acceleration must then agree with 2V/A within 0.00005 s.
                    Dim netaccel1 As Double
                    Cruise_Time = 0
                    Time_Travel_Total = (2) * (totalDistance) / Velocity

                    netaccel1 = (2 * Velocity) / Acceleration


                    If (Abs(Time_Travel_Total - netaccel1) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then

                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance" & ControlChars.NewLine & "4. Acceleration"

                        Else

                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离" & ControlChars.NewLine & "4. 加速度"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    Else
                        timeforward = (Time_Travel_Total - Cruise_Time) / 2
                        timereverse = timeforward
                        Acceleration = Velocity / timeforward
                        Deceleration = -1 * (Velocity / timereverse)

                    End If
                End If
            End If
        ElseIf Given_Condition = 6 Then
            'time & total distance known, find acel
            If (Acceleration = 0) Then

                ' Travel time and distance given (6), without acceleration. The cruise share is
                ' picked the same way as in case 3: the TextBox8 ratio when it applies, otherwise
                ' thirds.
                If Given_Sections = 1 Then
                    Dim Ratio As Double
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        Cruise_Time = Time_Travel_Total * (1 - 2 / Ratio)
                    Else
                        Cruise_Time = Time_Travel_Total / 3
                    End If
                Else
                    Cruise_Time = 0
                End If

                timeforward = (Time_Travel_Total - Cruise_Time) / 2
                timereverse = timeforward

                ' Inverts the trapezoid distance formula D = V·(cruise + T)/2. T = 3 and D = 5
                ' with thirds give cruise 1, V = 2.5 and acceleration 2.5. With cruise 0 this
                ' reduces to the triangle's V = 2D/T.
                Velocity = (2 * totalDistance) / (Cruise_Time + Time_Travel_Total)
                Acceleration = Velocity / timeforward
                Deceleration = -1 * (Velocity / timereverse)

            Else

                ' Trapezoid with acceleration: D = V·(T − V/A) rearranges to V² − A·T·V + A·D = 0,
                ' set up here with a = 1. Each root is a candidate peak velocity and root/A is its
                ' ramp time. For T = 3, A = 4 and D = 5 the roots are 2 and 10, with ramps of 0.5
                ' and 2.5.
                If Given_Sections = 1 Then
                    Dim quad_a As Double
                    Dim quad_b As Double
                    Dim quad_c As Double
                    Dim root1 As Double
                    Dim root2 As Double
                    Dim possible_time As Double
                    Dim possible_time1 As Double

                    quad_a = 1
                    quad_b = (-(Time_Travel_Total) * (Acceleration))
                    quad_c = ((totalDistance) * (Acceleration))
                    Quadratic_Solver(quad_a, quad_b, quad_c, root1, root2)
                    possible_time = ((root1) / (Acceleration))
                    possible_time1 = ((root2) / (Acceleration))

                    ' A root whose ramp time is within 0.00005 of zero is discarded. When both
                    ' survive, root1 is tried first, and root2 is used if root1 leaves a negative
                    ' cruise. In the example, V = 10 needs 5 s of ramps within 3 s, so V = 2 with
                    ' cruise 2 is kept.
                    If (Abs(possible_time) < 0.00005) And (Abs(possible_time1) < 0.00005) Then

                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Equation Can't be solved"

                        Else
                            prompt.Text = "等式无解"
                        End If
                    ElseIf (Abs(possible_time) > 0.00005) And (Abs(possible_time1) < 0.00005) Then
                        Velocity = root1
                        timeforward = possible_time
                    ElseIf (Abs(possible_time) < 0.00005) And (Abs(possible_time1) > 0.00005) Then
                        Velocity = root2
                        timeforward = possible_time1
                    Else
                        ' Cruise is whatever remains of T after both ramps of the chosen root.
                        Cruise_Time = (Time_Travel_Total) - 2 * (possible_time)
                        Velocity = root1
                        timeforward = possible_time
                        If (Cruise_Time < 0) Then
                            Cruise_Time = (Time_Travel_Total) - 2 * (possible_time1)
                            Velocity = root2
                            timeforward = possible_time1

                        End If
                    End If


                Else
                    ' For a triangle with no cruise, D = V·T/2, so V = 2D/T. The entered
                    ' acceleration is then only checked, and each ramp takes T/2.
                    Velocity = (2 * totalDistance) / Time_Travel_Total

                    ' The entered acceleration must give the same total as the two ramps, 2V/A,
                    ' within 0.00005 s. D = 1 and T = 1 give V = 2, so only A = 4 passes.
                    Dim Time_possible As Double
                    Time_possible = (2) * (Velocity) / (Acceleration)

                    If (Abs(Time_Travel_Total - Time_possible) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then

                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance" & ControlChars.NewLine & "4. Acceleration"

                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离" & ControlChars.NewLine & "4. 加速度"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    Else
                        timeforward = Time_Travel_Total / 2
                        timereverse = timeforward
                    End If

                End If

            End If
        ElseIf Given_Condition = 0 Then
            ' No usable combination (0): the prompt lists what to enter, and the motion state is
            ' zeroed for both profile types.
            If Given_Sections = 1 Then

                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter any two of the following three." & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Distance" & ControlChars.NewLine & "3. Travel Time"

                Else
                    prompt.Text = "请输入下列三个条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动距离" & ControlChars.NewLine & "3. 运动时间"

                End If
                timeforward = 0
                timereverse = 0
                Cruise_Time = 0
                Distance_Total = 0
                Acceleration = 0
                Deceleration = 0
                totalDistance = 0
                Velocity = 0
                Time_Travel_Total = 0
                Dwell_Time = 0
            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"

                Else
                    prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                End If
                timeforward = 0
                timereverse = 0
                Cruise_Time = 0
                Distance_Total = 0
                Acceleration = 0
                Deceleration = 0
                totalDistance = 0
                Velocity = 0
                Time_Travel_Total = 0
                Dwell_Time = 0
            End If


        ElseIf Given_Condition = 7 Then
            'Velocity and traveltime is known, find totaldistance
            If (Acceleration = 0) Then

                ' All three of V, T and D given (7), without acceleration. A trapezoid's cruise
                ' comes from D = V·(cruise + T)/2, so cruise = 2D/V − T: D = 5, V = 2 and T = 3
                ' give cruise 2, ramps of 0.5 and acceleration 4. A triangle forces cruise 0.
                If Given_Sections = 1 Then
                    Cruise_Time = ((2) * totalDistance / (Velocity)) - (Time_Travel_Total)
                Else
                    Cruise_Time = 0
                End If

                ' A negative cruise means V is too low to cover D in T. For a trapezoid, the
                ' recomputed Distance_Total equals D by construction, so the distance test only
                ' rejects triangles whose D differs from V·T/2. The timeforward < 0 test catches a
                ' cruise longer than T.
                If (Cruise_Time >= 0) Then
                    timeforward = (Time_Travel_Total - Cruise_Time) / 2
                    timereverse = timeforward
                    Distance_Total = (0.5) * Velocity * (Cruise_Time + Time_Travel_Total)
                    Acceleration = (Velocity / ((timeforward)))

                    If (Abs(totalDistance - Distance_Total) > 0.00005) Or timeforward < 0 Then

                        If LanguageToolStripBtn.Text = "Chinese Version" Then

                            prompt.Text = " The entered distance is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance"

                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    End If

                Else

                    If LanguageToolStripBtn.Text = "Chinese Version" Then

                        prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance"

                    Else
                        prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离"

                    End If
                    timeforward = 0
                    timereverse = 0
                    Cruise_Time = 0
                    Distance_Total = 0
                    Acceleration = 0
                    Deceleration = 0
                    totalDistance = 0
                    Velocity = 0
                    Time_Travel_Total = 0
                    Dwell_Time = 0

                End If


            Else
                ' With acceleration, each ramp lasts V/A. The entered T must equal D/V + V/A (as
                ' in case 5) within 0.00005 s, with a cruise that is not negative. For example, D
                ' = 5, V = 2 and A = 4 require T = 3.
                If Given_Sections = 1 Then
                    Dim totaltime_possible As Double

                    timeforward = ((Velocity) / (Acceleration))
                    timereverse = timeforward
                    totaltime_possible = (totalDistance / Velocity) + timeforward
                    Cruise_Time = (Time_Travel_Total) - 2 * (timeforward)
                    If Abs(totaltime_possible - (Time_Travel_Total)) > 0.00005 Or (Cruise_Time < 0) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then

                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance"

                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    Else
                        Deceleration = -Acceleration
                        totalDistance = (0.5) * Velocity * (Cruise_Time + Time_Travel_Total)

                    End If
                Else
                    ' Triangle with all four values: both T = 2V/A and D = V·T/2 must hold within
                    ' 0.00005, or the input is rejected with the acceleration message.
                    Cruise_Time = 0
                    Dim dist_possible As Double
                    Dim netaccel1 As Double
                    dist_possible = (0.5) * Velocity * (Time_Travel_Total)
                    netaccel1 = (2 * Velocity / (Acceleration))
                    If (Abs((Time_Travel_Total) - netaccel1) > 0.00005) Or (Abs(dist_possible - totalDistance) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then

                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & ControlChars.NewLine & "Pleae Enter Either two of the following" & ControlChars.NewLine & "1. Velocity" & ControlChars.NewLine & "2. Travel Time" & ControlChars.NewLine & "3. Travel Distance" & ControlChars.NewLine & "4. Acceleration"

                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & ControlChars.NewLine & "请输入下列条件中的任意两项" & ControlChars.NewLine & "1. 速度" & ControlChars.NewLine & "2. 运动时间" & ControlChars.NewLine & "3. 运动距离" & ControlChars.NewLine & "4. 加速度"

                        End If
                        timeforward = 0
                        timereverse = 0
                        Cruise_Time = 0
                        Distance_Total = 0
                        Acceleration = 0
                        Deceleration = 0
                        totalDistance = 0
                        Velocity = 0
                        Time_Travel_Total = 0
                        Dwell_Time = 0
                    Else
                        timeforward = (Time_Travel_Total - Cruise_Time) / 2
                        timereverse = timeforward
                        Acceleration = Velocity / timeforward
                        Deceleration = -1 * (Velocity / timereverse)

                    End If
                End If

            End If

        Else
            ' Any Given_Condition outside 0 to 7 only shows a message box. The motion values keep
            ' what Get_TextBox_Data returned and still reach the force section.
            If LanguageToolStripBtn.Text = "Chinese Version" Then
                MsgBox("Error")

            Else
                MsgBox("错误")
            End If
        End If

        '''''''''calc peak'''''''''


        If SFactor_ComboBox.Text = "10%" Then
            ' The safety-factor text maps a percentage p to 1 + p/100. Text not ending in % falls
            ' back to 1.5. Safety_Factor_var is only set here, and nothing later in this function
            ' reads it.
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
            Safety_Factor_var = 2
        ElseIf SFactor_ComboBox.Text.EndsWith("%") Then
            ' Val reads only the leading number, so "25%" gives 1.25 and "12.5%" gives 1.125.
            Safety_Factor_var = 1 + Val(SFactor_ComboBox.Text) / 100
        Else
            Safety_Factor_var = 1.5
        End If

        ' Cycle time is the move plus the dwell, and it is the time base over which the RMS force
        ' is averaged.
        totaltime = Time_Travel_Total + Dwell_Time

        ' Gravity component along the slope, with Inclination in degrees. Mod 360 wraps the angle
        ' and 2π/360 converts it to radians, so 30° or 390° gives Mass·9.81·0.5. VB's Mod keeps
        ' the sign and Sin is odd, so −30° gives the negated force.
        Incline_Force = Mass * 9.81 * (Sin((Inclination Mod 360) / 360 * 2 * PI))

        ' Forces are computed only for a nonzero velocity. Every rejection above leaves Velocity
        ' at 0, which routes to the zeroing branch at the end.
        If (Velocity <> 0) And (Given_Sections = 1) Then
            ' Force_Acc is the accel force, where the inertial term adds to the load. Force_Dec is
            ' the decel force, where it subtracts. Peak is the larger magnitude of the two.
            Force_Acc = (Mass * Acceleration + Friction + Incline_Force + Opposing)
            Force_Dec = (-Mass * Acceleration + Friction + Incline_Force + Opposing)

            Force_Decel = Force_Dec
            ' Peak is the larger magnitude of the two, so either ramp can set it. With Mass 10,
            ' Acceleration 2, Friction 0 and an incline force of 30, accel gives 50 and decel 10,
            ' so the peak is 50.
            peakforce = (Max(Abs(Force_Acc), Abs(Force_Decel)))

            ' Cruise carries no inertial term, only the steady loads.
            Force_Cruise = Friction + Incline_Force + Opposing
            Force_Dwell = Incline_Force + Opposing
            ' RMS is a time-weighted root mean square over the whole cycle. The terms are Force_Acc
            ' for the accel ramp, friction plus incline plus opposing force for cruise, Force_Dec for
            ' the decel ramp, and incline plus opposing force (no Friction) for dwell. For example,
            ' Mass 10, Acceleration 2, Friction 5, Inclination 0, ramps 0.5, cruise 1 and dwell 0
            ' give Force_Acc=25, Force_Dec=−15, peak 25 and RMS sqrt((312.5+25+112.5)/2)=15.
            rmsforce = (Sqrt((((Force_Acc * Force_Acc) * (timeforward)) + (Force_Cruise * Force_Cruise * (Cruise_Time)) + ((Force_Decel * Force_Decel) * ((timeforward))) + ((Force_Dwell * Force_Dwell) * (Dwell_Time))) / (totaltime)))
        ElseIf (Velocity <> 0) And (Given_Sections = 0) Then
            ' Triangle: the same ramp and dwell terms, with no cruise term. Mass 10, Acceleration
            ' 2, Friction 5, Inclination 0, ramps of 0.5 and dwell 1 give Force_Acc 25, Force_Dec
            ' −15, peak 25 and RMS sqrt((312.5 + 112.5 + 0)/2) ≈ 14.58.
            Force_Acc = Mass * Acceleration + Friction + Incline_Force + Opposing
            Force_Dec = -Mass * Acceleration + Friction + Incline_Force + Opposing
            Force_Decel = Force_Dec
            Force_Dwell = Incline_Force + Opposing
            peakforce = (Max(Abs(Force_Acc), Abs(Force_Decel)))
            rmsforce = (Sqrt((((Force_Acc * Force_Acc) * (timeforward)) + ((Force_Decel * Force_Decel) * ((timeforward))) + ((Force_Dwell * Force_Dwell) * (Dwell_Time))) / (totaltime)))

        Else
            ' No solved move. Mass, Friction and totaltime are zeroed along with the forces, so
            ' their strings below read 0.000. Opposing and Ambient keep their entered values.
            peakforce = 0

            rmsforce = 0
            Mass = 0
            totaltime = 0
            Friction = 0


        End If

        ' Every result goes out with three decimals. DecTime_str is taken from timeforward, like
        ' AccTime_str, which matches the force code using one ramp time for both ramps.
        travelTime_str = Time_Travel_Total.ToString("0.000")
        Distance_str = totalDistance.ToString("0.000")
        Velocity_str = Velocity.ToString("0.000")
        acceleration_str = Acceleration.ToString("0.000")
        AccTime_str = timeforward.ToString("0.000")
        DecTime_str = timeforward.ToString("0.000")
        MaxVeloTime_str = Cruise_Time.ToString("0.000")
        DwellTime_str = Dwell_Time.ToString("0.000")
        Mass_str = Mass.ToString("0.000")
        Friction_str = Friction.ToString("0.000")
        Opposing_str = Opposing.ToString("0.000")
        PeakForce_str = peakforce.ToString("0.000")
        RMSForce_str = rmsforce.ToString("0.000")
        TotalTime_str = totaltime.ToString("0.000")
        Ambient_str = Ambient.ToString("0.000")

        notcommand = True

        Return (1)
    End Function

#End Region

End Class
