' Solves one single-axis move from the values typed into the form and shows the results. It fills
' in whichever of velocity, travel time, distance and acceleration were left out, for either a
' trapezoidal or a triangular profile. Inconsistent or incomplete entries are rejected: every
' motion value is zeroed and a prompt is written in English or Chinese. From mass, friction,
' incline and opposing force it then derives peak and RMS force. It rounds everything, writes it
' to the Cal* text boxes, optionally flags the current saved profile, asks for motor
' recommendations and redraws the velocity and force charts.
Option Explicit On
Imports ZedGraph
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox_Recommend As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Shows the entered mounting angle unchanged, in degrees. The incline force uses the same
    ''' angle reduced modulo 360.
    ''' </summary>
    Friend WithEvents CalMountingAngle_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CalOpposing_TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' PictureBox1.Image must already hold an image, because calcSingle opens it with
    ''' Graphics.FromImage, which rejects an empty Image.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Receives the raw DDR distance, which the degree conversion below treats as radians.
    ''' CalDistance_TextBox shows the degree value, and other motor types leave this box untouched.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Copy of Math.PI, used for the radian-to-degree conversion of DDR distances.
    ''' </summary>
    Private PI As Double = Math.PI
    Public Version As String
    ''' <summary>
    ''' Holds one entry per profile, indexed by currProf. When notcommand2 is set, a finished
    ''' calculation writes False into the current entry, so currProf must be a valid index or the
    ''' ArrayList indexer throws.
    ''' </summary>
    Public saveStateArr As New ArrayList
    Public currProf As Integer
    ''' <summary>
    ''' Is False for the whole of calcSingle and becomes True again only after both charts are
    ''' drawn. An exception escaping midway leaves it False.
    ''' </summary>
    Public notcommand As Boolean
    Public notcommand2 As Boolean
    ''' <summary>
    ''' The value 2, together with a non-empty TextBox8, lets the user choose how a trapezoid's time
    ''' is split instead of the default thirds.
    ''' </summary>
    Public MotionType As Integer

    ''' <summary>
    ''' 1 selects a profile with acceleration, cruise and deceleration segments. 0 selects a
    ''' triangular move, whose cruise time is always forced to 0.
    ''' </summary>
    Private trapezoid As Integer
    ''' <summary>
    ''' Stored as Object and set by calcSingle from the safety-factor combo box as a multiplier, so
    ''' "20%" becomes 1.2. calcSingle does not read it afterwards.
    ''' </summary>
    Private Safety_Factor_var As Object

    ''' <summary>
    ''' Solves one move and refreshes every output. The branches treat Test, set by Check_TextBox,
    ''' as bit flags for the motion inputs: 1 velocity, 2 travel time, 4 distance. So 3, 5 and 6 are
    ''' the two-value cases and 7 is all three. A non-zero acceleration acts as one more known.
    ''' Returns 1 whenever it runs to the end.
    ''' </summary>
    Private Function calcSingle() As Integer

        Me.TabControl6.SelectedIndex = 0
        notcommand = False

        clrTBColor()


        ' Emptied on every run, so a run that skips Recommend_Motor_L shows an empty list rather
        ' than the previous run's motors.
        ListBox_Recommend.Items.Clear()

        NullTextBoxToZero()

        ' Stays 0 unless Check_TextBox changes it. The value 0 selects the branch that asks for
        ' more motion values.
        Dim Test As Integer = 0
        ' Computed once the profile is solved. It feeds both force totals and the force chart.
        Dim Incline_Force As Double = 0

        Dim Velocity As Double
        Dim MaxVelocityTime As Double
        Dim AccelerationTime As Double
        Dim DecelerationTime As Double
        Dim Acceleration As Double
        Dim TravelTime As Double
        Dim Distance As Double
        Dim Deceleration As Double

        Dim TotalTime As Double
        Dim DwellTime As Double

        Dim Force_RMS As Double
        Dim AccDece_Dist As Double

        Dim Mass As Double
        Dim Opposing As Double
        Dim Ambient As Double
        Dim MountingAngle As Double
        Dim Friction As Double

        ' The eleven locals go in this fixed order. Every branch below reads them as the user's
        ' inputs, and an acceleration of zero means none was entered.
        Get_TextBox_Data(Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime, Mass, Friction, Ambient, MountingAngle, Opposing)

        Check_TextBox(Test)
        ' Assigned only when a non-zero velocity results. Otherwise they keep the Double default
        ' 0, which is what Draw_ForcePic receives.
        Dim Forcedown As Double
        Dim Forceup As Double

        ' Test 1, velocity only. A trapezoid has too many unknowns, so the user is asked for a
        ' second value. A triangle can be finished only when a non-zero acceleration was entered.
        If Test = 1 Then
            If Me.trapezoid = 1 Then
                ' While the language button reads "Chinese Version" the English text is written,
                ' otherwise the Chinese text. The same test chooses every prompt below.
                If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                    Me.prompt.Text = "Please Enter Either Travel Time or Distance"
                Else
                    Me.prompt.Text = "请输入‘运动时间’或‘运动距离’"
                End If
                ' Every rejection zeros all motion values. With Velocity at 0, the force section
                ' later zeros peak force, RMS force, mass and friction, the recommendation step is
                ' skipped, and the charts are redrawn from zeros.
                AccelerationTime = 0
                DecelerationTime = 0
                MaxVelocityTime = 0
                AccDece_Dist = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                If Acceleration <> 0 Then
                    ' Triangle from velocity and acceleration: T = 2V/A, and the distance is the
                    ' triangle's area. Example: V = 0.5 and A = 5 give T = 0.2, ramps of 0.1 each
                    ' and D = 0.5 × 0.5 × 0.2 = 0.05.
                    TravelTime = (2 * Velocity) / Acceleration
                    AccelerationTime = TravelTime / 2
                    DecelerationTime = AccelerationTime
                    MaxVelocityTime = 0
                    Distance = 0.5 * Velocity * TravelTime
                Else
                    If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                        Me.prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                    Else
                        Me.prompt.Text = "请输入‘运动时间’或‘运动距离’ 或’加速度‘"
                    End If
                    AccelerationTime = 0
                    DecelerationTime = 0
                    MaxVelocityTime = 0
                    AccDece_Dist = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If

            End If

        ElseIf Test = 2 Then
            ' Test 2, travel time only. It is handled like Test 1, with the time as the known
            ' value.
            If Me.trapezoid = 1 Then
                If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                    Me.prompt.Text = "Please Enter Either Velocity or Distance"
                Else
                    Me.prompt.Text = "请输入‘运动速度’或‘运动距离’"
                End If
                AccelerationTime = 0
                DecelerationTime = 0
                MaxVelocityTime = 0
                AccDece_Dist = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                If Acceleration <> 0 Then
                    ' The triangle's peak is V = A·T/2. Example: T = 0.2 and A = 5 give V = 0.5,
                    ' ramps of 0.1 and D = 0.05.
                    Velocity = (Acceleration * TravelTime) / 2
                    AccelerationTime = TravelTime / 2
                    DecelerationTime = AccelerationTime
                    MaxVelocityTime = 0
                    Distance = 0.5 * Velocity * TravelTime
                Else
                    If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                        Me.prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                    Else
                        Me.prompt.Text = "请输入’运动速度‘或’运动距离‘或’加速度‘"
                    End If
                    AccelerationTime = 0
                    DecelerationTime = 0
                    MaxVelocityTime = 0
                    AccDece_Dist = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If

            End If
        ElseIf Test = 4 Then
            ' Test 4, distance only. A trapezoid prompts for more input, and a triangle is solved
            ' only with a non-zero acceleration.
            If Me.trapezoid = 1 Then
                If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                    Me.prompt.Text = "Please Enter Either Velocity or Travel Time"
                Else
                    Me.prompt.Text = "请输入’运动速度‘或’运动时间‘"
                End If
                AccelerationTime = 0
                DecelerationTime = 0
                MaxVelocityTime = 0
                AccDece_Dist = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                If Acceleration <> 0 Then
                    ' The triangle's area D = V²/A gives V = √(D·A). Example: D = 0.05 and A = 5
                    ' give V = 0.5, then T = 2 × 0.5 / 5 = 0.2.
                    Velocity = Math.Sqrt(Distance * Acceleration)
                    TravelTime = 2 * Velocity / Acceleration
                    AccelerationTime = TravelTime / 2
                    DecelerationTime = AccelerationTime
                    MaxVelocityTime = 0
                Else
                    If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                        Me.prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                    Else
                        Me.prompt.Text = "请输入’运动速度‘或’运动时间‘ 或’加速度‘"
                    End If
                    AccelerationTime = 0
                    DecelerationTime = 0
                    MaxVelocityTime = 0
                    AccDece_Dist = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If

            End If

        ElseIf Test = 3 Then
            ' Test 3, velocity and travel time. Without an acceleration, the cruise time is set by
            ' a rule and the two ramps share the rest of T.
            If Acceleration = 0 Then
                If Me.trapezoid = 1 Then
                    If Me.MotionType = 2 And TextBox8.Text <> "" Then
                        MaxVelocityTime = TravelTime * (1 - (2 / Convert.ToDouble(TextBox8.Text)))
                    Else
                        MaxVelocityTime = TravelTime / 3
                    End If

                ElseIf Me.trapezoid = 0 Then
                    ' Triangle: there is no cruise. A trapezoid value other than 0 or 1 skips both
                    ' assignments and also leaves the cruise at its initial 0.
                    MaxVelocityTime = 0
                End If
                ' V is reached over one ramp. Example: V = 0.3 and T = 0.3 with the default split
                ' give cruise 0.1, ramps 0.1, A = 3 and D = 0.5 × 0.3 × (0.1 + 0.3) = 0.06, which
                ' is the trapezoid's area.
                AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                DecelerationTime = AccelerationTime
                Acceleration = Velocity / AccelerationTime
                Deceleration = -Velocity / DecelerationTime
                Distance = 0.5 * Velocity * (MaxVelocityTime + TravelTime)

            Else
                If Me.trapezoid = 1 Then
                    ' With an acceleration given, each ramp takes V/A and the cruise is what is
                    ' left of T. Example: V = 0.5, A = 5 and T = 0.5 give ramps of 0.1, a cruise
                    ' of 0.3 and D = 0.2. With T = 0.15 the cruise would be −0.05, and the input
                    ' is rejected.
                    AccelerationTime = Velocity / Acceleration
                    DecelerationTime = AccelerationTime
                    MaxVelocityTime = TravelTime - (AccelerationTime + DecelerationTime)
                    If MaxVelocityTime < 0 Then 'is true if Vmax <0
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                        Else
                            Me.prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        Deceleration = -Acceleration
                        Distance = 0.5 * Velocity * (MaxVelocityTime + TravelTime)
                    End If

                Else
                    ' Triangle with V, T and A all given. The distance follows from V and T, and
                    ' the acceleration must satisfy T = 2V/A within 0.00005. Example: V = 1 and T
                    ' = 0.4 accept only A = 5.
                    MaxVelocityTime = 0
                    Distance = 0.5 * Velocity * TravelTime

                    Dim temp = 2 * Velocity / Acceleration
                    If Math.Abs(TravelTime - temp) > 0.00005 Then
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf &
                                             "Pleae Enter Either two of the following" & vbCrLf &
                                            "1. Velocity" & vbCrLf &
                                             "2. Travel Time" & vbCrLf &
                                                "3. Travel Distance" & vbCrLf &
                                                "4. Acceleration"
                        Else
                            Me.prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                                             "请输入下列条件中的任意两项" & vbCrLf &
                                             "1. 速度" & vbCrLf &
                                             "2. 运动时间" & vbCrLf &
                                             "3. 运动距离" & vbCrLf &
                                             "4. 加速度"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        ' The acceleration is recomputed from V and the ramp time. Since it passed
                        ' the tolerance check, this value agrees with the entry, and the displayed
                        ' figure comes from the profile.
                        AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                        DecelerationTime = AccelerationTime
                        Acceleration = Velocity / AccelerationTime
                        Deceleration = -Velocity / DecelerationTime
                    End If
                End If
            End If

        ElseIf Test = 5 Then
            ' Test 5, velocity and distance. Without an acceleration, a trapezoid uses equal
            ' thirds, so D = V·(2T/3) and T = 1.5·D/V. A triangle uses D = V·T/2, so T = 2D/V.
            If Acceleration = 0 Then
                If Me.trapezoid = 1 Then
                    TravelTime = 1.5 * Distance / Velocity
                    MaxVelocityTime = TravelTime / 3
                Else
                    TravelTime = 2 * Distance / Velocity
                    MaxVelocityTime = 0
                End If

                ' Example for the trapezoid: D = 0.2 and V = 0.5 give T = 0.6, a cruise and ramps
                ' of 0.2 each, A = 2.5 and a deceleration of −2.5.
                AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                DecelerationTime = AccelerationTime
                Acceleration = Velocity / AccelerationTime
                Deceleration = -Velocity / DecelerationTime
            Else
                If Me.trapezoid = 1 Then
                    ' The two ramps cover V²/A of distance together, and the cruise covers the
                    ' rest at speed V, so T = D/V + V/A. Example: D = 0.2, V = 0.5 and A = 5 give
                    ' ramps of 0.1, T = 0.5 and a cruise of 0.3. The entered distance is kept.
                    AccelerationTime = Velocity / Acceleration
                    DecelerationTime = AccelerationTime
                    TravelTime = Distance / Velocity + AccelerationTime
                    MaxVelocityTime = TravelTime - (2 * AccelerationTime)

                    ' A negative cruise means D < V²/A: the move is too short to reach V at this
                    ' acceleration. Example: D = 0.02 gives T = 0.14 and a cruise of −0.06.
                    If MaxVelocityTime < 0 Then 'This is true if Vmax <0
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                        Else
                            Me.prompt.Text = "您所输入的’加速度‘达不到’您所输入的‘速度’"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If
                Else
                    ' Triangle from V and D: T = 2D/V. The entered acceleration must then match
                    ' 2V/A within 0.00005.
                    MaxVelocityTime = 0
                    TravelTime = 2 * Distance / Velocity

                    Dim temp = 2 * Velocity / Acceleration
                    If Math.Abs(TravelTime - temp) > 0.00005 Then 'if this is true, then the entered acceleration is not consistent with velocity and time
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf &
                                             "Pleae Enter Either two of the following" & vbCrLf &
                                            "1. Velocity" & vbCrLf &
                                             "2. Travel Time" & vbCrLf &
                                                "3. Travel Distance" & vbCrLf &
                                                "4. Acceleration"
                        Else
                            Me.prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                                             "请输入下列条件中的任意两项" & vbCrLf &
                                             "1. 速度" & vbCrLf &
                                             "2. 运动时间" & vbCrLf &
                                             "3. 运动距离" & vbCrLf &
                                             "4. 加速度"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                        DecelerationTime = AccelerationTime
                        Acceleration = Velocity / AccelerationTime
                        Deceleration = -Velocity / DecelerationTime
                    End If

                End If
            End If

        ElseIf Test = 6 Then
            ' Test 6, travel time and distance. Without an acceleration, the cruise time follows
            ' the same rule as in Test 3, and the peak velocity is whatever makes the profile's
            ' area equal D.
            If Acceleration = 0 Then
                If Me.trapezoid = 1 Then

                    If Me.MotionType = 2 And TextBox8.Text <> "" Then
                        MaxVelocityTime = TravelTime * (1 - (2 / Convert.ToDouble(TextBox8.Text)))
                    Else
                        MaxVelocityTime = TravelTime / 3
                    End If
                Else
                    MaxVelocityTime = 0
                End If
                AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                DecelerationTime = AccelerationTime
                ' Example: D = 0.2 and T = 0.5 with the default thirds give a cruise of 1/6, V =
                ' 0.4 / (2/3) = 0.6, ramps of 1/6 and A = 3.6.
                Velocity = 2 * Distance / (MaxVelocityTime + TravelTime)
                Acceleration = Velocity / AccelerationTime
                Deceleration = -Velocity / DecelerationTime
            Else
                If Me.trapezoid = 1 Then
                    ' With an acceleration, D = V·(T − V/A) rearranges to V² − A·T·V + A·D = 0.
                    ' Each root is a candidate peak velocity, and root/A is its ramp time.
                    ' Example: T = 0.5, A = 5 and D = 0.2 give V² − 2.5V + 1 = 0, with roots 2 and
                    ' 0.5.
                    Dim coeffA As Double = 1
                    Dim coeffB As Double = -(TravelTime * Acceleration)
                    Dim coeffC As Double = Distance * Acceleration
                    Dim r1 As Double
                    Dim r2 As Double
                    Call Quadratic_Solver(coeffA, coeffB, coeffC, r1, r2)
                    Dim D1 As Double = r1 / Acceleration
                    Dim D2 As Double = r2 / Acceleration

                    ' A root whose ramp time is within 0.00005 of zero is discarded. If both are,
                    ' this branch writes only the prompt.
                    If Math.Abs(D1) < 0.00005 And Math.Abs(D2) < 0.00005 Then
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "Equation Can't be solved"
                        Else
                            Me.prompt.Text = "等式无解"
                        End If
                    ElseIf Math.Abs(D1) > 0.00005 And Math.Abs(D2) < 0.00005 Then
                        Velocity = r1
                        AccelerationTime = D1
                    ElseIf Math.Abs(D1) < 0.00005 And Math.Abs(D2) > 0.00005 Then
                        Velocity = r2
                        AccelerationTime = D2
                    Else
                        ' When both roots remain, the first is kept unless it leaves a negative
                        ' cruise. In the example, the root 2 needs ramps of 0.4 and a cruise of
                        ' −0.3, so V = 0.5 with ramps of 0.1 and a cruise of 0.3 wins. Which root
                        ' comes first is up to Quadratic_Solver.
                        MaxVelocityTime = TravelTime - (2 * D1)
                        Velocity = r1
                        AccelerationTime = D1
                        If MaxVelocityTime < 0 Then
                            MaxVelocityTime = TravelTime - (2 * D2)
                            Velocity = r2
                            AccelerationTime = D2
                        End If
                    End If
                Else
                    ' Triangle from T and D: V = 2D/T. This is checked against the entered
                    ' acceleration through T = 2V/A, within 0.00005.
                    Velocity = 2 * Distance / TravelTime
                    Dim temp As Double = 2 * Velocity / Acceleration
                    If Math.Abs(TravelTime - temp) > 0.00005 Then 'if this is true, then the entered acceleration is not consistent with velocity and time
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf &
                                             "Pleae Enter Either two of the following" & vbCrLf &
                                            "1. Velocity" & vbCrLf &
                                             "2. Travel Time" & vbCrLf &
                                                "3. Travel Distance" & vbCrLf &
                                                "4. Acceleration"
                        Else
                            Me.prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                                             "请输入下列条件中的任意两项" & vbCrLf &
                                             "1. 速度" & vbCrLf &
                                             "2. 运动时间" & vbCrLf &
                                             "3. 运动距离" & vbCrLf &
                                             "4. 加速度"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                        DecelerationTime = AccelerationTime
                        Acceleration = Velocity / AccelerationTime
                        Deceleration = -Velocity / DecelerationTime
                    End If
                End If
            End If
        ElseIf Test = 0 Then
            ' Test 0, none of velocity, time or distance given. Both sides of the motor-type test
            ' below write identical text, and all motion values are zeroed.
            If (Me.trapezoid = 1) Then
                If Motor_Type_ComboBox.Text = "DDR" Then
                    If (Me.LanguageToolStripBtn.Text = "Chinese Version") Then
                        Me.prompt.Text = "Please Enter any two of the following three." & vbCrLf &
                                    "1. Velocity" & vbCrLf &
                                    "2. Travel Distance" & vbCrLf &
                                    "3. Travel Time"
                    Else
                        Me.prompt.Text = "请输入下列三个条件中的任意两项" & vbCrLf &
                                    "1. 速度" & vbCrLf &
                                    "2. 旋转角度" & vbCrLf &
                                    "3. 运动时间"
                    End If
                Else
                    If (Me.LanguageToolStripBtn.Text = "Chinese Version") Then
                        Me.prompt.Text = "Please Enter any two of the following three." & vbCrLf &
                                    "1. Velocity" & vbCrLf &
                                    "2. Travel Distance" & vbCrLf &
                                    "3. Travel Time"
                    Else
                        Me.prompt.Text = "请输入下列三个条件中的任意两项" & vbCrLf &
                                    "1. 速度" & vbCrLf &
                                    "2. 旋转角度" & vbCrLf &
                                    "3. 运动时间"
                    End If

                End If


                AccelerationTime = 0
                DecelerationTime = 0
                MaxVelocityTime = 0
                AccDece_Dist = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            Else
                ' For a triangle, the Test 1, 2 and 4 branches can finish from a single motion
                ' value plus an acceleration, so this prompt asks for just one of the three.
                If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                    Me.prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
                Else
                    Me.prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
                End If


                AccelerationTime = 0
                DecelerationTime = 0
                MaxVelocityTime = 0
                AccDece_Dist = 0
                Acceleration = 0
                Deceleration = 0
                Distance = 0
                Velocity = 0
                TravelTime = 0
                DwellTime = 0
            End If

        ElseIf Test = 7 Then
            ' Test 7, velocity, time and distance all given. Without an acceleration, the
            ' trapezoid's cruise comes from the area formula, cruise = 2D/V − T.
            If Acceleration = 0 Then
                If Me.trapezoid = 1 Then
                    ' Example: D = 0.2, V = 0.5 and T = 0.5 give a cruise of 0.3 and ramps of 0.1.
                    ' With D = 0.3 the cruise would be 0.7 and each ramp −0.1, which the check
                    ' below rejects.
                    MaxVelocityTime = 2 * Distance / Velocity - TravelTime
                Else
                    MaxVelocityTime = 0
                End If
                ' A negative cruise, meaning D < V·T/2, shows that the three values cannot form a
                ' trapezoid. The same formula's ramp goes negative when D > V·T.
                If MaxVelocityTime >= 0 Then
                    AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                    DecelerationTime = AccelerationTime
                    AccDece_Dist = 0.5 * Velocity * (MaxVelocityTime + TravelTime)
                    Acceleration = Velocity / AccelerationTime

                    ' For a trapezoid, AccDece_Dist equals D by construction, so only a negative
                    ' ramp time can fail here. For a triangle, AccDece_Dist is V·T/2 and must
                    ' match the entered distance within 0.00005.
                    If Math.Abs(Distance - AccDece_Dist) > 0.00005 Or AccelerationTime < 0 Then
                        If (Me.LanguageToolStripBtn.Text = "Chinese Version") Then
                            Me.prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbCrLf &
                        "Pleae Enter Either two of the following" & vbCrLf &
                       "1. Velocity" & vbCrLf &
                        "2. Travel Time" & vbCrLf &
                           "3. Travel Distance"
                        Else
                            Me.prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                        "请输入下列条件中的任意两项" & vbCrLf &
                       "1. 速度" & vbCrLf &
                        "2. 运动时间" & vbCrLf &
                           "3. 运动距离"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    End If
                Else
                    If (Me.LanguageToolStripBtn.Text = "Chinese Version") Then
                        Me.prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbCrLf &
                            "Pleae Enter Either two of the following" & vbCrLf &
                           "1. Velocity" & vbCrLf &
                            "2. Travel Time" & vbCrLf &
                               "3. Travel Distance"
                    Else
                        Me.prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                            "请输入下列条件中的任意两项" & vbCrLf &
                           "1. 速度" & vbCrLf &
                            "2. 运动时间" & vbCrLf &
                               "3. 运动距离"
                    End If

                    AccelerationTime = 0
                    DecelerationTime = 0
                    MaxVelocityTime = 0
                    AccDece_Dist = 0
                    Acceleration = 0
                    Deceleration = 0
                    Distance = 0
                    Velocity = 0
                    TravelTime = 0
                    DwellTime = 0
                End If
            Else
                If Me.trapezoid = 1 Then
                    ' Example: V = 0.5, A = 5, D = 0.2 and T = 0.5 give ramps of 0.1, D/V + V/A =
                    ' 0.5 and a cruise of 0.3, so the input is accepted.
                    AccelerationTime = Velocity / Acceleration
                    DecelerationTime = AccelerationTime
                    Dim temp = Distance / Velocity + AccelerationTime
                    MaxVelocityTime = TravelTime - (2 * AccelerationTime)
                    ' The time implied by D/V + V/A is checked against TravelTime, and the ramps
                    ' must leave no negative cruise. Distance is then rewritten from the profile.
                    If Math.Abs(temp - TravelTime) > 0.00005 Or MaxVelocityTime < 0 Then
                        If (Me.LanguageToolStripBtn.Text = "Chinese Version") Then
                            Me.prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & vbCrLf &
                        "Pleae Enter Either two of the following" & vbCrLf &
                       "1. Velocity" & vbCrLf &
                        "2. Travel Time" & vbCrLf &
                           "3. Travel Distance"
                        Else
                            Me.prompt.Text = "您所输入的’运动距离‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                        "请输入下列条件中的任意两项" & vbCrLf &
                       "1. 速度" & vbCrLf &
                        "2. 运动时间" & vbCrLf &
                           "3. 运动距离"
                        End If

                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        Deceleration = -Acceleration
                        Distance = 0.5 * Velocity * (MaxVelocityTime + TravelTime)
                    End If

                Else
                    ' Triangle with all four values. Both the area, V·T/2 = D, and the timing, T =
                    ' 2V/A, must hold within 0.00005. Example: V = 0.5, T = 0.2, D = 0.05 and A =
                    ' 5 pass.
                    MaxVelocityTime = 0
                    Dim temp1 = 0.5 * Velocity * TravelTime
                    Dim temp2 = 2 * Velocity / Acceleration
                    If Math.Abs(TravelTime - temp2) > 0.00005 Or Math.Abs(temp1 - Distance) > 0.00005 Then
                        If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                            Me.prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & vbCrLf &
                                             "Pleae Enter Either two of the following" & vbCrLf &
                                            "1. Velocity" & vbCrLf &
                                             "2. Travel Time" & vbCrLf &
                                                "3. Travel Distance" & vbCrLf &
                                                "4. Acceleration"
                        Else
                            Me.prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & vbCrLf &
                                             "请输入下列条件中的任意两项" & vbCrLf &
                                             "1. 速度" & vbCrLf &
                                             "2. 运动时间" & vbCrLf &
                                             "3. 运动距离" & vbCrLf &
                                             "4. 加速度"
                        End If
                        AccelerationTime = 0
                        DecelerationTime = 0
                        MaxVelocityTime = 0
                        AccDece_Dist = 0
                        Acceleration = 0
                        Deceleration = 0
                        Distance = 0
                        Velocity = 0
                        TravelTime = 0
                        DwellTime = 0
                    Else
                        AccelerationTime = (TravelTime - MaxVelocityTime) / 2
                        DecelerationTime = AccelerationTime
                        Acceleration = Velocity / AccelerationTime
                        Deceleration = -Velocity / DecelerationTime
                    End If


                End If
            End If
        Else
            ' Any Test value outside 0 to 7 only shows a message box. The values read from the
            ' form are not zeroed and reach the force section unchanged.
            If Me.LanguageToolStripBtn.Text = "Chinese Version" Then
                MsgBox("Error")
            Else
                MsgBox("错误")
            End If
        End If

        ' The listed percentages map directly. Any other text ending in "%" is parsed by Val,
        ' which reads the leading number, so "35%" gives 1.35. Text without "%", including an
        ' empty box, falls back to 1.5.
        If Me.SFactor_ComboBox.Text = "10%" Then
            Me.Safety_Factor_var = 1.1
        ElseIf Me.SFactor_ComboBox.Text = "20%" Then
            Me.Safety_Factor_var = 1.2
        ElseIf Me.SFactor_ComboBox.Text = "30%" Then
            Me.Safety_Factor_var = 1.3
        ElseIf Me.SFactor_ComboBox.Text = "40%" Then
            Me.Safety_Factor_var = 1.4
        ElseIf Me.SFactor_ComboBox.Text = "50%" Then
            Me.Safety_Factor_var = 1.5
        ElseIf Me.SFactor_ComboBox.Text = "60%" Then
            Me.Safety_Factor_var = 1.6
        ElseIf Me.SFactor_ComboBox.Text = "70%" Then
            Me.Safety_Factor_var = 1.7
        ElseIf Me.SFactor_ComboBox.Text = "80%" Then
            Me.Safety_Factor_var = 1.8
        ElseIf Me.SFactor_ComboBox.Text = "90%" Then
            Me.Safety_Factor_var = 1.9
        ElseIf Me.SFactor_ComboBox.Text = "100%" Then
            Me.Safety_Factor_var = 2.0
        ElseIf Me.SFactor_ComboBox.Text.EndsWith("%") Then
            Me.Safety_Factor_var = 1 + Val(Me.SFactor_ComboBox.Text) / 100
        Else
            Me.Safety_Factor_var = 1.5
        End If


        '------------------------
        Dim PeakCurrent As Double


        Dim PeakCurrent_Down_Stroke As Double
        Dim Force_Constant As Double
        Dim Force_Dwell As Double

        ' The full cycle, move plus dwell. It is the divisor of the RMS average.
        TotalTime = TravelTime + DwellTime
        ' The gravity component along the axis is m·9.81·sin(angle), with the angle in degrees
        ' reduced modulo 360 and converted to radians. Example: a mass of 10 at 30° gives 49.05,
        ' and at 0° the term vanishes.
        Incline_Force = Mass * 9.81 * Math.Sin((MountingAngle Mod 360) / 360 * 2 * Math.PI)


        ' Each force is held for its segment's time, and RMS = √(Σ F²·t / TotalTime). Example:
        ' mass 2, A = 3, friction 1, no incline or opposing force, ramps 0.1, cruise 0.1, dwell
        ' 0.2. Then up = 7, down = −5, cruise = 1 and dwell = 0, so RMS = √((4.9 + 0.1 + 2.5) /
        ' 0.5) ≈ 3.873 and the peak is 7.
        If Velocity <> 0 And trapezoid = 1 Then

            ' Forceup acts while accelerating and Forcedown while decelerating. Friction,
            ' Incline_Force and Opposing add to both, and the peak is the larger magnitude.
            Forceup = Mass * Acceleration + Friction + Incline_Force + Opposing
            Forcedown = -Mass * Acceleration + Friction + Incline_Force + Opposing
            PeakCurrent_Down_Stroke = Forcedown   '' for Ball Screw Pre-load of friction
            PeakCurrent = Math.Max(Math.Abs(Forceup), Math.Abs(PeakCurrent_Down_Stroke))
            Force_Constant = Friction + Incline_Force + Opposing
            ' The dwell term leaves friction out; friction enters only the accelerating, cruising
            ' and decelerating terms.
            Force_Dwell = Incline_Force + Opposing
            Force_RMS = Math.Sqrt((Forceup * Forceup * AccelerationTime + Force_Constant * Force_Constant * MaxVelocityTime + PeakCurrent_Down_Stroke * PeakCurrent_Down_Stroke * AccelerationTime + Force_Dwell * Force_Dwell * DwellTime) / TotalTime)
        ElseIf Velocity <> 0 And trapezoid = 0 Then
            Forceup = Mass * Acceleration + Friction + Incline_Force + Opposing
            Forcedown = -Mass * Acceleration + Friction + Incline_Force + Opposing
            PeakCurrent_Down_Stroke = Forcedown   '' for Ball Screw Pre-load of friction
            Force_Dwell = Incline_Force + Opposing
            PeakCurrent = Math.Max(Math.Abs(Forceup), Math.Abs(PeakCurrent_Down_Stroke))
            Force_RMS = Math.Sqrt((Forceup * Forceup * AccelerationTime + PeakCurrent_Down_Stroke * PeakCurrent_Down_Stroke * AccelerationTime + Force_Dwell * Force_Dwell * DwellTime) / TotalTime)
        Else
            PeakCurrent = 0
            Force_RMS = 0
            Mass = 0
            TotalTime = 0
            Friction = 0
        End If
        '------------------------

        TravelTime = Math.Round(TravelTime, 4)
        ' Values are rounded to four places, and Ambient below to three. The boxes show five
        ' decimals, so the trailing shown digits are zeros.
        Distance = Math.Round(Distance, 4)
        Velocity = Math.Round(Velocity, 4)
        Acceleration = Math.Round(Acceleration, 4)
        AccelerationTime = Math.Round(AccelerationTime, 4)
        ' Copied from the rounded acceleration time, so the displayed deceleration time always
        ' equals the acceleration time. Deceleration itself is not rounded or written to any box
        ' here.
        DecelerationTime = AccelerationTime
        MaxVelocityTime = Math.Round(MaxVelocityTime, 4)
        DwellTime = Math.Round(DwellTime, 4)
        Mass = Math.Round(Mass, 4)
        Friction = Math.Round(Friction, 4)
        Opposing = Math.Round(Opposing, 4)
        PeakCurrent = Math.Round(PeakCurrent, 4)
        Force_RMS = Math.Round(Force_RMS, 4)
        TotalTime = Math.Round(TotalTime, 4)

        Ambient = Math.Round(Ambient, 3)

        ' DDR distances are converted to degrees for display. Example: the rounded value 3.1416
        ' shows as 180.00042, while TextBox2 keeps 3.14160.
        If Me.Motor_Type_ComboBox.Text = "DDR" Then
            Me.CalDistance_TextBox.Text = (Distance / PI * 180).ToString("0.00000")
            Me.TextBox2.Text = Distance.ToString("0.00000")
        Else
            Me.CalDistance_TextBox.Text = Distance.ToString("0.00000")
        End If

        Me.CalVelocity_TextBox.Text = Velocity.ToString("0.00000")
        Me.CalTravelTime_TextBox.Text = TravelTime.ToString("0.00000")
        Me.CalAcceleration_TextBox.Text = Acceleration.ToString("0.00000")
        Me.CalMountingAngle_TextBox.Text = MountingAngle.ToString("0.00000")
        Me.CalAccTime_TextBox.Text = AccelerationTime.ToString("0.00000")
        Me.CalMaxVeloTime_TextBox.Text = MaxVelocityTime.ToString("0.00000")
        Me.CalDecTime_TextBox.Text = DecelerationTime.ToString("0.00000")
        Me.CalDwellTime_TextBox.Text = DwellTime.ToString("0.00000")
        Me.CalMass_TextBox.Text = Mass.ToString("0.00000")
        Me.CalFriction_TextBox.Text = Friction.ToString("0.00000")
        Me.CalPeakForce_TextBox.Text = PeakCurrent.ToString("0.00000")
        Me.CalRMSForce_TextBox.Text = Force_RMS.ToString("0.00000")
        Me.CalTotalTime_TextBox.Text = TotalTime.ToString("0.00000")
        Me.CalAmbient_TextBox.Text = Ambient.ToString("0.00000")
        ' The stroke text is copied exactly as entered; no calculation here uses it.
        Me.CalStroke_TextBox.Text = Stroke_TextBox.Text
        Me.CalOpposing_TextBox.Text = Opposing.ToString("0.00000")

        ' When notcommand2 is set, the current profile's entry becomes False before
        ' updateProfileStatus runs. currProf must lie within saveStateArr's count.
        If Me.notcommand2 Then
            Me.saveStateArr(Me.currProf) = False
            Me.updateProfileStatus()
        End If

        ' A zero RMS force, which every rejected or empty input produces, skips Recommend_Motor_L.
        ' The list cleared at the start then stays empty.
        If Force_RMS <> 0 Then
            Recommend_Motor_L()
        End If

        ' Both chart images are wiped before redrawing. The colour read from PictureBox1 is also
        ' used to wipe PictureBox2 below.
        Dim Device As Graphics = Graphics.FromImage(PictureBox1.Image)   'Get a Device Context from the image in the memory

        Dim myColor As System.Drawing.Color
        'Clear the Graphics Memory
        myColor = PictureBox1.BackColor
        Device.Clear(myColor)
        Device.Dispose()        'Free Resoureces


        'Draw the Graph
        DrawPic(Velocity, AccelerationTime, MaxVelocityTime, TravelTime, DwellTime)


        'Clear the Graphics Memory
        Dim D2evice As Graphics = Graphics.FromImage(PictureBox2.Image)   'Get a Device Context from the image in the memory
        D2evice.Clear(myColor)
        D2evice.Dispose()        'Free Resoureces

        ' Draw_ForcePic receives the rounded profile values together with Forcedown and
        ' Incline_Force, which are not rounded. Forcedown is 0 when no velocity resulted.
        Draw_ForcePic(Mass, Acceleration, Friction, Opposing, AccelerationTime, MaxVelocityTime, TravelTime, TotalTime, PeakCurrent, Forcedown, Incline_Force)

        ' Reached only when nothing above throws. This closes the stretch during which notcommand
        ' is False.
        notcommand = True

        Return 1
    End Function

End Class
