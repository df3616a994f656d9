' Resets the motor sizing form and solves a point-to-point move profile from whichever of
' velocity, travel time, distance and acceleration were entered. ClearNewProfile wipes the profile
' inputs, calculated boxes, result boxes (through Clear_Text_Box) and both plots, while
' Clear_Text_Box_All blanks the parallel "All" result boxes and their two labels. calcParameters
' fills blank inputs through NullTextBoxToZero, reads them with Get_TextBox_Data, lets
' Check_TextBox pick a case code, then derives the missing quantities for a trapezoidal (trapezoid
' = 1) or triangular (otherwise) profile. ClearNewProfile, NullTextBoxToZero and calcParameters
' set the shared notcommand flag False while they run and back to True before they finish, and
' calcParameters reports through prompt.Text and its Integer return.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The "All" result boxes blanked by Clear_Text_Box_All, plus the mounting angle input that
    ''' NullTextBoxToZero defaults to 0; WithEvents lets handlers elsewhere in the class bind to
    ''' them with Handles clauses.
    ''' </summary>
    Friend WithEvents MountingAngle_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents VBusAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IpAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IcAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoilTempAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThermalResistAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThermalCondAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoilLengthBAll As System.Windows.Forms.TextBox
    Friend WithEvents CoilWeightBAll As System.Windows.Forms.TextBox
    Friend WithEvents PeakPowerAll As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousPowerAll As System.Windows.Forms.TextBox
    Friend WithEvents PhaseResistanceAll As System.Windows.Forms.TextBox
    Friend WithEvents PhaseInductanceAll As System.Windows.Forms.TextBox
    Friend WithEvents PeakCurrentAll As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousCurrentAll As System.Windows.Forms.TextBox
    Friend WithEvents BackEMFConstantAll As System.Windows.Forms.TextBox
    Friend WithEvents ForceConstantAll As System.Windows.Forms.TextBox
    Friend WithEvents MotorConstantAll As System.Windows.Forms.TextBox
    Friend WithEvents PeakForceAll As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousForceAll As System.Windows.Forms.TextBox
    Friend WithEvents CoilLengthAAll As System.Windows.Forms.TextBox
    Friend WithEvents CoilWeightAAll As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Returns the form to an empty profile: the entered and calculated motion values become 0,
    ''' ambient becomes 22, the motor result boxes are blanked, the selection and recommendations
    ''' are dropped, and both plots are cleared and redrawn.
    ''' </summary>
    Private Sub ClearNewProfile()
        notcommand = False
        ' Integer values are assigned to Text, so each box ends up showing "0"; the Cal* boxes are
        ' zeroed rather than blanked, while Ic, Ip and VBus are blanked.
        Distance_TextBox.Text = 0
        Velocity_TextBox.Text = 0
        TravelTime_TextBox.Text = 0
        Acceleration_TextBox.Text = 0
        DwellTime_TextBox.Text = 0
        CalDistance_TextBox.Text = 0
        CalVelocity_TextBox.Text = 0
        CalTravelTime_TextBox.Text = 0
        CalAcceleration_TextBox.Text = 0
        CalDwellTime_TextBox.Text = 0
        CalMaxVeloTime_TextBox.Text = 0
        CalAccTime_TextBox.Text = 0
        CalDecTime_TextBox.Text = 0
        CalTotalTime_TextBox.Text = 0

        CalMass_TextBox.Text = 0
        CalFriction_TextBox.Text = 0
        ' 22 matches the default NullTextBoxToZero writes into Ambient_TextBox, so a cleared form
        ' and a blank-filled form start from the same ambient value.
        CalAmbient_TextBox.Text = 22
        CalPeakForce_TextBox.Text = 0
        CalRMSForce_TextBox.Text = 0
        CalMountingAngle_TextBox.Text = 0

        Ic_TextBox.Text = ""
        Ip_TextBox.Text = ""
        VBus_TextBox.Text = ""

        Clear_Text_Box()
        ' An index of -1 leaves the combo box with no item selected.
        ComboBox1.SelectedIndex = -1
        ListBox_Recommend.Items.Clear()

        ' notcommand goes back to True before the colour reset and the redraw, so it is False only
        ' while the boxes above are being rewritten.
        notcommand = True

        clrTBColor()

        Dim linecolor As Color
        ' Graphics.FromImage throws when given Nothing, so both picture boxes must already hold an
        ' Image before this method runs.
        Dim PicGraphics1 As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PictureBox1.Image)
        Dim PicGraphics2 As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(PictureBox2.Image)

        ' Both plots are cleared to PictureBox1's background colour, so PictureBox2 takes that
        ' colour even if its own BackColor differs.
        linecolor = PictureBox1.BackColor
        PicGraphics1.Clear(linecolor)
        PicGraphics2.Clear(linecolor)

        ' The redraw with an all-zero profile and the default force plot comes after the clear;
        ' doing it the other way round would wipe what these calls draw.
        DrawPic(0, 0, 0, 0, 0)
        Draw_ForceDefault()

        ' The two Graphics objects are used only for clearing and are disposed once drawing is
        ' done; Refresh then repaints the form so the cleared images appear.
        PicGraphics1.Dispose()
        PicGraphics2.Dispose()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Blanks the single-motor result boxes and the thermal and electrical boxes; the calculated
    ''' profile boxes are not touched here.
    ''' </summary>
    Private Sub Clear_Text_Box()
        PeakForce.Text = ""
        ContinuousForce.Text = ""
        PeakPower.Text = ""
        ContinuousPower.Text = ""
        PeakCurrent.Text = ""
        ContinuousCurrent.Text = ""
        ForceConstant.Text = ""
        BackEMFConstant.Text = ""
        PhaseResistance.Text = ""
        PhaseInductance.Text = ""
        MotorConstant.Text = ""
        CoilWeightB.Text = ""
        CoilLengthB.Text = ""

        CoilWeightA.Text = ""
        CoilLengthA.Text = ""

        ThermalCond_TextBox.Text = ""
        ThermalResist_TextBox.Text = ""
        CoilTemp_TextBox.Text = ""
        Ip_TextBox.Text = ""
        VBus_TextBox.Text = ""
        Ic_TextBox.Text = ""
        TextBox12.Text = ""
        TextBox15.Text = ""
    End Sub

    ''' <summary>
    ''' Same reset as Clear_Text_Box but for the "All" result boxes, and it also empties the two
    ''' result labels.
    ''' </summary>
    Private Sub Clear_Text_Box_All()
        PeakForceAll.Text = ""
        ContinuousForceAll.Text = ""
        PeakPowerAll.Text = ""
        ContinuousPowerAll.Text = ""
        PeakCurrentAll.Text = ""
        ContinuousCurrentAll.Text = ""
        ForceConstantAll.Text = ""
        BackEMFConstantAll.Text = ""
        PhaseResistanceAll.Text = ""
        PhaseInductanceAll.Text = ""
        MotorConstantAll.Text = ""
        CoilWeightBAll.Text = ""
        CoilLengthBAll.Text = ""

        CoilWeightAAll.Text = ""
        CoilLengthAAll.Text = ""

        ThermalCondAll_TextBox.Text = ""
        ThermalResistAll_TextBox.Text = ""
        CoilTempAll_TextBox.Text = ""
        IpAll_TextBox.Text = ""
        VBusAll_TextBox.Text = ""
        IcAll_TextBox.Text = ""

        ' The labels get a transparent back colour as well as empty text, removing any colour set
        ' when results were shown.
        lblResultInfoAll.Text = ""
        lblResultInfoAll.BackColor = Color.Transparent
        lblARCMotorInfoAll.Text = ""
        lblARCMotorInfoAll.BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' Puts a default into every empty motion and load input so that later code reading these boxes
    ''' finds a value; ambient defaults to 22 and the rest to 0.
    ''' </summary>
    Private Sub NullTextBoxToZero()
        notcommand = False

        ' Only a box that is exactly empty is filled; whitespace or non-numeric text is left as it
        ' is.
        If Distance_TextBox.Text = "" Then
            Distance_TextBox.Text = 0
        End If
        If Velocity_TextBox.Text = "" Then
            Velocity_TextBox.Text = 0
        End If
        If TravelTime_TextBox.Text = "" Then
            TravelTime_TextBox.Text = 0
        End If
        If Acceleration_TextBox.Text = "" Then
            Acceleration_TextBox.Text = 0
        End If
        If DwellTime_TextBox.Text = "" Then
            DwellTime_TextBox.Text = 0
        End If
        If Mass_TextBox.Text = "" Then
            Mass_TextBox.Text = 0
        End If
        If Friction_TextBox.Text = "" Then
            Friction_TextBox.Text = 0
        End If
        If Opposing_TextBox.Text = "" Then
            Opposing_TextBox.Text = 0
        End If

        If Ambient_TextBox.Text = "" Then
            Ambient_TextBox.Text = 22
        End If
        If MountingAngle_TextBox.Text = "" Then
            MountingAngle_TextBox.Text = 0
        End If
        If Stroke_TextBox.Text = "" Then
            Stroke_TextBox.Text = 0
        End If

        notcommand = True
    End Sub

    Private Sub Submit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Solves the move from the entered values and returns 0 when a profile was derived, 1 when
    ''' more input is needed, the case code is unknown or the acceleration is over 100000, and 2
    ''' when the inputs conflict or cannot be solved. A trapezoidal move has equal ramps of
    ''' AccelerationTime around a cruise of Cruise_Time, while a triangular one has no cruise, so
    ''' Distance = 0.5 * Veloc * Time. The derived values stay in locals of this method.
    ''' </summary>
    Private Function calcParameters() As Integer
        notcommand = False

        Dim AccelerationTime As Double
        Dim Mass As Double
        Dim ErrorCode As Integer = 0

        ' The recommendation list is emptied before any early return, so a failed calculation
        ' shows no entries left from an earlier run.
        ListBox_Recommend.Items.Clear()

        ' Blanks are filled before the values are read; NullTextBoxToZero ends by setting
        ' notcommand to True, so it stays True from here on, not False.
        NullTextBoxToZero()


        Dim Distance As Double
        Dim Acce_Time As Double
        Dim Deceleration As Double
        Dim Dwell As Double
        Dim Accele As Double
        Dim Veloc As Double
        Dim Time As Double
        ' Cruise_Time is the constant-velocity segment inside the move, so Time =
        ' 2*AccelerationTime + Cruise_Time and Distance = 0.5*Veloc*(Cruise_Time + Time).
        Dim Cruise_Time As Double
        Dim Friction As Double
        Dim Ambient As Double
        Dim MountingAngle As Double
        Dim Opposing As Double

        ' The branches below treat these locals as the entered values, with 0 standing for a box
        ' left blank.
        Get_TextBox_Data(Veloc, Time, Distance,
                         Accele, Deceleration, Dwell, Mass,
                         Friction, Ambient, MountingAngle, Opposing)

        ' ErrorCode picks which combination of inputs is solved below; codes outside 0 to 7 fall
        ' through to the generic error at the end.
        Check_TextBox(ErrorCode)

        ' Velocity is the only motion value used; the move is triangular and acceleration is
        ' needed to size it.
        If ErrorCode = 1 Then 'velocity time and dwell

            '---- only inputted velocity time and dwell
            If trapezoid = 1 Then
                If LanguageToolStripBtn.Text = "English Version" Then
                    prompt.Text = "请输入‘运动时间’或者‘运动距离’"
                Else
                    prompt.Text = "Please Enter Either Travel Time or Distance"
                End If
                notcommand = True
                Return 1
            End If

            If Accele <> 0 Then

                ' Ramping up to V and back down at A takes 2V/A. Example: V = 1, A = 2 gives Time
                ' = 1, ramps of 0.5 and Distance = 0.5.
                Time = 2 * Veloc / Accele
                AccelerationTime = Time / 2
                Acce_Time = AccelerationTime
                Cruise_Time = 0
                Distance = 0.5 * Veloc * Time

            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Travel Time or Distance or Acceleration"
                Else
                    prompt.Text = "请输入‘运动时间’或‘运动距离’或‘加速度’"
                End If
                notcommand = True
                Return 1
            End If

            '-------------------------------------------------------------------------------
        ElseIf ErrorCode = 2 Then 'velocity distance and dwell

            ' As in case 1, a trapezoid is rejected here because time alone does not fix the
            ' cruise share.
            If trapezoid = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动距离‘"
                End If
                notcommand = True
                Return 1
            End If

            If Accele <> 0 Then

                ' Time is used as given and velocity is the peak of a triangle. Example: A = 2, T
                ' = 1 gives V = 1 and D = 0.5.
                Veloc = Accele * Time / 2
                AccelerationTime = Time / 2
                Acce_Time = AccelerationTime
                Cruise_Time = 0
                Distance = 0.5 * Veloc * Time

            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Distance or Acceleration"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动距离‘或‘加速度’"
                End If
                notcommand = True
                Return 1
            End If


        ElseIf ErrorCode = 4 Then

            ' Case 4 takes distance with acceleration; trapezoids are again rejected with return
            ' 1.
            If trapezoid = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time"
                Else
                    prompt.Text = "请输入’运动速度‘或’运动时间‘"
                End If
                notcommand = True
                Return 1
            End If

            If Accele <> 0 Then
                ' For a triangle D = V^2/A, so V = sqrt(D*A). Example: D = 0.5, A = 2 gives V = 1
                ' and Time = 1.
                Veloc = Math.Sqrt(Distance * Accele)
                Time = 2 * Veloc / Accele
                AccelerationTime = Time / 2
                Acce_Time = AccelerationTime
                Cruise_Time = 0
            Else
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter Either Velocity or Travel Time or Acceleration"
                Else
                    prompt.Text = "请输入‘运动速度’或‘运动时间’或‘加速度’"
                End If
                notcommand = True
                Return 1
            End If

        ElseIf ErrorCode = 3 Then '---------------------1 input =0 can solve by input variable

            ' Velocity and time are taken as given; without acceleration, a trapezoid gets a
            ' cruise of a third of the move.
            If Accele = 0 Then

                If trapezoid = 1 Then
                    ' Example: T = 3, V = 1 gives cruise 1, ramps of 1, A = 1 and D = 0.5*1*(1+3)
                    ' = 2; as a triangle, the ramps are 1.5 and D = 1.5.
                    Cruise_Time = Time / 3
                ElseIf trapezoid = 0 Then
                    Cruise_Time = 0
                End If
                AccelerationTime = (Time - Cruise_Time) / 2
                Acce_Time = AccelerationTime

                Accele = Veloc / AccelerationTime
                ' Deceleration is the negated acceleration, wherever it is set below too.
                Deceleration = -Veloc / Acce_Time
                Distance = 0.5 * Veloc * (Cruise_Time + Time)


            Else
                If trapezoid = 1 Then

                    ' With acceleration given, each ramp lasts V/A and the cruise is what remains
                    ' of T. Example: V = 1, A = 1, T = 3 gives cruise 1 and D = 2.
                    AccelerationTime = Veloc / Accele
                    Acce_Time = AccelerationTime
                    Cruise_Time = Time - (AccelerationTime + Acce_Time)
                    ' A negative cruise means the two ramps alone take longer than T; for example,
                    ' T = 1.5 with V = A = 1 gives -0.5 and returns 2.
                    If Cruise_Time < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                        Else
                            prompt.Text = "您所输入的’加速度‘达不到您所输入的’速度‘"
                        End If

                        notcommand = True

                        Return 2
                    End If

                    Deceleration = -Accele
                    Distance = 0.5 * Veloc * (Cruise_Time + Time)
                Else


                    ' A triangle leaves no freedom, so the entered acceleration must agree with V
                    ' and T rather than being derived from them.
                    Cruise_Time = 0
                    Distance = 0.5 * Veloc * Time

                    Dim CalTime As Double = 2 * Veloc / Accele
                    ' The 0.00005 tolerance absorbs rounding; V = 1, A = 2 passes only for T
                    ' within 0.00005 of 1.
                    If (Math.Abs(Time - CalTime) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                    & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                    & "1. Velocity" & Chr(13) & Chr(10) _
                                                    & "2. Travel Time" & Chr(13) & Chr(10) _
                                                    & "3. Travel Distance" & Chr(13) & Chr(10) _
                                                    & "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                    & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                    & "1. 速度" & Chr(13) & Chr(10) _
                                                    & "2. 运动时间" & Chr(13) & Chr(10) _
                                                    & "3. 运动距离" & Chr(13) & Chr(10) _
                                                    & "4. 加速度"
                        End If

                        notcommand = True

                        Return 2
                    End If


                    AccelerationTime = (Time - Cruise_Time) / 2
                    Acce_Time = AccelerationTime
                    Accele = Veloc / AccelerationTime
                    Deceleration = -Veloc / Acce_Time

                End If
            End If

            '-------------------------------------------------------------------------------
        ElseIf ErrorCode = 5 Then

            ' Velocity and distance are given and time is derived. With no acceleration, a
            ' trapezoid again gets a cruise of T/3.
            If Accele = 0 Then
                If trapezoid = 1 Then
                    ' From D = 0.5*V*(T/3 + T) = (2/3)*V*T, T = 1.5*D/V. Example: D = 2, V = 1
                    ' gives T = 3, cruise 1, ramps of 1 and A = 1.
                    Time = 1.5 * Distance / Veloc
                    Cruise_Time = Time / 3

                Else
                    Time = 2 * Distance / Veloc
                    Cruise_Time = 0
                End If

                AccelerationTime = (Time - Cruise_Time) / 2
                Acce_Time = AccelerationTime
                Accele = Veloc / AccelerationTime
                Deceleration = -Veloc / Acce_Time

            ElseIf Accele <> 0 Then

                ' Ramps last V/A and the cruise covers the rest of the distance, so T = D/V + V/A.
                ' Example: D = 2, V = 1, A = 1 gives T = 3 and cruise 1.
                If trapezoid = 1 Then
                    AccelerationTime = Veloc / Accele
                    Acce_Time = AccelerationTime
                    Time = Distance / Veloc + AccelerationTime
                    Cruise_Time = Time - 2 * AccelerationTime
                    ' The cruise goes negative when D < V^2/A, meaning the ramps alone would cover
                    ' more than the entered distance.
                    If Cruise_Time < 0 Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered velocity can't be achieved with entered acceleration."
                        Else
                            prompt.Text = "您所输入的’加速度‘达不到您所输入的’速度‘"
                        End If

                        notcommand = True

                        Return 2
                    End If

                Else


                    ' For a triangle, T = 2D/V is fixed by the inputs, so the entered acceleration
                    ' is only checked against 2V/A.
                    Cruise_Time = 0
                    Time = 2 * Distance / Veloc

                    Dim CalTime As Double = 2 * Veloc / Accele

                    If (Math.Abs(Time - CalTime) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                    & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                    & "1. Velocity" & Chr(13) & Chr(10) _
                                                    & "2. Travel Time" & Chr(13) & Chr(10) _
                                                    & "3. Travel Distance" & Chr(13) & Chr(10) _
                                                    & "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                    & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                    & "1. 速度" & Chr(13) & Chr(10) _
                                                    & "2. 运动时间" & Chr(13) & Chr(10) _
                                                    & "3. 运动距离" & Chr(13) & Chr(10) _
                                                    & "4. 加速度"
                        End If

                        notcommand = True

                        Return 2
                    End If

                    AccelerationTime = (Time - Cruise_Time) / 2
                    Acce_Time = AccelerationTime
                    Accele = Veloc / Acce_Time
                    Deceleration = -Veloc / Acce_Time
                End If
            End If

            '-----------------------------------------------------------------------------
        ElseIf ErrorCode = 6 Then ' sole variable time

            ' Distance and time are given and velocity is derived; without acceleration the cruise
            ' share comes from a ratio or the T/3 default.
            If Accele = 0 Then

                If trapezoid = 1 Then
                    Dim Ratio As Double
                    ' With MotionType 2 and a non-zero number in TextBox8, each ramp lasts
                    ' T/Ratio; Ratio = 3 gives the same split as the T/3 default and Ratio = 4
                    ' makes the cruise T/2.
                    If MotionType = 2 AndAlso Double.TryParse(TextBox8.Text, Ratio) AndAlso Ratio <> 0 Then
                        Cruise_Time = Time * (1 - 2 / Ratio)
                    Else
                        Cruise_Time = Time / 3
                    End If
                Else
                    Cruise_Time = 0
                End If

                AccelerationTime = (Time - Cruise_Time) / 2
                Acce_Time = AccelerationTime

                ' The area gives V = 2*D/(Cruise_Time + T). With D = 2, T = 3 and cruise 1: V = 1,
                ' ramps of 1, A = 1.
                Veloc = 2 * Distance / (Cruise_Time + Time)
                Accele = Veloc / AccelerationTime
                Deceleration = -Veloc / Acce_Time

            Else

                ' Acceleration is given, so the peak velocity solves D = V*(T - V/A), rewritten as
                ' V^2 - A*T*V + A*D = 0 and passed to Quadratic_Solver.
                If trapezoid = 1 Then
                    Dim QuadA As Double = 1
                    Dim QuadB As Double = -Time * Accele
                    Dim QuadC As Double = Distance * Accele
                    Dim CalVeloc1 As Double
                    Dim CalVeloc2 As Double
                    Quadratic_Solver(QuadA, QuadB, QuadC, CalVeloc1, CalVeloc2)

                    Dim CalTime1 As Double = CalVeloc1 / Accele
                    Dim CalTime2 As Double = CalVeloc2 / Accele

                    ' A root is usable only if its ramp time V/A is not near zero; if neither is
                    ' usable the move returns 2, and if just one is, that root is taken.
                    If (Math.Abs(CalTime1) < 0.00005) And (Math.Abs(CalTime2) < 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "Equation Can't be solved"
                        Else
                            prompt.Text = "等式无解"
                        End If

                        notcommand = True

                        Return 2
                    ElseIf (Math.Abs(CalTime1) > 0.00005) And (Math.Abs(CalTime2) < 0.00005) Then
                        Veloc = CalVeloc1
                        AccelerationTime = CalTime1
                    ElseIf (Math.Abs(CalTime1) < 0.00005) And (Math.Abs(CalTime2) > 0.00005) Then
                        Veloc = CalVeloc2
                        AccelerationTime = CalTime2
                    Else
                        ' With two usable roots the first is tried and the second is used when the
                        ' first leaves a negative cruise. Example: D = 2, T = 3, A = 1 gives roots
                        ' 1 and 2; V = 1 leaves a cruise of 1, while V = 2 would leave -1.
                        Cruise_Time = Time - 2 * CalTime1
                        Veloc = CalVeloc1
                        AccelerationTime = CalTime1
                        If Cruise_Time < 0 Then
                            Cruise_Time = Time - 2 * CalTime2
                            Veloc = CalVeloc2
                            AccelerationTime = CalTime2
                        End If
                    End If

                Else
                    ' A triangle covering D in T must peak at 2D/T, so the entered acceleration
                    ' has to match 2V/A within the tolerance. Example: D = 2, T = 2 gives V = 2,
                    ' and only A = 2 passes.
                    Veloc = 2 * Distance / Time

                    Dim CalTime As Double = 2 * Veloc / Accele

                    If (Math.Abs(Time - CalTime) > 0.00005) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered acceleration is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                    & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                    & "1. Velocity" & Chr(13) & Chr(10) _
                                                    & "2. Travel Time" & Chr(13) & Chr(10) _
                                                    & "3. Travel Distance" & Chr(13) & Chr(10) _
                                                    & "4. Acceleration"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                    & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                    & "1. 速度" & Chr(13) & Chr(10) _
                                                    & "2. 运动时间" & Chr(13) & Chr(10) _
                                                    & "3. 运动距离" & Chr(13) & Chr(10) _
                                                    & "4. 加速度"
                        End If

                        notcommand = True

                        Return 2
                    End If

                End If
            End If

        ElseIf ErrorCode = 0 Then '--------------------- more than 2 empty input

            ' Too few motion values were given; the trapezoid message asks for two of velocity,
            ' distance and time, and both paths return 1.
            If trapezoid = 1 Then
                If LanguageToolStripBtn.Text = "Chinese Version" Then
                    prompt.Text = "Please Enter any two of the following three." & Chr(13) & Chr(10) _
                                & "1. Velocity" & Chr(13) & Chr(10) _
                                & "2. Travel Distance" & Chr(13) & Chr(10) _
                                & "3. Travel Time"
                Else
                    prompt.Text = "请输入下列三个条件中的任意两项" & Chr(13) & Chr(10) _
                                & "1. 速度" & Chr(13) & Chr(10) _
                                & "2. 运动距离" & Chr(13) & Chr(10) _
                                & "3. 运动时间"
                End If

                notcommand = True

                Return 1
            End If

            ' For a triangle, one of velocity, distance or time is asked for, since the other
            ' branches solve a triangle from one of them together with acceleration.
            If LanguageToolStripBtn.Text = "Chinese Version" Then
                prompt.Text = "Please enter either Velocity or Travel Distance or Travel Time"
            Else
                prompt.Text = "请输入‘运动速度’或‘运动距离’或‘运动时间’"
            End If

            notcommand = True

            Return 1

            '------------------------------------------------------------------------------
        ElseIf ErrorCode = 7 Then ' distance dwell + velocity solved by input variable

            ' Velocity, distance and time are all given, so they are checked against each other
            ' instead of solved. Without acceleration, a trapezoid takes whatever cruise makes the
            ' area match.
            If Accele = 0 Then

                If trapezoid = 1 Then
                    ' The area rule gives cruise = 2D/V - T. Example: D = 2, V = 1, T = 3 gives
                    ' cruise 1; D = 1 with the same V and T gives -1 and returns 2.
                    Cruise_Time = 2 * Distance / Veloc - Time
                Else
                    Cruise_Time = 0
                End If

                If Cruise_Time >= 0 Then

                    AccelerationTime = (Time - Cruise_Time) / 2
                    Acce_Time = AccelerationTime

                    ' For a trapezoid, CalDistance equals D by the choice of cruise above, so the
                    ' distance test decides only for a triangle, where 0.5*V*T must equal D. A
                    ' ramp time below zero, which comes from a cruise longer than T, also fails.
                    Dim CalDistance As Double = 0.5 * Veloc * (Cruise_Time + Time)
                    Accele = Veloc / AccelerationTime

                    If ((Math.Abs(Distance - CalDistance) > 0.00005) Or (AccelerationTime < 0)) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                    & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                    & "1. Velocity" & Chr(13) & Chr(10) _
                                                    & "2. Travel Time" & Chr(13) & Chr(10) _
                                                    & "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’距离‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                      & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                      & "1. 速度" & Chr(13) & Chr(10) _
                                                      & "2. 运动时间" & Chr(13) & Chr(10) _
                                                      & "3. 运动距离"
                        End If
                        notcommand = True
                        Return 2
                    End If
                Else
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                & "1. Velocity" & Chr(13) & Chr(10) _
                                                & "2. Travel Time" & Chr(13) & Chr(10) _
                                                & "3. Travel Distance"
                    Else
                        prompt.Text = "您所输入的’距离‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                & "1. 速度" & Chr(13) & Chr(10) _
                                                & "2. 运动时间" & Chr(13) & Chr(10) _
                                                & "3. 运动距离"
                    End If
                    notcommand = True
                    Return 2
                End If
            Else

                ' With acceleration as well, V/A fixes the ramps, and the entered time must match
                ' D/V + V/A while leaving a non-negative cruise.
                If trapezoid = 1 Then
                    AccelerationTime = Veloc / Accele
                    Acce_Time = AccelerationTime
                    ' CalTime, D/V + V/A, is compared against the entered T. With D = 2, V = 1
                    ' and A = 1, only T = 3 passes.
                    Dim CalTime As Double = Distance / Veloc + AccelerationTime
                    Cruise_Time = Time - 2 * AccelerationTime

                    If ((Math.Abs(CalTime - Time) > 0.00005) Or (Cruise_Time < 0)) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                    & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                    & "1. Velocity" & Chr(13) & Chr(10) _
                                                    & "2. Travel Time" & Chr(13) & Chr(10) _
                                                    & "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’距离‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                     & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                     & "1. 速度" & Chr(13) & Chr(10) _
                                                     & "2. 运动时间" & Chr(13) & Chr(10) _
                                                     & "3. 运动距离"
                        End If
                        notcommand = True

                        Return 2

                    End If

                    Deceleration = -Accele
                    Distance = 0.5 * Veloc * (Cruise_Time + Time)

                Else
                    ' A triangle must satisfy both T = 2V/A and D = 0.5*V*T; if either is off by
                    ' more than 0.00005, the method returns 2.
                    Cruise_Time = 0
                    Dim CalDistance As Double = 0.5 * Veloc * Time
                    Dim CalTime As Double = 2 * Veloc / Accele

                    If ((Math.Abs(Time - CalTime) > 0.00005) Or (Math.Abs(CalDistance - Distance) > 0.00005)) Then
                        If LanguageToolStripBtn.Text = "Chinese Version" Then
                            prompt.Text = "The entered distance is not consistent with entered velocity and entered time." & Chr(13) & Chr(10) _
                                                    & "Pleae Enter Either two of the following" & Chr(13) & Chr(10) _
                                                    & "1. Velocity" & Chr(13) & Chr(10) _
                                                    & "2. Travel Time" & Chr(13) & Chr(10) _
                                                    & "3. Travel Distance"
                        Else
                            prompt.Text = "您所输入的’加速度‘与您所输入的’速度‘和’时间‘不一致." & Chr(13) & Chr(10) _
                                                         & "请输入下列条件中的任意两项" & Chr(13) & Chr(10) _
                                                         & "1. 速度" & Chr(13) & Chr(10) _
                                                         & "2. 运动时间" & Chr(13) & Chr(10) _
                                                         & "3. 运动距离" & Chr(13) & Chr(10) _
                                                         & "4. 加速度"
                        End If

                        notcommand = True

                        Return 2
                    End If

                    AccelerationTime = (Time - Cruise_Time) / 2
                    Acce_Time = AccelerationTime
                    Accele = Veloc / AccelerationTime
                    Deceleration = -Veloc / Acce_Time

                End If

            End If

        Else
            ' A case code not handled above gives a generic error and return 1.
            If LanguageToolStripBtn.Text = "Chinese Version" Then
                prompt.Text = "Error"
            Else
                prompt.Text = "错误"
            End If
            notcommand = True

            Return 1
        End If

        ' After any successful branch the acceleration is capped: above 100000 the profile is
        ' refused with return 1, otherwise the prompt is cleared and 0 is returned.
        If Accele > 100000 Then
            prompt.Text = "Required Acceleration Too High"
            notcommand = True
            Return 1
        Else
            notcommand = True
            prompt.Text = ""
            Return 0
        End If

    End Function

End Class
