' Computes a combined motion and force profile for every saved motion step of the dialog, then
' draws it and shows the totals. calcAll refuses to run unless every step's save state is set. It
' then reads each step's inputs from param, picks a solving rule from the motion type that
' Check_TextBox reports, and fills in the missing quantities of a triangular or trapezoidal
' velocity profile before deriving peak and RMS forces. Per-step results are rounded and kept in
' local arrays indexed by step, which a second pass sums and hands to the drawing methods in step
' order with a running start time. The overall peak, RMS, time, distance and velocity figures go
' to the output text boxes, and a motor recommendation is requested only when the RMS force is
' nonzero.
Imports System.Math

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both exits return a Boolean converted to Integer, and the results themselves are written to
    ''' the form's controls. param needs an entry for every step index from 0 to saveInfoLength,
    ''' because each step's inputs are read from param(i).
    ''' </summary>
    Private Function calcAll(ByRef param() As ArrayList) As Integer
        '-------------------------------------------------------------------------------------------------------------------------'
        '   This function calculates the theoretical values based on user input. It reads the input of each motion step        '
        '   through the array "param" and displays the combined results of all steps.                                          '
        '-------------------------------------------------------------------------------------------------------------------------'

        Dim acc_var As Double                   'um/sec^2
        Dim Acc_Time_var As Double              'sec
        Dim FAmbient_var As Double
        Dim Acc_Default_Flag As Boolean
        Dim dec_var As Double                   'um/sec^2
        Dim direction_flag As Boolean
        Dim distance_var As Double              'um
        Dim Dwell_Time_var As Double            'sec
        Dim FDec_var As Double
        Dim FFriction_var As Double
        Dim Mass_var As Double
        Dim MaxVel_var As Double
        Dim lineNum_var As Integer              'line number of the step with the highest velocity
        Dim ConstVel_Time_var As Double         'sec
        Dim motorType_var As Double
        Dim motorTypeIdx As Integer
        Dim Grav_Angle_var As Double
        Dim FExtra_var As Double
        Dim AccRatio_Flag As Boolean
        Dim accRatio_var As Double
        Dim TravelDist_sum As Double
        Dim DwellTime_sum As Double
        ' Running sum over all steps of squared force times phase duration. After the loop it is
        ' divided by the summed cycle time to give the overall RMS force.
        Dim ContForce_temp_sum As Double
        Dim TotalTime_sum As Double
        Dim Trapezoid_Flag As Boolean
        Dim time_var As Double                  'sec
        Dim Triangle_Flag As Boolean
        ' Receive the two roots from Quadratic_Solver. In the motion type 6 branch these roots are
        ' candidate peak velocities, not times.
        Dim t1 As Double, t2 As Double
        Dim velocity_var As Double              'um/sec

        ' Cleared while the steps are processed and set True again at each exit of the function.
        notcommand3 = False                                                               'Initializing variables
        Dim coefA As Double
        ' Per-step arrays have saveInfoLength+1 slots, matching the 0 To saveInfoLength loops, so
        ' index i is the step number.
        Dim Acc_Arr(saveInfoLength) As Double
        Dim FAcc_var As Double
        Dim AccTime_Arr(saveInfoLength) As Double
        Dim Ambient_Arr(saveInfoLength) As Double
        Dim coefB As Double
        Dim bgColor As System.Drawing.Color
        Dim coefC As Double
        Dim TravelDist_temp As Double
        Dim time_temp As Double
        ' Overwritten for each step by Check_TextBox. The branches below read it as a code for
        ' which inputs were entered.
        Dim MotionType As Integer = 0
        Dim FConst_var As Double
        Dim FDec_temp As Double
        Dim Dec_Time_var As Double              'sec
        Dim Distance_Arr(saveInfoLength) As Double
        Dim FDwell_var As Double
        Dim DwellTime_Arr(saveInfoLength) As Double
        ' Never changed, and it is what both exits return.
        Dim Control_Flag As Boolean = False
        Dim FDec_Arr(saveInfoLength) As Double
        Dim FFriction_Arr(saveInfoLength) As Double
        Dim g1 As System.Drawing.Graphics
        Dim g2 As System.Drawing.Graphics
        Dim FGrav_var As Double
        Dim FGrav_Arr(saveInfoLength) As Double
        Dim Mass_Arr(saveInfoLength) As Double
        Dim ConstTime_Arr(saveInfoLength) As Double
        Dim FExtra_Arr(saveInfoLength) As Double
        Dim PeakForce_var As Double
        Dim PeakForce_Arr(saveInfoLength) As Double
        Dim ContForce_var As Double
        Dim Cycle_Time_var As Double
        Dim CycleTime_Arr(saveInfoLength) As Double
        Dim TravelTime_Arr(saveInfoLength) As Double
        Dim Velocity_Arr(saveInfoLength) As Double
        Dim time_temp3 As Double
        Dim time_temp5 As Double
        ' Ramp times v/a belonging to each quadratic root.
        Dim root_time1 As Double, root_time2 As Double
        Dim time_temp6 As Double
        Dim dist_temp7 As Double, time_temp7 As Double

        ' If any step has not been saved, nothing is computed, drawn or displayed: the flag is
        ' restored and the function returns before touching any output.
        For i As Integer = 0 To saveInfoLength
            If Not saveStateArr(i) Then
                notcommand3 = True
                Return Control_Flag = 1
            End If
        Next i

        '--------------------------------------------------GET INPUT DATA-------------------------------------------------------------'
        For i As Integer = 0 To saveInfoLength
            ' The locals passed here are the ones the branches below read as this step's inputs.
            ' The same locals are reused for every step.
            Get_TextBox_Data(velocity_var, time_var, distance_var, acc_var, dec_var, Dwell_Time_var, Mass_var, FFriction_var, FAmbient_var, motorTypeIdx, _
                             Trapezoid_Flag, Triangle_Flag, Grav_Angle_var, accRatio_var, motorType_var, direction_flag, Acc_Default_Flag, AccRatio_Flag, FExtra_var, param(i))

            '------------------------------------CHECK IF THE CORRECT INPUT DATA IS ENTERED ON THE CORRECT MOTION TYPE-----------------------------------------------'
            Check_TextBox(MotionType, param(i))

            ' Judged by what each branch treats as given, the codes mean: 1 velocity only, 2 time
            ' only, 4 distance only, 3 velocity and time, 5 velocity and distance, 6 time and
            ' distance, 7 all three, and 0 none of them. A nonzero acc_var is used as an extra
            ' input where a branch tests it.
            If MotionType = 1 Then
                ' A single quantity plus an acceleration can fix a triangular profile but not a
                ' trapezoid, so the trapezoid case is rejected.
                If Trapezoid_Flag Then
                    ' English text is shown while the language button reads "Chinese Version", and
                    ' the Chinese text otherwise; every prompt below follows the same rule.
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Travel Time or Distance"
                    Else
                        prompt.Text = "请输入‘运动时间’或‘运动距离’"
                    End If
                    ' Zeroing every kinematic value marks the step as unusable. With velocity 0
                    ' the step takes the zero-force branch further down, so it adds no time,
                    ' distance, peak or RMS contribution to the totals.
                    Acc_Time_var = 0
                    Dec_Time_var = 0
                    ConstVel_Time_var = 0
                    TravelDist_temp = 0
                    acc_var = 0
                    dec_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    Dwell_Time_var = 0
                Else
                    If (acc_var <> 0) Then
                        ' Triangle from velocity and acceleration: half the time accelerating to
                        ' v, half decelerating. Example: v=100, a=50 gives time 4, ramps of 2
                        ' each, distance 0.5*100*4 = 200.
                        time_var = 2 * velocity_var / acc_var
                        Acc_Time_var = time_var / 2
                        Dec_Time_var = Acc_Time_var
                        ConstVel_Time_var = 0
                        distance_var = 0.5 * velocity_var * time_var
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入‘运动时间’或‘运动距离’ 或’加速度‘"
                        End If
                        Acc_Time_var = 0
                        Dec_Time_var = 0
                        ConstVel_Time_var = 0
                        TravelDist_temp = 0
                        acc_var = 0
                        dec_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        Dwell_Time_var = 0
                    End If
                End If

            ElseIf MotionType = 2 Then
                If Trapezoid_Flag Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Distance"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’"
                    End If
                    Acc_Time_var = 0
                    Dec_Time_var = 0
                    ConstVel_Time_var = 0
                    TravelDist_temp = 0
                    acc_var = 0
                    dec_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    Dwell_Time_var = 0
                Else
                    If (acc_var <> 0) Then
                        ' Triangle from time and acceleration: the peak is reached at T/2, so v =
                        ' a*T/2. Example: T=4, a=50 gives v=100 and distance 200.
                        velocity_var = acc_var * time_var / 2
                        Acc_Time_var = time_var / 2
                        Dec_Time_var = Acc_Time_var
                        ConstVel_Time_var = 0
                        distance_var = 0.5 * velocity_var * time_var
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                        End If
                        Acc_Time_var = 0
                        Dec_Time_var = 0
                        ConstVel_Time_var = 0
                        TravelDist_temp = 0
                        acc_var = 0
                        dec_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        Dwell_Time_var = 0
                    End If
                End If

            ElseIf MotionType = 4 Then
                If Trapezoid_Flag Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter Either Velocity or Travel Time"
                    Else
                        prompt.Text = "请输入’运动速度‘或’运动时间‘"
                    End If
                    Acc_Time_var = 0
                    Dec_Time_var = 0
                    ConstVel_Time_var = 0
                    TravelDist_temp = 0
                    acc_var = 0
                    dec_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    Dwell_Time_var = 0
                Else
                    If (acc_var <> 0) Then
                        ' A symmetric triangle covers d = v²/a, so v = sqrt(d*a). Example: d=400,
                        ' a=100 gives v=200 and time 4.
                        velocity_var = Sqrt(distance_var * acc_var)
                        time_var = 2 * velocity_var / acc_var
                        Acc_Time_var = time_var / 2
                        Dec_Time_var = Acc_Time_var
                        ConstVel_Time_var = 0
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                        Else
                            prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                        End If
                        Acc_Time_var = 0
                        Dec_Time_var = 0
                        ConstVel_Time_var = 0
                        TravelDist_temp = 0
                        acc_var = 0
                        dec_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        Dwell_Time_var = 0
                    End If
                End If

            ElseIf MotionType = 3 Then
                ' Without an acceleration, a trapezoid is split into equal thirds for
                ' accelerating, constant speed and decelerating, while a triangle has no constant
                ' phase.
                If acc_var = 0 Then
                    If Trapezoid_Flag Then
                        ConstVel_Time_var = time_var / 3
                    Else
                        ConstVel_Time_var = 0
                    End If
                    ' Example: trapezoid with T=3, v=100 gives constant phase 1, ramps of 1 each,
                    ' acc 100, dec -100, and distance 0.5*100*(1+3) = 200, the area under the
                    ' trapezoid.
                    Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                    Dec_Time_var = Acc_Time_var
                    acc_var = velocity_var / Acc_Time_var
                    dec_var = -velocity_var / Dec_Time_var
                    distance_var = 0.5 * velocity_var * (ConstVel_Time_var + time_var)
                Else
                    If Trapezoid_Flag Then
                        ' With the acceleration given, each ramp lasts v/a and the constant phase
                        ' takes whatever time remains. A negative remainder means v cannot be
                        ' reached within the entered time.
                        Acc_Time_var = velocity_var / acc_var  'time will be calculated
                        Dec_Time_var = Acc_Time_var
                        ConstVel_Time_var = time_var - (Acc_Time_var + Dec_Time_var)
                        If ConstVel_Time_var < 0 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        Else
                            ' Deceleration mirrors the entered acceleration, keeping the two ramps
                            ' equal.
                            dec_var = -acc_var
                            distance_var = 0.5 * velocity_var * (ConstVel_Time_var + time_var)
                        End If
                    Else
                        ConstVel_Time_var = 0
                        distance_var = 0.5 * velocity_var * time_var
                        ' A triangle is overdetermined by v, T and a: the entered acceleration
                        ' must reproduce T = 2v/a within 0.00005, or the step is rejected.
                        ' Example: v=100, a=50 requires T=4.
                        time_temp3 = 2 * velocity_var / acc_var
                        If Abs(time_var - time_temp3) > (0.00005) Then
                            If (LanguageToolStripBtn.Text = "Chinese Version") Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance" + Chr(13) + Chr(10) + "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离" + Chr(13) + Chr(10) + "4. 加速度"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        Else
                            ' The acceleration is recomputed from v and the ramp time rather than
                            ' kept as entered, so it agrees exactly with the time that passed the
                            ' check.
                            Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                            Dec_Time_var = Acc_Time_var
                            acc_var = velocity_var / Acc_Time_var
                            dec_var = -velocity_var / Dec_Time_var
                        End If
                    End If
                End If

            ElseIf MotionType = 5 Then
                ' Without an acceleration, a thirds-split trapezoid covers v*2T/3, so T = 1.5*d/v;
                ' a triangle covers v*T/2, so T = 2*d/v. Example: d=200, v=100 gives a trapezoid
                ' with T=3 and 1 per phase, or a triangle with T=4.
                If acc_var = 0 Then
                    If Trapezoid_Flag Then
                        time_var = 1.5 * distance_var / velocity_var
                        ConstVel_Time_var = time_var / 3
                    Else
                        time_var = 2 * distance_var / velocity_var
                        ConstVel_Time_var = 0
                    End If
                    Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                    Dec_Time_var = Acc_Time_var
                    acc_var = velocity_var / Acc_Time_var
                    dec_var = -velocity_var / Dec_Time_var
                Else
                    If Trapezoid_Flag Then
                        ' Ramp time is v/a, and covering d at peak speed v takes d/v plus one ramp
                        ' time in total. Example: v=100, a=100, d=200 gives ramps of 1, T = 2+1 =
                        ' 3, constant phase 1.
                        Acc_Time_var = velocity_var / acc_var  'time will be calculated
                        Dec_Time_var = Acc_Time_var
                        time_var = distance_var / velocity_var + Acc_Time_var
                        ConstVel_Time_var = time_var - 2 * Acc_Time_var
                        ' A negative constant phase means the distance is too short to reach v at
                        ' this acceleration.
                        If ConstVel_Time_var < 0 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                            Else
                                prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        End If
                    Else
                        ConstVel_Time_var = 0
                        ' Triangle time comes from distance and velocity, and the entered
                        ' acceleration must give the same time 2v/a within 0.00005.
                        time_var = 2 * distance_var / velocity_var
                        time_temp5 = 2 * velocity_var / acc_var
                        If Abs(time_var - time_temp5) > (0.00005) Then
                            If (LanguageToolStripBtn.Text = "Chinese Version") Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance" + Chr(13) + Chr(10) + "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离" + Chr(13) + Chr(10) + "4. 加速度"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        Else
                            Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                            Dec_Time_var = Acc_Time_var
                            acc_var = velocity_var / Acc_Time_var
                            dec_var = -velocity_var / Dec_Time_var
                        End If
                    End If
                End If

            ElseIf MotionType = 6 Then
                If acc_var = 0 Then
                    If Trapezoid_Flag Then
                        ' When the acceleration-ratio option is on and TextBox8 is non-empty, the
                        ' constant phase is T*(1-2/ratio), which makes each ramp T/ratio. A ratio
                        ' of 3 reproduces the default thirds split.
                        If AccRatio_Flag And TextBox8.Text <> "" Then
                            ConstVel_Time_var = time_var * (1 - (2 / accRatio_var))
                        Else
                            ConstVel_Time_var = time_var / 3
                        End If
                    Else
                        ConstVel_Time_var = 0
                    End If
                    Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                    Dec_Time_var = Acc_Time_var
                    ' Velocity comes from distance = 0.5*v*(Tc+T). Example: T=3, d=200 with the
                    ' thirds split gives Tc=1, v=100, ramps of 1 and acc 100.
                    velocity_var = 2 * distance_var / (ConstVel_Time_var + time_var)
                    acc_var = velocity_var / Acc_Time_var
                    dec_var = -velocity_var / Dec_Time_var
                Else
                    If Trapezoid_Flag Then
                        'solve v^2 - T*a*v + d*a = 0 for the velocity v
                        coefA = 1
                        coefB = -time_var * acc_var
                        coefC = distance_var * acc_var

                        ' The equation comes from d = v*(T - v/a), the trapezoid area when each
                        ' ramp lasts v/a. Both roots are candidate peak velocities.
                        Call Quadratic_Solver(coefA, coefB, coefC, t1, t2)

                        ' Dividing each root velocity by the acceleration gives the ramp time it
                        ' would need.
                        root_time1 = t1 / acc_var
                        root_time2 = t2 / acc_var

                        ' A root whose ramp time is under 0.00005 is treated as zero and
                        ' discarded. If both are discarded, only the prompt is set.
                        If Abs(root_time1) < 0.00005 And Abs(root_time2) < 0.00005 Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "Equation Can't be solved"
                            Else
                                prompt.Text = "等式无解"
                            End If
                        ElseIf Abs(root_time1) > 0.00005 And Abs(root_time2) < 0.00005 Then
                            velocity_var = t1
                            Acc_Time_var = root_time1
                        ElseIf Abs(root_time1) < 0.00005 And Abs(root_time2) > 0.00005 Then
                            velocity_var = t2
                            Acc_Time_var = root_time2
                        Else
                            ' With two usable roots, the first is tried and the second used if the
                            ' first leaves a negative constant phase. Example: T=3, a=100, d=200
                            ' has roots 200 and 100. If the first root is 200, it needs ramps of 2
                            ' and gives Tc=-1, so v=100 with ramps of 1 and Tc=1 is taken instead.
                            ConstVel_Time_var = time_var - 2 * root_time1
                            velocity_var = t1
                            Acc_Time_var = root_time1
                            If ConstVel_Time_var < 0 Then
                                ConstVel_Time_var = time_var - 2 * root_time2
                                velocity_var = t2
                                Acc_Time_var = root_time2
                            End If
                        End If
                    Else
                        ' A triangle covering d in T has v = 2d/T, and the entered acceleration
                        ' must reproduce T = 2v/a within 0.00005.
                        velocity_var = 2 * distance_var / time_var
                        time_temp6 = 2 * velocity_var / acc_var
                        If Abs(time_var - time_temp6) > 0.00005 Then
                            If (LanguageToolStripBtn.Text = "Chinese Version") Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance" + Chr(13) + Chr(10) + "4. Acceleration"""
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离" + Chr(13) + Chr(10) + "4. 加速度"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        Else
                            Acc_Time_var = time_var / 2
                            Dec_Time_var = Acc_Time_var
                            ConstVel_Time_var = 0
                        End If
                    End If
                End If

            ElseIf MotionType = 0 Then
                ' With no usable quantity entered, the step is always rejected; only the prompt
                ' text depends on the profile shape.
                If Trapezoid_Flag Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please Enter any two of the following three." + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Distance" + Chr(13) + Chr(10) + "3. Travel Time"
                    Else
                        prompt.Text = "请输入下列三个条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动距离" + Chr(13) + Chr(10) + "3. 运动时间"
                    End If
                    Acc_Time_var = 0
                    Dec_Time_var = 0
                    ConstVel_Time_var = 0
                    TravelDist_temp = 0
                    acc_var = 0
                    dec_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    Dwell_Time_var = 0
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                    Else
                        prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                    End If
                    Acc_Time_var = 0
                    Dec_Time_var = 0
                    ConstVel_Time_var = 0
                    TravelDist_temp = 0
                    acc_var = 0
                    dec_var = 0
                    distance_var = 0
                    velocity_var = 0
                    time_var = 0
                    Dwell_Time_var = 0
                End If

            ElseIf MotionType = 7 Then
                ' With all three entered but no acceleration, the trapezoid's constant phase
                ' follows from d = 0.5*v*(Tc+T), giving Tc = 2d/v - T. A triangle takes Tc = 0 and
                ' relies on the distance check below. Example: v=100, T=3, d=200 gives Tc=1.
                If acc_var = 0 Then
                    If Trapezoid_Flag Then
                        ConstVel_Time_var = 2 * distance_var / velocity_var - time_var
                    Else
                        ConstVel_Time_var = 0
                    End If
                    If ConstVel_Time_var >= 0 Then
                        Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                        Dec_Time_var = Acc_Time_var
                        TravelDist_temp = 0.5 * velocity_var * (ConstVel_Time_var + time_var)
                        acc_var = velocity_var / Acc_Time_var
                        ' The distance is recomputed from the derived profile and must match the
                        ' entered one within 0.00005. A negative ramp time, which occurs when Tc
                        ' exceeds T, is rejected as well.
                        If (Abs(distance_var - TravelDist_temp) > (0.00005)) Or (Acc_Time_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        End If
                    Else
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离"
                        End If
                        Acc_Time_var = 0
                        Dec_Time_var = 0
                        ConstVel_Time_var = 0
                        TravelDist_temp = 0
                        acc_var = 0
                        dec_var = 0
                        distance_var = 0
                        velocity_var = 0
                        time_var = 0
                        Dwell_Time_var = 0
                    End If
                Else
                    If Trapezoid_Flag Then
                        ' With an acceleration as well, the time implied by d, v and ramps of v/a
                        ' must match T within 0.00005, and the constant phase must not be
                        ' negative.
                        Acc_Time_var = velocity_var / acc_var  'time will be calculated
                        Dec_Time_var = Acc_Time_var
                        time_temp = distance_var / velocity_var + Acc_Time_var
                        ConstVel_Time_var = time_var - 2 * Acc_Time_var
                        If Abs(time_temp - time_var) > (0.00005) Or (ConstVel_Time_var < 0) Then
                            If LanguageToolStripBtn.Text = "Chinese Version" Then
                                prompt.Text = "The entered distance is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance"
                            Else
                                prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        Else
                            dec_var = -acc_var
                            distance_var = 0.5 * velocity_var * (ConstVel_Time_var + time_var)
                        End If
                    Else
                        ConstVel_Time_var = 0
                        ' For a triangle with four entered values, both the time 2v/a and the
                        ' distance v*T/2 must agree with the entries within 0.00005.
                        dist_temp7 = 0.5 * velocity_var * time_var
                        time_temp7 = 2 * velocity_var / acc_var
                        If (Abs(time_var - time_temp7) > (0.00005)) Or (Abs(dist_temp7 - distance_var) > (0.00005)) Then
                            If (LanguageToolStripBtn.Text = "Chinese Version") Then
                                prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." + Chr(13) + Chr(10) + "Pleae Enter Either two of the following" + Chr(13) + Chr(10) + "1. Velocity" + Chr(13) + Chr(10) + "2. Travel Time" + Chr(13) + Chr(10) + "3. Travel Distance" + Chr(13) + Chr(10) + "4. Acceleration"
                            Else
                                prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." + Chr(13) + Chr(10) + "请输入下列条件中的任意两项" + Chr(13) + Chr(10) + "1. 速度" + Chr(13) + Chr(10) + "2. 运动时间" + Chr(13) + Chr(10) + "3. 运动距离" + Chr(13) + Chr(10) + "4. 加速度"
                            End If
                            Acc_Time_var = 0
                            Dec_Time_var = 0
                            ConstVel_Time_var = 0
                            TravelDist_temp = 0
                            acc_var = 0
                            dec_var = 0
                            distance_var = 0
                            velocity_var = 0
                            time_var = 0
                            Dwell_Time_var = 0
                        Else
                            Acc_Time_var = (time_var - ConstVel_Time_var) / 2
                            Dec_Time_var = Acc_Time_var
                            acc_var = velocity_var / Acc_Time_var
                            dec_var = -velocity_var / Dec_Time_var
                        End If
                    End If
                End If
            Else
                ' Any other code only sets the error prompt; the step's values go on to the force
                ' step as they were read.
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Error"
                Else
                    prompt.Text = "错误"
                End If
            End If

            ' Maps the safety-factor selection to a multiplier stored in Safety_Factor_var. Any
            ' text outside the listed percentages, including an empty one, gives 1.5.
            If SFactorAll_ComboBox.Text = "0%" Then
                Safety_Factor_var = 1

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
                Safety_Factor_var = 2

            Else
                Safety_Factor_var = 1.5
            End If

            ' Echoes the chosen percentage to the results area.
            CalSFactorAll_TextBox.Text = SFactorAll_ComboBox.Text

            ' A step's cycle is its travel time plus the dwell that follows it.
            Cycle_Time_var = time_var + Dwell_Time_var

            ' Gravity component along the axis: the angle in degrees is reduced modulo 360 and
            ' converted to radians. Example: m=2 at 30 degrees gives 2*9.81*0.5 = 9.81.
            FGrav_var = Mass_var * 9.81 * Sin((Grav_Angle_var Mod 360) / 360 * 2 * PI)
            ' Acceleration and deceleration forces add or subtract m*a to the steady load of
            ' friction, gravity and extra force. During the dwell only gravity and the extra force
            ' remain.
            If velocity_var <> 0 And Trapezoid_Flag Then
                FAcc_var = Mass_var * acc_var + FFriction_var + FGrav_var + FExtra_var
                FDec_var = -Mass_var * acc_var + FFriction_var + FGrav_var + FExtra_var
                FDec_temp = FDec_var
                PeakForce_var = Max(Abs(FAcc_var), Abs(FDec_temp))
                FConst_var = FFriction_var + FGrav_var + FExtra_var
                FDwell_var = FGrav_var + FExtra_var
                ' RMS over the cycle weights each phase's squared force by its duration, and the
                ' deceleration phase uses Acc_Time_var because the ramps are equal. Example: m=1,
                ' a=100, no other loads, ramps of 1, constant 1, dwell 1, cycle 4 gives
                ' (10000+0+10000+0)/4 = 5000 and RMS about 70.71. The same numerator is added to
                ' the overall sum.
                ContForce_var = Sqrt((FAcc_var * FAcc_var * Acc_Time_var + FConst_var * FConst_var * ConstVel_Time_var + FDec_temp * FDec_temp * Acc_Time_var + FDwell_var * FDwell_var * Dwell_Time_var) / Cycle_Time_var)
                ContForce_temp_sum = ContForce_temp_sum + (FAcc_var * FAcc_var * Acc_Time_var + FConst_var * FConst_var * ConstVel_Time_var + FDec_temp * FDec_temp * Acc_Time_var + FDwell_var * FDwell_var * Dwell_Time_var)
            ElseIf velocity_var <> 0 And Not Trapezoid_Flag Then
                FAcc_var = Mass_var * acc_var + FFriction_var + FGrav_var + FExtra_var
                FDec_var = -Mass_var * acc_var + FFriction_var + FGrav_var + FExtra_var
                FDec_temp = FDec_var
                FDwell_var = FGrav_var + FExtra_var
                PeakForce_var = Max(Abs(FAcc_var), Abs(FDec_temp))
                ' A triangle has no constant-speed phase, so only the ramp and dwell terms enter
                ' the RMS and the overall sum.
                ContForce_var = Sqrt((FAcc_var * FAcc_var * Acc_Time_var + FDec_temp * FDec_temp * Acc_Time_var + FDwell_var * FDwell_var * Dwell_Time_var) / Cycle_Time_var)
                ContForce_temp_sum = ContForce_temp_sum + (FAcc_var * FAcc_var * Acc_Time_var + FDec_temp * FDec_temp * Acc_Time_var + FDwell_var * FDwell_var * Dwell_Time_var)
            Else
                ' Zero-velocity steps, including every step zeroed by a rejection above, get no
                ' force and no cycle time, so they do not count toward the totals.
                PeakForce_var = 0
                ContForce_var = 0
                Mass_var = 0
                Cycle_Time_var = 0
                FFriction_var = 0
            End If

            ' Values are rounded to 4 decimals before storing, so the sums and drawings use the
            ' rounded figures. Dec_Time_var is copied from the rounded acceleration time to keep
            ' the ramps equal, and ambient is rounded to 3 decimals.
            time_var = Math.Round(time_var, 4)
            distance_var = Math.Round(distance_var, 4)
            velocity_var = Math.Round(velocity_var, 4)
            acc_var = Math.Round(acc_var, 4)
            Acc_Time_var = Math.Round(Acc_Time_var, 4)
            Dec_Time_var = Acc_Time_var
            ConstVel_Time_var = Math.Round(ConstVel_Time_var, 4)
            Dwell_Time_var = Math.Round(Dwell_Time_var, 4)
            Mass_var = Math.Round(Mass_var, 4)
            FFriction_var = Math.Round(FFriction_var, 4)
            PeakForce_var = Math.Round(PeakForce_var, 4)
            ContForce_var = Math.Round(ContForce_var, 4)
            Cycle_Time_var = Math.Round(Cycle_Time_var, 4)
            FAmbient_var = Math.Round(FAmbient_var, 3)
            FExtra_var = Math.Round(FExtra_var, 4)

            ' Each array slot i holds step i's final values for the summing and drawing pass
            ' below.
            Mass_Arr(i) = Mass_var
            Acc_Arr(i) = acc_var
            FFriction_Arr(i) = FFriction_var
            FExtra_Arr(i) = FExtra_var
            AccTime_Arr(i) = Acc_Time_var
            ConstTime_Arr(i) = ConstVel_Time_var
            TravelTime_Arr(i) = time_var
            CycleTime_Arr(i) = Cycle_Time_var
            Velocity_Arr(i) = velocity_var
            DwellTime_Arr(i) = Dwell_Time_var
            PeakForce_Arr(i) = PeakForce_var
            Distance_Arr(i) = distance_var
            FGrav_Arr(i) = FGrav_var
            Ambient_Arr(i) = FAmbient_var
            FDec_Arr(i) = FDec_var

        Next i

        ' From here Cycle_Time_var is reused as the running start time of each step in the drawing
        ' loop, not as one step's cycle time.
        Cycle_Time_var = 0

        ' The total time includes each step's dwell, because the cycle times already do.
        For i As Integer = 0 To saveInfoLength
            TotalTime_sum = TotalTime_sum + CycleTime_Arr(i)
        Next i

        ' Both images are cleared to PictureBox1's background before redrawing, and each Graphics
        ' is disposed straight after clearing.
        g1 = System.Drawing.Graphics.FromImage(PictureBox1.Image)
        bgColor = PictureBox1.BackColor
        g1.Clear(bgColor)
        g1.Dispose()

        g2 = System.Drawing.Graphics.FromImage(PictureBox2.Image)
        g2.Clear(bgColor)
        g2.Dispose()

        ' Called once, before the per-step drawing loop.
        Draw_ForceLayout(Nothing)
        Draw_Layout(Nothing)
        For i As Integer = 0 To saveInfoLength
            ' Every step is drawn with the same total time and the same largest velocity across
            ' all steps, with Cycle_Time_var as the time at which that step starts. Example: cycle
            ' times 4 and 2 give starts of 0 and 4 within a total of 6.
            DrawPic(Velocity_Arr(i), AccTime_Arr(i), ConstTime_Arr(i), TravelTime_Arr(i), DwellTime_Arr(i), TotalTime_sum, Cycle_Time_var, Velocity_Arr.Max, Nothing, False)
            ' Each step after the first is also given the previous step's gravity force; step 0
            ' has no predecessor and passes its own.
            If i > 0 Then
                Draw_ForcePic(Mass_Arr(i), Acc_Arr(i), FFriction_Arr(i), FExtra_Arr(i), AccTime_Arr(i), ConstTime_Arr(i), TravelTime_Arr(i), TotalTime_sum, PeakForce_Arr(i), FDec_Arr(i), FGrav_Arr(i), Cycle_Time_var, DwellTime_Arr(i), PeakForce_Arr.Max, FGrav_Arr(i - 1), Nothing, False)
            Else
                Draw_ForcePic(Mass_Arr(i), Acc_Arr(i), FFriction_Arr(i), FExtra_Arr(i), AccTime_Arr(i), ConstTime_Arr(i), TravelTime_Arr(i), TotalTime_sum, PeakForce_Arr(i), FDec_Arr(i), FGrav_Arr(i), Cycle_Time_var, DwellTime_Arr(i), PeakForce_Arr.Max, FGrav_Arr(i), Nothing, False)
            End If

            ' The start time is advanced only after drawing, so each step starts where the
            ' previous cycle ended.
            Cycle_Time_var = Cycle_Time_var + CycleTime_Arr(i)
            DwellTime_sum = DwellTime_sum + DwellTime_Arr(i)
            TravelDist_sum = TravelDist_sum + Distance_Arr(i)

            ' And binds tighter than Or, so a step wins with a higher velocity, or with an equal
            ' velocity and a higher peak force than the current holder. Example: velocities 100,
            ' 100 with peaks 50, 80 select step 1. If no step moves, step 0 stays selected.
            If Velocity_Arr(i) > MaxVel_var Or Velocity_Arr(i) = MaxVel_var And PeakForce_Arr(i) > PeakForce_Arr(lineNum_var) Then
                MaxVel_var = Velocity_Arr(i)
                lineNum_var = i
            End If
        Next i

        ' The overall peak is the largest single-step peak, not a sum.
        PeakForce_var = PeakForce_Arr.Max
        ' Overall RMS is the F^2*t sums of every step divided by the summed cycle time. Steps
        ' with zero velocity add nothing to the sum and have zero cycle time, so with no moving
        ' step the RMS is 0.
        ContForce_var = If(TotalTime_sum = 0, 0, Sqrt(ContForce_temp_sum / TotalTime_sum))

        '----------------------------------------------DISPLAY RESULTS IN OUTPUT FIELDS----------------------------------------------------------'
        'For Peak Force for all steps
        PeakForceAll_TextBox.Text = PeakForce_var.ToString("0.000")

        'For Continuous Force for all steps
        ContForceAll_TextBox.Text = ContForce_var.ToString("0.000")

        'For Travel Time for all steps
        TravelTime_All.Text = TotalTime_sum.ToString("0.000")

        'For Dwell Time for all steps
        DwellTime_All.Text = DwellTime_sum.ToString("0.000")

        'For Travel Distance for all steps
        TravelDistAll_TextBox.Text = TravelDist_sum.ToString("0.000")

        'For Max Velocity for all steps
        MaxVelAll_TextBox.Text = MaxVel_var.ToString("0.000")

        'For Max Acceleration for all steps 
        MaxAccAll_TextBox.Text = Acc_Arr.Max.ToString("0.000")

        'For Peak Force at Max Velocity
        FpMaxVel_TextBox.Text = PeakForce_Arr(lineNum_var).ToString("0.000")

        'For Ambient Temperature	
        MaxAmbient_TextBox.Text = Ambient_Arr.Max

        'For the stroke, which all profiles share
        StrokeAll_TextBox.Text = Stroke_TextBox.Text

        ' The recommendation is skipped when the RMS force is zero, which includes the case where
        ' no step moves. It receives the overall peak, the RMS, the top velocity and the peak
        ' force of the top-velocity step.
        If ContForce_var <> 0 Then
            Recommend_Motor_L(PeakForce_var, ContForce_var, MaxVel_var, PeakForce_Arr(lineNum_var))
        End If

        ' Repaints the form so the redrawn picture boxes and new text appear at once.
        Me.Refresh()
        ' Restored only after all outputs are written.
        notcommand3 = True
        Return Control_Flag

    End Function
End Class
