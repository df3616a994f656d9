Imports System.IO
Imports ZedGraph

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

#Region "Design Form Variables"

    Friend WithEvents MotorTypeAll_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents rbSuperSonic_all As System.Windows.Forms.RadioButton
#End Region

#Region "Imported Functions"

    ''' <summary>
    ''' Checks the motor against the entered loads and fills the current, coil temperature, bus
    ''' voltage and margin boxes, then sets the result label. A forced motor name skips the list
    ''' selection and the empty-input prompt. A parse failure is shown in a message box.
    ''' </summary>
    Private Sub Cal_Motor_Appl(ByVal All As Boolean, ByVal safetyfactor As Double, ByVal electralCyc As Integer, Optional ByVal selectedMotor_forced As String = Nothing)

        'Checks the selected motor against the application inputs

        Dim selectedMotor As String
        Dim motorParts() As String
        Dim dcBusVoltage As Double
        Dim coilTemperature As Double

        Try
            If ListBox_RecommendAll.SelectedIndex >= 0 Or selectedMotor_forced IsNot Nothing Then
                If selectedMotor_forced <> Nothing Then
                    selectedMotor = selectedMotor_forced
                Else
                    selectedMotor = CStr(ListBox_RecommendAll.Items(ListBox_RecommendAll.SelectedIndex))
                    ' List entries carry the motor name as their first space-separated token; the
                    ' rest of the entry is dropped.
                    motorParts = selectedMotor.Split(" ")
                    selectedMotor = motorParts(0)
                End If

                If ContForceAll_TextBox.Text = "0" And selectedMotor_forced Is Nothing Then
                    If LanguageToolStripBtn.Text = "Chinese Version" Then
                        MsgBox("Please fill in all the data then choose a motor. ", MsgBoxStyle.OkOnly)
                    Else
                        MsgBox("请填入所有数据，然后选择一个电机 ", MsgBoxStyle.OkOnly)
                    End If
                Else
                    Dim contPower As Double = CDbl(ContinuousPowerAll.Text)
                    Dim phaseRes As Double = CDbl(PhaseResistanceAll.Text)
                    Dim contForce As Double = CDbl(ContForceAll_TextBox.Text)
                    Dim forceConst As Double = CDbl(ForceConstantAll.Text)
                    Dim ambientTemp As Double = CDbl(CalAmbient_TextBox.Text)
                    ' Example: a continuous power of 50 gives a dissipation of 0.5.
                    Dim dissipation As Double = contPower / 100
                    Dim coilTemp As Double

                    ' The denominator is dissipation minus the heating term times 0.00393, so it
                    ' must stay positive. At or past that point the rise has no finite value and
                    ' coilTemp is set to 0. Example: R=2 and 3 A of continuous current give
                    ' 0.75*2*9=13.5. With dissipation 0.5 the rise is 13.5/(0.5-0.053)=30.2, so
                    ' ambient 25 gives 55.2.
                    If dissipation - 0.75 * phaseRes * (contForce / forceConst) * (contForce / forceConst) * 0.00393 > 0 Then
                        coilTemp = 0.75 * phaseRes * (contForce / forceConst) * (contForce / forceConst) / (dissipation - 0.75 * phaseRes * (contForce / forceConst) * (contForce / forceConst) * 0.00393) + ambientTemp
                    Else
                        coilTemp = 0
                    End If

                    Dim undersized As Boolean = False
                    Dim undersizeMsg As String = "电机型号过小，因为: " & Environment.NewLine
                    Dim msgIndex As Integer = 1
                    ' Peak current times resistance plus back EMF at top speed. Example: 200/10 A
                    ' * 2 ohm + 5 * 2 = 50.
                    Dim busVoltage As Double = CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text) * CDbl(PhaseResistanceAll.Text) + CDbl(BackEMFConstantAll.Text) * CDbl(MaxVelAll_TextBox.Text)
                    ' Percent by which the weaker of the continuous and peak ratings exceeds what
                    ' is required. Example: 120/100 and 300/200 give min(1.2, 1.5)-1 = 20. The
                    ' value is negative when a rating falls short, and CInt rounds halves to even.
                    Dim margin As Integer = CInt((Math.Min(Convert.ToDouble(ContinuousForceAll.Text) / Convert.ToDouble(ContForceAll_TextBox.Text), Convert.ToDouble(PeakForceAll.Text) / Convert.ToDouble(PeakForceAll_TextBox.Text)) - 1) * 100)

                    TextBox15.Text = Convert.ToString(margin)
                    ' Load factors in percent, as for the single profile.
                    txtRMSLF_ALL.Text = (ContForceAll_TextBox.Text / ContinuousForceAll.Text * 100).ToString("0.000")
                    txtPEALLF_ALL.Text = (PeakForceAll_TextBox.Text / PeakForceAll.Text * 100).ToString("0.000")
                    CoilTempAll_TextBox.Text = coilTemp.ToString("0.00")
                    IcAll_TextBox.Text = (CDbl(ContForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)).ToString("0.00")
                    IpAll_TextBox.Text = (CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)).ToString("0.00")
                    VBusAll_TextBox.Text = busVoltage.ToString("0.00")

                    ' Zero here comes from the runaway case above and is treated as undersized
                    ' too.
                    If coilTemp > 100 Or coilTemp = 0 Then
                        CoilTempAll_TextBox.Text = "<undersized> " & coilTemp.ToString("0.000")
                        undersizeMsg = undersizeMsg & msgIndex.ToString() & ". 线圈温度过高： " & coilTemp.ToString("0.000") & Environment.NewLine
                        msgIndex += 1
                        undersized = True
                    End If

                    ' The safety factor scales the requirement, not the motor rating.
                    If CDbl(ContinuousForceAll.Text) < CDbl(ContForceAll_TextBox.Text) * safetyfactor Then
                        IcAll_TextBox.Text = "<undersized> " & (CDbl(ContForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)).ToString("0.00")
                        undersizeMsg = undersizeMsg & msgIndex.ToString() & ". 持续推力太低(出于安全系数考虑)" & Environment.NewLine
                        msgIndex += 1
                        undersized = True
                    End If

                    If CDbl(PeakForceAll.Text) < CDbl(PeakForceAll_TextBox.Text) * safetyfactor Then
                        IpAll_TextBox.Text = "<undersized> " & (CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)).ToString("0.00")
                        undersizeMsg = undersizeMsg & msgIndex.ToString() & ". 峰值推力太低(出于安全系数考虑)" & Environment.NewLine
                        msgIndex += 1
                        undersized = True
                    End If

                    ' Only voice coils have their stroke limited by coil length.
                    If MotorTypeAll_ComboBox.Text = "VOICE" And CDbl(StrokeAll_TextBox.Text) > CDbl(CoilLengthAAll.Text) Then
                        CoilLengthAAll.Text = "<too short> " & CoilLengthAAll.Text
                        undersizeMsg = undersizeMsg & msgIndex.ToString() & ". 音圈电机行程过短." & Environment.NewLine
                        msgIndex += 1
                        undersized = True
                    End If

                    ' The "<Warning>" prefix is what SizeDrive looks for to skip drive sizing.
                    If CDbl(VBusAll_TextBox.Text) > 330 Then
                        VBusAll_TextBox.Text = "<Warning> " & (CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text) * CDbl(PhaseResistanceAll.Text) + CDbl(BackEMFConstantAll.Text) * CDbl(MaxVelAll_TextBox.Text)).ToString("0.00")
                    End If

                    Dim contCurrentReq As Double = CDbl(ContForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)
                    Dim motorContCurrent As Double = CDbl(ContinuousCurrentAll.Text)
                    Dim currentRatioSq As Double = contCurrentReq * contCurrentReq / (motorContCurrent * motorContCurrent)
                    ' Overwrites the earlier estimate but keeps its "<undersized>" marker, which
                    ' SizeDrive reads. The rise is 75 at rated continuous current and scales with
                    ' the current ratio squared. Example: 2 A needed on a 4 A motor gives
                    ' 75*0.25+25 = 43.75.
                    coilTemp = 75 * currentRatioSq + ambientTemp
                    CoilTempAll_TextBox.Text = If(CoilTempAll_TextBox.Text.StartsWith("<undersized>"), "<undersized> ", "") & coilTemp.ToString("0.00")

                    If cbIron_all.Checked Or cbIronless_all.Checked Then
                        Dim backEMF As Double = CDbl(BackEMFConstantAll.Text)
                        Dim maxVel As Double = CDbl(MaxVelAll_TextBox.Text)
                        Dim peakCur As Double = CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)
                        Dim inductance As Double = CDbl(PhaseInductanceAll.Text)
                        Dim elecCycle As Double = electralCyc
                        Dim resistance As Double = CDbl(PhaseResistanceAll.Text)
                        Dim refTemp As Double = 25
                        Dim hotTemp As Double = 100
                        ' Scales resistance from 25 to 100 degrees. The ratio is 334.5/259.5,
                        ' about 1.289.
                        Dim hotResistance As Double = resistance * (234.5 + hotTemp) / (234.5 + refTemp)
                        ' Example: Ke*v = 24.5 and Ip*Rhot = 10 give 24.5/2.449+5 = 15.
                        Dim vResistive As Double = backEMF * maxVel / Math.Sqrt(6) + peakCur * hotResistance / 2
                        Dim vInductive As Double = PI * peakCur * inductance * maxVel / elecCycle
                        Dim vSquared As Double = vResistive * vResistive + vInductive * vInductive
                        ' Per-phase voltage is combined with sqrt(3) and then sqrt(2) for a peak
                        ' value. Example: vResistive 15 and vInductive 0 give 26 and then 36.7.
                        Dim vRms As Double = Math.Sqrt(3) * Math.Sqrt(vSquared)
                        Dim vPeak As Double = Math.Sqrt(2) * vRms
                        VBusAll_TextBox.Text = vPeak.ToString("0.00")
                    ElseIf cbVoice_all.Checked Then
                        Dim forceConstVc As Double = CDbl(ForceConstantAll.Text)
                        Dim maxVel As Double = CDbl(MaxVelAll_TextBox.Text)
                        Dim peakCur As Double = CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)
                        Dim resistance As Double = CDbl(PhaseResistanceAll.Text)
                        Dim refTemp As Double = 25
                        Dim hotTemp As Double = 100
                        Dim hotResistance As Double = resistance * (234.5 + hotTemp) / (234.5 + refTemp)
                        Dim voltage As Double = peakCur * hotResistance + forceConstVc * maxVel
                        VBusAll_TextBox.Text = voltage.ToString("0.00")
                    Else
                        ' Returns before the status label below is updated, so it keeps its
                        ' previous text and colour.
                        If rbSuperSonic_all.Checked Then
                            Return
                        End If

                        ' curMotor 1 uses the same formula as the linear and voice-coil cases
                        ' above.
                        If curMotor = 1 Then
                            Dim backEMF As Double = CDbl(BackEMFConstantAll.Text)
                            Dim maxVel As Double = CDbl(MaxVelAll_TextBox.Text)
                            Dim peakCur As Double = CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)
                            Dim inductance As Double = CDbl(PhaseInductanceAll.Text)
                            Dim elecCycle As Double = electralCyc
                            Dim resistance As Double = CDbl(PhaseResistanceAll.Text)
                            Dim refTemp As Double = 25
                            Dim hotTemp As Double = 100
                            Dim hotResistance As Double = resistance * (234.5 + hotTemp) / (234.5 + refTemp)
                            Dim vResistive As Double = backEMF * maxVel / Math.Sqrt(6) + peakCur * hotResistance / 2
                            Dim vInductive As Double = PI * peakCur * inductance * maxVel / elecCycle
                            Dim vSquared As Double = vResistive * vResistive + vInductive * vInductive
                            Dim vRms As Double = Math.Sqrt(3) * Math.Sqrt(vSquared)
                            Dim vPeak As Double = Math.Sqrt(2) * vRms
                            VBusAll_TextBox.Text = vPeak.ToString("0.00")
                        ElseIf curMotor = 2 Then
                            ' Treats max velocity as rad/s. Example: 100 rad/s becomes 954.9 rpm.
                            Dim speedRpm As Double = CDbl(MaxVelAll_TextBox.Text) / PI * 30
                            ' CInt rounds halves to even, so 5 cycles give 2 pole pairs.
                            Dim polePairs As Integer = CInt(electralCyc / 2)
                            Dim elecFreq As Double = polePairs * speedRpm / 60
                            Dim backEMFRad As Double = CDbl(BackEMFConstantAll.Text) / 30 * PI
                            Dim peakCur As Double = CDbl(PeakForceAll_TextBox.Text) / CDbl(ForceConstantAll.Text)
                            Dim resistance As Double = CDbl(PhaseResistanceAll.Text)
                            ' Inductance is entered in mH; 0.001 converts it to H.
                            Dim inductanceH As Double = CDbl(PhaseInductanceAll.Text) * 0.001
                            ' Takes the temperature worked out just above. 259.5 is 234.5+25,
                            ' the same reference as the other branches.
                            Dim coilTempNow As Double = coilTemp
                            Dim hotResistance As Double = resistance * (234.5 + coilTempNow) / 259.5
                            Dim vResistive As Double = backEMFRad * speedRpm / Math.Sqrt(6) + peakCur * hotResistance / 2
                            Dim vInductive As Double = PI * polePairs * speedRpm * inductanceH * peakCur / 60
                            Dim vSquared As Double = vResistive * vResistive + vInductive * vInductive
                            Dim vLine As Double = Math.Sqrt(3) * Math.Sqrt(vSquared)
                            VBusAll_TextBox.Text = vLine.ToString("0.00")
                        End If
                    End If
                End If
            End If

            ' Blank results become 0, which later selects the cleared label state.
            If VBusAll_TextBox.Text.Trim() = "" Or CoilTempAll_TextBox.Text.Trim() = "" Then
                VBusAll_TextBox.Text = "0"
                CoilTempAll_TextBox.Text = "0"
            End If

            dcBusVoltage = CDbl(VBusAll_TextBox.Text)
            coilTemperature = CDbl(CoilTempAll_TextBox.Text.Replace("<undersized>", ""))

            ' The combined case must be tested first, or only one of the two messages would show.
            If dcBusVoltage > 600 And coilTemperature > 80 Then
                lblResultInfoAll.BackColor = Color.Red
                lblResultInfoAll.Text = "Coil temperature and DC Bus Voltage too high ! "
            ElseIf dcBusVoltage > 600 Then
                lblResultInfoAll.BackColor = Color.Red
                lblResultInfoAll.Text = "DC Bus Voltage too high ! "
            ElseIf coilTemperature > 80 Then
                lblResultInfoAll.BackColor = Color.Red
                lblResultInfoAll.Text = "Coil temperature too high ! "
            ElseIf coilTemperature <= 80 And dcBusVoltage <= 600 And Not coilTemperature = 0 And Not dcBusVoltage = 0 Then
                lblResultInfoAll.BackColor = Color.LightCyan
                lblResultInfoAll.Text = "The selected motor is suitable !"
            Else
                lblResultInfoAll.BackColor = Color.Transparent
                lblResultInfoAll.Text = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

#End Region

#Region " My Declared Functions "

    ''' <summary>
    ''' Returns only 1, 2 or 3, whatever the comment lists. The value is compared with the fifth
    ''' field of each drive spec line. Any name matching no prefix counts as 2.
    ''' </summary>
    Private Function CheckDriveType(ByVal motorname As String) As Integer
        ' motor types: 1 = VOICE COIL MOTOR   2 = LINEAR MOTOR    3 = SPINDLE MOTOR    4 = THREE-PHASE LINEAR MOTOR     5 = THREE-PHASE ROTARY MOTOR

        If motorname.StartsWith("DX10") Or motorname.StartsWith("CVC") Or motorname.StartsWith("RCVC") Then
            Return 1
        ElseIf motorname.StartsWith("DX20BC2") Or motorname.StartsWith("DX20BC3") Or motorname.StartsWith("PSM12") Then
            Return 1
        ElseIf motorname.StartsWith("SM") Then
            Return 3
        Else
            Return 2
        End If
    End Function

    ''' <summary>
    ''' Lists drives whose currents and bus voltage exceed the calculated needs by 20% and whose
    ''' type matches the motor. Nothing is listed when any result is flagged or not positive.
    ''' </summary>
    Private Sub SizeDrive()
        Try
            Dim derivetype As Integer
            Dim drives(2) As String
            Dim drive As drive
            Dim foundflag As Boolean = False

            Dim stservo As String
            Dim count As Integer = 3
            SelectedDrive_ComboBox.Items.Clear() ' Cleares all items in the multiselect combobox
            driveList.Clear() ' Clears the records of the listed drives
            Drive_URLManual_LinkLabel.Text = "" ' Drive manual
            Drive_URLQSG_LinkLabel.Text = "" ' Drive QSG
            Drive_Supply.Text = "" ' Clears input voltage
            Drive_PeakCurrent.Text = "" ' Clears peak current
            Drive_ContCurrent.Text = "" ' Clears continuous current
            Drive_PictureBox.Image = Nothing '  Clears picture
            txtDriveer.Text = "" ' Clears the RFQ driver

            If Not CoilTempAll_TextBox.Text.Contains("undersized") And Not IpAll_TextBox.Text.Contains("undersized") And Not IcAll_TextBox.Text.Contains("undersized") And Not VBusAll_TextBox.Text.Contains("Warning") Then
                ' Compares text with 0 through late-bound conversion. Non-numeric text throws into
                ' the Catch.
                If CoilTempAll_TextBox.Text > 0 And IpAll_TextBox.Text > 0 And IcAll_TextBox.Text > 0 Then

                    derivetype = CheckDriveType(ComboBox2.Text)

                    'Determine which drives to open
                    drives(0) = CurrentDirectory + "\Drives\DRV_CORSpecs.txt" 'OLD DX10 & DX20 Drives
                    drives(1) = CurrentDirectory + "\Drives\DRV_HARSpecs.txt" '(OLD ONLY) Haps Drives
                    drives(2) = CurrentDirectory + "\Drives\DRV_SOLWHISpecs.txt" '(NEW) SOL & RWHI Drives -- DC Bus voltage is the same for both drives. Can be handled using the common drive code.

                    'Reads in data values for each drive
                    For i As Integer = 0 To 2
                        ' A missing spec file is skipped, and the remaining files are still read.
                        If Not My.Computer.FileSystem.FileExists(drives(i)) Then Continue For
                        stservo = My.Computer.FileSystem.ReadAllText(drives(i)).TrimEnd(ControlChars.Cr, ControlChars.Lf) ' Reads drive database .txt files
                        Dim Servos() As String = Split(stservo, vbCrLf) ' Splits files into individual drives
                        For j As Integer = 0 To Servos.Length - 1 ' Loops for all drives in the .txt file
                            ' Line format is name, continuous current, peak current, DC bus and
                            ' type separated by single spaces. Four {}-delimited fields follow:
                            ' supply, manual, QSG and image. Trailing line breaks are trimmed above;
                            ' any other line lacking a field throws and ends the search.
                            drive.Name = Servos(j).Split(" ")(0) 'Parses drive name
                            drive.ContCurrent = Servos(j).Split(" ")(1) ' Parses drive continous current
                            drive.PeakCurrent = Servos(j).Split(" ")(2) ' Parses drive peak current
                            drive.DCBus = Servos(j).Split(" ")(3) ' Parses drive DC bus voltage
                            drive.Type = Servos(j).Split(" ")(4) ' Parses drive type
                            drive.Supply = Servos(j).Split("{")(1).Split("}")(0) 'Parses drive input voltage
                            drive.URLManual = Servos(j).Split("{")(2).Split("}")(0) 'Parses drive manual
                            drive.URLQSG = Servos(j).Split("{")(3).Split("}")(0) 'Parses drive QSG
                            drive.imageLocation = Servos(j).Split("{")(4).Split("}")(0) 'Parses drive image location

                            'Compares servo capabilities with desired motor needs
                            If drive.ContCurrent > 1.2 * IcAll_TextBox.Text And drive.PeakCurrent > 1.2 * IpAll_TextBox.Text And drive.DCBus > 1.2 * VBusAll_TextBox.Text And derivetype = drive.Type Then
                                SelectedDrive_ComboBox.Items.Add(drive.Name) 'Adds the drive to the combobox
                                driveList.Add(drive) ' Keeps its record at the same index
                                foundflag = True
                                ' Leaves only the line loop. Each file contributes at most its
                                ' first matching line, so line order in a file decides which drive
                                ' is offered.
                                Exit For
                            End If
                        Next j
                    Next i

                    'Clears old data if no drives are found
                    If foundflag = False Then
                        SelectedDrive_ComboBox.Items.Clear() 'Clears combo-box
                        SelectedDrive_ComboBox.Text = "" ' clean up old name in combo-box
                        Drive_URLManual_LinkLabel.Text = "" ' Clears manual link
                        Drive_URLQSG_LinkLabel.Text = "" ' Clears QSG link
                        Drive_Supply.Text = "" ' Clears Input voltage
                        Drive_PeakCurrent.Text = "" ' Clears peak current
                        Drive_ContCurrent.Text = "" ' Clears continuous current
                        Drive_PictureBox.Image = Nothing ' Clears picture

                    End If

                    If SelectedDrive_ComboBox.Items.Count > 0 Then
                        ' Selecting an entry here fills the drive details through the combo box's
                        ' own handler.
                        SelectedDrive_ComboBox.SelectedIndex = 0 ' Set the selected index to the first one in the combo-box
                    End If

                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows the record kept by SizeDrive for the drive picked: supply, currents, links and picture.
    ''' Its name goes into the Driver box of the RFQ page, which the report takes as the drive.
    ''' </summary>
    Private Sub SelectedDrive_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedDrive_ComboBox.SelectedIndexChanged
        If SelectedDrive_ComboBox.SelectedIndex < 0 Then Return
        Dim drive As drive = driveList(SelectedDrive_ComboBox.SelectedIndex)
        txtDriveer.Text = drive.Name
        Drive_Supply.Text = drive.Supply
        Drive_PeakCurrent.Text = drive.PeakCurrent
        Drive_ContCurrent.Text = drive.ContCurrent
        Drive_URLManual_LinkLabel.Text = drive.URLManual
        Drive_URLQSG_LinkLabel.Text = drive.URLQSG
        Drive_PictureBox.Image = Image.FromFile((picPath & "\" & drive.imageLocation).Replace("\", "/"))
    End Sub
    
#End Region

#Region "Design Section Functions - Do Not Open"

    Private Sub Motor_Type_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Motor_Type_ComboBox.SelectedIndexChanged

        ListBox_Recommend.Items.Clear() 'Clears recommended list so that previous results don't throw off user.
        ComboBox1.Text = "" ''clear the motor combo box
        ComboBox_initialization()
        If notcommand2 Then 'it is true until calling from reset_click function
            calcSingle()
            ' Recalculation runs before the profile flag and status are refreshed.
            saveStateArr(currProf) = False
            updateProfileStatus()
        End If

    End Sub

    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close() 'Exits calculator

    End Sub

#End Region

End Class
