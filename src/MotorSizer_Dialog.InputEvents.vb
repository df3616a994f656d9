' Recalculates a single move profile whenever one of the dialog's inputs changes and
' calcParameters returns 0; otherwise it paints the edited box yellow, provided _textbox() is
' true. Three motion-type radio handlers enable, disable and zero the inputs that each type uses.
' The slider and TextBox8 are kept in step in tenths. The overall page loads a motor's data file
' into the form and into selectedMotorAll, sizes it with a safety factor and selects it in
' ComboBox2. ComboBox2's own selection event leads back to the loader and is stopped by the name
' kept in the last slot. Text boxes are usually read with a leading "0", so an empty box counts as
' zero.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layout after ShowSelectedMotorAll: slots 0 to 14 hold the motor's file data, 15 thermal
    ''' conductance, 16 continuous power divided by 100, 17 thermal resistance, 18 to 21 the Ic, Ip,
    ''' VBus and coil temperature boxes, and 22 the motor name.
    ''' </summary>
    Public selectedMotorAll(22) As String

    ''' <summary>
    ''' Shown and enabled together with TextBox8 and the slider, only for motion type 2.
    ''' </summary>
    Friend WithEvents Label95 As System.Windows.Forms.Label

    Private Sub Distance_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Distance_TextBox.TextChanged
        ' Only the distance input chooses between the S-curve and plain calculation from cbSCurve;
        ' the other inputs always use calcSingle. clrTBColor afterwards clears every yellow mark,
        ' including marks left by other boxes.
        If (calcParameters = 0) Then
            If (cbSCurve.Checked = True) Then
                calcSingle_S_Curve()
            Else
                calcSingle()
            End If
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor() 'add this to get rid of the calculating stage 
        Else
            ' When calcParameters gives a non-zero result, no calculation runs, so the previous
            ' results stay on screen.
            If (_textbox()) Then
                Distance_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    Private Sub Acceleration_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceleration_TextBox.TextChanged
        If (calcParameters() = 0) Then
            calcSingle()
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor() 'add this to get rid of the calculating stage 
        Else
            If (_textbox()) Then
                Acceleration_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    Private Sub Mass_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        If (calcParameters() = 0) Then
            calcSingle()
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor() 'add this to get rid of the calculating stage 
        Else
            If (_textbox()) Then
                Mass_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    Private Sub Friction_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Friction_TextBox.TextChanged
        If (calcParameters() = 0) Then
            calcSingle()
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor() 'add this to get rid of the calculating stage 
        Else
            If (_textbox()) Then
                Friction_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    Private Sub Ambient_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ambient_TextBox.TextChanged
        If (calcParameters() = 0) Then
            calcSingle()
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        Else
            If (_textbox()) Then
                Ambient_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
    ''' <summary>
    ''' The reactive force, the stroke and the two unit lists recalculate like the other inputs.
    ''' </summary>
    Private Sub Opposing_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opposing_TextBox.TextChanged, Stroke_TextBox.TextChanged, Label3.SelectedIndexChanged, Label5.SelectedIndexChanged
        ' Shared by two text boxes and two unit lists. The TypeOf test keeps the yellow mark on
        ' text boxes, so a failing unit change marks nothing.
        If (calcParameters() = 0) Then
            calcSingle()
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        ElseIf (_textbox()) And TypeOf sender Is TextBox Then
            CType(sender, TextBox).BackColor = Color.Yellow
        End If
    End Sub
    Private Sub SFactor_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFactor_ComboBox.SelectedIndexChanged
        ' A new safety factor only recalculates. There is no yellow mark on failure and no
        ' ComboBox1 refresh.
        If (calcParameters() = 0) Then
            calcSingle()
        End If
    End Sub
    Private Sub applicationtype_radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles applicationtype_radio.CheckedChanged
        ' notcommand is held False while the controls below change and is set back to True at the
        ' end. The Text assignments raise those boxes' TextChanged handlers inside that window.
        notcommand = False
        MotionType = 2
        motiontype_TrackBar.Visible = True
        motiontype_TrackBar.Enabled = True
        TextBox8.Enabled = True
        TextBox8.Visible = True
        Label95.Enabled = True
        Label95.Visible = True
        DwellTime_TextBox.Enabled = True
        Triangle_RadioButton.Enabled = True

        ' Type 2 takes a travel time, so velocity and acceleration are set to "0" and locked.
        Velocity_TextBox.Text = "0"
        Velocity_TextBox.Enabled = False
        TravelTime_TextBox.Enabled = True
        Distance_TextBox.Enabled = True
        Acceleration_TextBox.Text = "0"
        Acceleration_TextBox.Enabled = False
        Mass_TextBox.Enabled = True
        Friction_TextBox.Enabled = True
        Ambient_TextBox.Enabled = True
        SFactor_ComboBox.Enabled = True

        GroupBox5.Visible = True
        GroupBox5.Enabled = True
        GroupBox11.Visible = True
        GroupBox11.Enabled = True

        notcommand = True
        ' Of the three motion-type handlers, only this one recalculates at the end, and only when
        ' _textbox() is also true.
        If calcParameters() = 0 And _textbox() Then
            calcSingle()
        End If

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        notcommand = False
        ' Type 3 takes a velocity. Travel time is zeroed and locked, the trapezoid is forced and
        ' the triangle disabled, and the slider and TextBox8 are hidden.
        MotionType = 3

        motiontype_TrackBar.Visible = False
        motiontype_TrackBar.Enabled = False

        TextBox8.Enabled = False
        TextBox8.Visible = False
        Label95.Enabled = False
        Label95.Visible = False
        Triangle_RadioButton.Enabled = False
        Trapezoid_RadioButton.Checked = True

        DwellTime_TextBox.Enabled = True
        Velocity_TextBox.Enabled = True
        TravelTime_TextBox.Text = "0"
        TravelTime_TextBox.Enabled = False
        Distance_TextBox.Enabled = True
        Acceleration_TextBox.Text = "0"
        Acceleration_TextBox.Enabled = False
        Mass_TextBox.Enabled = True
        Friction_TextBox.Enabled = True
        Ambient_TextBox.Enabled = True
        SFactor_ComboBox.Enabled = True
        notcommand = True

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        notcommand = False
        ' Type 1 enables every input without clearing any value, hides GroupBox5 and GroupBox11,
        ' and does not recalculate.
        MotionType = 1
        TextBox8.Enabled = False
        TextBox8.Visible = False
        Label95.Enabled = False
        Label95.Visible = False
        motiontype_TrackBar.Enabled = False
        motiontype_TrackBar.Visible = False

        Triangle_RadioButton.Enabled = True
        DwellTime_TextBox.Enabled = True
        Velocity_TextBox.Enabled = True
        TravelTime_TextBox.Enabled = True
        Distance_TextBox.Enabled = True
        Acceleration_TextBox.Enabled = True
        Mass_TextBox.Enabled = True
        Friction_TextBox.Enabled = True
        Ambient_TextBox.Enabled = True
        SFactor_ComboBox.Enabled = True
        GroupBox5.Visible = False
        GroupBox5.Enabled = False
        GroupBox11.Visible = False
        GroupBox11.Enabled = False
        notcommand = True
    End Sub

    Private Sub motiontype_TrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motiontype_TrackBar.Scroll
        ' The slider works in tenths: a value of 15 shows "1.5". Setting the text raises
        ' TextBox8_TextChanged, which may already call calcSingle, so one scroll step can
        ' calculate twice.
        TextBox8.Text = (motiontype_TrackBar.Value / 10).ToString
        calcSingle()
    End Sub
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ' A dwell time typed as ".5" is turned into "0.5" whenever TextBox8 changes.
        If (DwellTime_TextBox.Text.StartsWith(".")) Then
            DwellTime_TextBox.Text = "0" & DwellTime_TextBox.Text
        End If
        ' An empty box gives LastOrDefault the null character, which equals Nothing. Text ending
        ' in "." is still being typed. Both skip the conversion, so "2." waits for "2.5".
        If (Not TextBox8.Text.LastOrDefault = Nothing And Not TextBox8.Text.LastOrDefault = ".") Then
            ' "2.5" times 10 is 25. The slider moves only when this lies within its Minimum and
            ' Maximum; otherwise the box keeps the typed value and nothing is recalculated.
            If ((Convert.ToInt32((CDbl(TextBox8.Text)) * 10) <= motiontype_TrackBar.Maximum) And (Convert.ToInt32((CDbl(TextBox8.Text)) * 10) >= motiontype_TrackBar.Minimum)) Then
                motiontype_TrackBar.Value = Convert.ToInt32(Convert.ToDouble(TextBox8.Text) * 10)
                If calcParameters() = 0 And _textbox() Then
                    calcSingle()
                End If

            End If
        End If
    End Sub

    Private Sub TextBox8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        ' Once the box holds a dot, only digits pass, so at most one dot can be typed. Backspace,
        ' code 8, always passes.
        Dim validInput As String = "0123456789."
        Dim c As String
        If (TextBox8.Text.Contains(".")) Then
            validInput = "0123456789"
        End If
        c = Asc(e.KeyChar)
        If (validInput.IndexOf(e.KeyChar) = -1 And c <> 8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub MountingAngle_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MountingAngle_TextBox.TextChanged
        If (_textbox()) Then
            ' notcommand is False only while the direction radio buttons are set.
            notcommand = False
            ' The "0" prefix makes "" read as 0 and "45" as "045", which is 45. At exactly 0 or
            ' 180, neither direction is checked.
            If ((CDbl("0" & MountingAngle_TextBox.Text) = 0) Or (CDbl("0" & MountingAngle_TextBox.Text) = 180)) Then
                Up_RadioButton.Checked = False
                Down_RadioButton.Checked = False
            Else
                ' Mod 360 sorts other angles: 30 gives Up and 200 gives Down. 360 leaves 0 and 540
                ' leaves 180, and neither is strictly between 0 and 180, so both give Down.
                If ((CDbl("0" & MountingAngle_TextBox.Text) Mod 360) > 0 And (CDbl("0" & MountingAngle_TextBox.Text) Mod 360) < 180) Then
                    Up_RadioButton.Checked = True
                    Down_RadioButton.Checked = False
                Else
                    Up_RadioButton.Checked = False
                    Down_RadioButton.Checked = True
                End If
            End If
            notcommand = True
            If (calcParameters() = 0) Then
                calcSingle()
                ComboBox1_SelectedIndexChanged(Nothing, Nothing)
                clrTBColor() 'add this to get rid of the calculating stage 
            Else
                ' No second _textbox() test is needed here because the outer test already passed.
                MountingAngle_TextBox.BackColor = Color.Yellow
            End If
        End If
        ' Runs even when _textbox() is false, so the arrow follows every edit of the angle.
        updateArrow()
    End Sub

    Sub updateArrow()
        ' The angle goes through as text with the same "0" prefix, so DrawArrow gets "0" rather
        ' than an empty string for an empty box.
        DrawArrow(Arrow_PictureBox, "0" & MountingAngle_TextBox.Text, 15)
    End Sub
    Private Sub MountingAngle_TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MountingAngle_TextBox.KeyPress
        ' Same filter as TextBox8: at most one typed dot, and backspace is allowed.
        Dim validInput As String = "0123456789."
        Dim c As String
        If (MountingAngle_TextBox.Text.Contains(".")) Then
            validInput = "0123456789"
        End If
        c = Asc(e.KeyChar)
        If (validInput.IndexOf(e.KeyChar) = -1 And c <> 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the yellow marks from all eleven input boxes, including Stroke_TextBox.
    ''' </summary>
    Private Sub clrTBColor()
        MountingAngle_TextBox.BackColor = SystemColors.Window
        DwellTime_TextBox.BackColor = SystemColors.Window
        Velocity_TextBox.BackColor = SystemColors.Window
        TravelTime_TextBox.BackColor = SystemColors.Window
        Distance_TextBox.BackColor = SystemColors.Window
        Acceleration_TextBox.BackColor = SystemColors.Window
        Mass_TextBox.BackColor = SystemColors.Window
        Friction_TextBox.BackColor = SystemColors.Window
        Opposing_TextBox.BackColor = SystemColors.Window
        Ambient_TextBox.BackColor = SystemColors.Window
        Stroke_TextBox.BackColor = SystemColors.Window
    End Sub
    ''' <summary>
    ''' Returns True only when none of the ten listed boxes is yellow and at least one of the values
    ''' tested below is positive. Stroke_TextBox is in neither test, and Ambient_TextBox only in the
    ''' colour test.
    ''' </summary>
    Private Function chkTB() As Boolean
        Dim result As Boolean = True
        Dim Opposing As String = ""
        result = result And (MountingAngle_TextBox.BackColor = SystemColors.Window)
        result = result And (DwellTime_TextBox.BackColor = SystemColors.Window)
        result = result And (Velocity_TextBox.BackColor = SystemColors.Window)
        result = result And (TravelTime_TextBox.BackColor = SystemColors.Window)
        result = result And (Distance_TextBox.BackColor = SystemColors.Window)
        result = result And (Acceleration_TextBox.BackColor = SystemColors.Window)
        result = result And (Mass_TextBox.BackColor = SystemColors.Window)
        result = result And (Friction_TextBox.BackColor = SystemColors.Window)
        result = result And (Opposing_TextBox.BackColor = SystemColors.Window)
        result = result And (Ambient_TextBox.BackColor = SystemColors.Window)
        ' A negative force fails with the prefix, because "-5" becomes "0-5", and the second try
        ' gives -5. Text such as "abc" fails both tries and becomes "0". The result is kept as a
        ' string and converted again in the final test.
        Try
            Opposing = CDbl("0" & Opposing_TextBox.Text)
        Catch ex As Exception
            Try
                Opposing = CDbl(Opposing_TextBox.Text)
            Catch ex1 As Exception
                Opposing = "0"
            End Try
        End Try

        ' With every tested box empty or zero, the result is False even when nothing is yellow.
        result = result And (CDbl("0" & MountingAngle_TextBox.Text) > 0 _
                             Or CDbl("0" & DwellTime_TextBox.Text) > 0 _
                             Or CDbl("0" & Velocity_TextBox.Text) > 0 _
                             Or CDbl("0" & TravelTime_TextBox.Text) > 0 _
                             Or CDbl("0" & Distance_TextBox.Text) > 0 _
                             Or CDbl("0" & Acceleration_TextBox.Text) > 0 _
                             Or CDbl("0" & Mass_TextBox.Text) > 0 _
                             Or CDbl("0" & Friction_TextBox.Text) > 0 _
                             Or CDbl(Opposing) > 0)
        Return result
    End Function

    Private Sub Prof_tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prof_tab.SelectedIndexChanged

    End Sub

    Private Sub CalVelocity_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalVelocity_TextBox.TextChanged

    End Sub

    Private Sub CalTravelTime_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalTravelTime_TextBox.TextChanged, CalMass_TextBox.TextChanged

    End Sub

    Private Sub PictureBox7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseEnter, next_pic.MouseEnter, prev_pic.MouseEnter
        ' sender is late-bound, so the same code frames PictureBox7, next_pic and prev_pic while
        ' the pointer is over them.
        sender.BorderStyle = BorderStyle.FixedSingle
        sender.Refresh()
    End Sub

    Private Sub PictureBox7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseLeave, next_pic.MouseLeave, prev_pic.MouseLeave
        ' Under Mono a new border style makes a new window, and the old one reports a leave while
        ' the pointer is still over the picture; only a real leave takes the frame off.
        If sender.ClientRectangle.Contains(sender.PointToClient(Control.MousePosition)) Then Exit Sub
        sender.BorderStyle = BorderStyle.None
        sender.Refresh()
    End Sub

    Private Sub PictureBox7_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox7.MouseUp

    End Sub

    Private Sub ContForceAll_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContForceAll_TextBox.TextChanged

    End Sub

    Private Sub CalSFactorAll_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalSFactorAll_TextBox.TextChanged
    End Sub

    Private Sub WindowAll_ComboBox_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowAll_ComboBox.Scroll
        ' Runs on every scroll step. As in calcAll, nothing is recommended before an overall
        ' calculation has given a continuous force.
        If Val(ContForceAll_TextBox.Text) <> 0 Then
            ' The guard tests only the continuous force, using Val, which reads a leading number.
            ' The four arguments are converted with CDbl.
            Recommend_Motor_L(CDbl(PeakForceAll_TextBox.Text), CDbl(ContForceAll_TextBox.Text), CDbl(MaxVelAll_TextBox.Text), CDbl(FpMaxVel_TextBox.Text))
        End If
        ' The label shows the raw slider value, so 20 reads "20 %".
        Label144.Text = Convert.ToString(WindowAll_ComboBox.Value) & " %"
    End Sub

    ''' <summary>
    ''' "Add upper limit" of the overall page: enables the window and recommends again.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        ' Calling the scroll handler directly recommends again and refreshes Label144 both when
        ' the box is checked and when it is unchecked.
        WindowAll_ComboBox.Enabled = CheckBox17.Checked
        WindowAll_ComboBox_Scroll(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Loads Motors\&lt;name&gt;.txt under CurrentDirectory, shows its values, copies them into
    ''' selectedMotorAll (indices 0 to 22 are written, so that array needs at least 23 slots), then
    ''' selects the motor in ComboBox2.
    ''' </summary>
    Private Sub ShowSelectedMotorAll(ByVal selectedMotor As String)
        Dim costCalc As Double
        Dim numberOfColumnAll = 100
        ' A local buffer of 101 slots, 0 to 100, for FileRead. Slot 0 is not read here.
        Dim selectedMotorAll1(numberOfColumnAll) As String
        Dim ColumnAll = 0
        Dim line_contentall As String
        line_contentall = selectedMotor
        ' For the name "X", the path is CurrentDirectory & "\Motors\X.txt".
        Dim filename As String = (CurrentDirectory & "\Motors\" & line_contentall & ".txt")
        Dim temp1, temp2 As Double
        Dim RecordsCount As Integer

        ' Only these type names use the common record layout, and VOICE has its own below. Any
        ' other type, or a missing file, loads nothing, but sizing below still runs with whatever
        ' the form already holds.
        If My.Computer.FileSystem.FileExists(filename) And ((MotorTypeAll_ComboBox.Text = "ALL") Or (MotorTypeAll_ComboBox.Text = "IRON") Or (MotorTypeAll_ComboBox.Text = "IRONLESS") Or (MotorTypeAll_ComboBox.Text = "AWM") Or (MotorTypeAll_ComboBox.Text = "AHM") Or (MotorTypeAll_ComboBox.Text = "AJM") Or (MotorTypeAll_ComboBox.Text = "AKM") Or (MotorTypeAll_ComboBox.Text = "AQM") Or (MotorTypeAll_ComboBox.Text = "AUM") Or (MotorTypeAll_ComboBox.Text = "ACM") Or (MotorTypeAll_ComboBox.Text = "DDR")) Then
            FileRead(filename, selectedMotorAll1, RecordsCount)
            ' The buffer must report at least 16 records before any value is shown.
            If (RecordsCount > 15) Then
                PeakForceAll.Text = selectedMotorAll1(1)
                ContinuousForceAll.Text = selectedMotorAll1(2)
                PeakPowerAll.Text = selectedMotorAll1(3)
                ContinuousPowerAll.Text = selectedMotorAll1(4)
                PeakCurrentAll.Text = selectedMotorAll1(5)
                ContinuousCurrentAll.Text = selectedMotorAll1(6)
                ForceConstantAll.Text = selectedMotorAll1(7)
                If (MotorTypeAll_ComboBox.Text = "DDR") Then
                    ' DDR back-EMF is scaled by 30/π: a file value of 1.0 shows as 9.549.
                    ' selectedMotorAll(7) still receives the unscaled file value.
                    BackEMFConstantAll.Text = (CDbl(selectedMotorAll1(8)) * 30 / PI).ToString("0.000")
                Else
                    BackEMFConstantAll.Text = selectedMotorAll1(8)
                End If
                PhaseResistanceAll.Text = selectedMotorAll1(9)
                PhaseInductanceAll.Text = selectedMotorAll1(10)
                MotorConstantAll.Text = selectedMotorAll1(11)
                CoilWeightBAll.Text = selectedMotorAll1(12)
                CoilLengthBAll.Text = selectedMotorAll1(13)
                CoilWeightAAll.Text = selectedMotorAll1(14)
                CoilLengthAAll.Text = selectedMotorAll1(15)
                ' Kept for slot 16, which is continuous power divided by 100: 250 gives "2.50".
                costCalc = CDbl(ContinuousPowerAll.Text)
                ThermalResistAll_TextBox.Text = selectedMotorAll1(16)
                ' Conductance is 1 divided by thermal resistance: 0.5 gives "2.00".
                ThermalCondAll_TextBox.Text = (1 / CDbl(selectedMotorAll1(16))).ToString("0.00")
                ' Slots 0 to 14 take file records 1 to 15, each shifted down by one.
                selectedMotorAll(0) = selectedMotorAll1(1)
                selectedMotorAll(1) = selectedMotorAll1(2)
                selectedMotorAll(2) = selectedMotorAll1(3)
                selectedMotorAll(3) = selectedMotorAll1(4)
                selectedMotorAll(4) = selectedMotorAll1(5)
                selectedMotorAll(5) = selectedMotorAll1(6)
                selectedMotorAll(6) = selectedMotorAll1(7)
                selectedMotorAll(7) = selectedMotorAll1(8)
                selectedMotorAll(8) = selectedMotorAll1(9)
                selectedMotorAll(9) = selectedMotorAll1(10)
                selectedMotorAll(10) = selectedMotorAll1(11)
                selectedMotorAll(11) = selectedMotorAll1(12)
                selectedMotorAll(12) = selectedMotorAll1(13)
                selectedMotorAll(13) = selectedMotorAll1(14)
                selectedMotorAll(14) = selectedMotorAll1(15)
                selectedMotorAll(15) = (1 / CDbl(selectedMotorAll1(16))).ToString("0.00")
                selectedMotorAll(16) = (costCalc / 100).ToString("0.00")
                selectedMotorAll(17) = selectedMotorAll1(16)
                selectedMotor_bool = True
            Else
                MsgBox("The Library Selected does not have enough data!!!")
            End If
        ElseIf (My.Computer.FileSystem.FileExists(filename) And (MotorTypeAll_ComboBox.Text = "VOICE")) Then
            ' The VOICE layout takes coil weight B from record 16, coil length B from 18 and
            ' thermal resistance from 20. The guard still checks only for more than 15 records.
            FileRead(filename, selectedMotorAll1, RecordsCount)
            If (RecordsCount > 15) Then
                PeakForceAll.Text = selectedMotorAll1(1)
                ContinuousForceAll.Text = selectedMotorAll1(2)
                PeakPowerAll.Text = selectedMotorAll1(3)
                ContinuousPowerAll.Text = selectedMotorAll1(4)
                PeakCurrentAll.Text = selectedMotorAll1(5)
                ContinuousCurrentAll.Text = selectedMotorAll1(6)
                ForceConstantAll.Text = selectedMotorAll1(7)
                BackEMFConstantAll.Text = selectedMotorAll1(8)
                PhaseResistanceAll.Text = selectedMotorAll1(9)
                PhaseInductanceAll.Text = selectedMotorAll1(10)
                MotorConstantAll.Text = selectedMotorAll1(11)
                CoilWeightBAll.Text = selectedMotorAll1(16)
                CoilLengthBAll.Text = selectedMotorAll1(18)
                CoilWeightAAll.Text = selectedMotorAll1(13)
                CoilLengthAAll.Text = selectedMotorAll1(15)
                costCalc = CDbl(ContinuousPowerAll.Text)
                ThermalResistAll_TextBox.Text = selectedMotorAll1(20)
                ThermalCondAll_TextBox.Text = (1 / CDbl(selectedMotorAll1(20))).ToString("0.00")
                'output for combobox
                selectedMotorAll(0) = selectedMotorAll1(1)
                selectedMotorAll(1) = selectedMotorAll1(2)
                selectedMotorAll(2) = selectedMotorAll1(3)
                selectedMotorAll(3) = selectedMotorAll1(4)
                selectedMotorAll(4) = selectedMotorAll1(5)
                selectedMotorAll(5) = selectedMotorAll1(6)
                selectedMotorAll(6) = selectedMotorAll1(7)
                selectedMotorAll(7) = selectedMotorAll1(8)
                selectedMotorAll(8) = selectedMotorAll1(9)
                selectedMotorAll(9) = selectedMotorAll1(10)
                selectedMotorAll(10) = selectedMotorAll1(11)
                selectedMotorAll(11) = selectedMotorAll1(16)
                selectedMotorAll(12) = selectedMotorAll1(18)
                selectedMotorAll(13) = selectedMotorAll1(13)
                selectedMotorAll(14) = selectedMotorAll1(15)
                ' Conductance and resistance come from the text boxes, so they hold the displayed
                ' text: the conductance rounded to two decimals and the resistance as read from
                ' the file.
                selectedMotorAll(15) = ThermalCondAll_TextBox.Text
                selectedMotorAll(16) = (costCalc / 100).ToString("0.00")
                selectedMotorAll(17) = ThermalResistAll_TextBox.Text
                selectedMotor_bool = True
            Else
                MsgBox("ERROR ComboboxFILENAME!!!")
            End If
        End If
        ' "20%" gives 1.2. Any text not listed falls back to 1.5.
        If (SFactorAll_ComboBox.Text = "5%") Then
            Safety_Factor_var = 1.05
        ElseIf (SFactorAll_ComboBox.Text = "10%") Then
            Safety_Factor_var = 1.1
        ElseIf (SFactorAll_ComboBox.Text = "20%") Then
            Safety_Factor_var = 1.2
        ElseIf (SFactorAll_ComboBox.Text = "30%") Then
            Safety_Factor_var = 1.3
        ElseIf (SFactorAll_ComboBox.Text = "40%") Then
            Safety_Factor_var = 1.4
        ElseIf (SFactorAll_ComboBox.Text = "40%") Then
            Safety_Factor_var = 1.4
        ElseIf (SFactorAll_ComboBox.Text = "50%") Then
            Safety_Factor_var = 1.5
        ElseIf (SFactorAll_ComboBox.Text = "60%") Then
            Safety_Factor_var = 1.6
        ElseIf (SFactorAll_ComboBox.Text = "70%") Then
            Safety_Factor_var = 1.7
        ElseIf (SFactorAll_ComboBox.Text = "80%") Then
            Safety_Factor_var = 1.8
        ElseIf (SFactorAll_ComboBox.Text = "90%") Then
            Safety_Factor_var = 1.9
        ElseIf (SFactorAll_ComboBox.Text = "100%") Then
            Safety_Factor_var = 2.0
        Else : Safety_Factor_var = 1.5
        End If
        ' The motor is checked against the totals of all profiles with that factor.
        Cal_Motor_Appl(True, Safety_Factor_var, PolePitch(selectedMotor), selectedMotor)
        ' Slots 18 to 21 are read after Cal_Motor_Appl returns, so they hold whatever those boxes
        ' show at that point.
        selectedMotorAll(18) = IcAll_TextBox.Text
        selectedMotorAll(19) = IpAll_TextBox.Text
        selectedMotorAll(20) = VBusAll_TextBox.Text
        selectedMotorAll(21) = CoilTempAll_TextBox.Text
        ' The name is stored even when no file was loaded, so the guard in ComboBox2's handler
        ' stops the feedback in every case.
        selectedMotorAll(22) = selectedMotor
        ' ComboBox2 is rebuilt for the motor type before the search. The first item matching the
        ' name is selected, which raises its SelectedIndexChanged if the index changes. If nothing
        ' matches, the selection is left as rebuilt. The drive is sized for the motor in ComboBox2.
        ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        For i = 0 To ComboBox2.Items.Count - 1
            If (ComboBox2.Items(i).ToString = selectedMotor) Then
                ComboBox2.SelectedIndex = i
                Exit For
            End If
        Next
        ' The RFQ refresh and drive sizing run after the ComboBox2 selection has settled.
        RFQrefresh_Button_Click(Nothing, Nothing)
        SizeDrive()
    End Sub

    ''' <summary>
    ''' Shows and checks the overall motor picked in ListBox_RecommendAll, whose entries start with
    ''' the motor name, or in ComboBox2. ShowSelectedMotorAll selects the same name in ComboBox2,
    ''' which ends here at once.
    ''' </summary>
    Private Sub ListBox_RecommendAll_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_RecommendAll.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        ' sender is late-bound. A cleared selection, index -1, is ignored.
        If sender.SelectedIndex < 0 Then Return
        If sender Is ListBox_RecommendAll Then
            selectedMotorAll_index = ListBox_RecommendAll.SelectedIndex
            ' Only the first word of the entry is used, so "M1 120 N" loads "M1".
            ShowSelectedMotorAll(ListBox_RecommendAll.SelectedItem.ToString.Split(" "c)(0))
        ElseIf ComboBox2.SelectedItem.ToString <> selectedMotorAll(22) Then
            ' Loads only when the picked name differs from the last name loaded. This is also what
            ' ends the feedback from ShowSelectedMotorAll.
            ShowSelectedMotorAll(ComboBox2.SelectedItem.ToString)
        End If
    End Sub


End Class
