' Saves and loads the form's motion profiles as one .akb text file, and lets the user step
' through, add, revert, save and delete profiles in memory. Each profile is one ';'-joined string
' in saveInfoArr, written from the controls by saveParam and pushed back into them by openParam,
' with a matching saved flag in saveStateArr. currProf indexes both lists and saveInfoLength holds
' their last index, so the two lists must grow and shrink together. ToolStripButton2_Click joins
' file-level values, every profile string, the flags and OtherDescription into one '|'-separated
' string, and openfile splits it back by field position before calling openParam on the current
' profile. updateProfileStatus follows each change of currProf or the lists so the label and
' arrows match.
Imports ZedGraph
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form


#Region "save profile"
    ''' <summary>
    ''' Writes the whole session as a single '|'-separated UTF-8 string. Field 1 is "Version=...",
    ''' fields 2-7 are machine, axis, date, selected-motor flag, index and list, then one field per
    ''' profile, then the saved flags, currProf, OtherDescription, motor type index and stroke.
    ''' openfile reads the last five fields from the end, so their order here must stay fixed.
    ''' Example with two profiles: fields 8 and 9 are the profiles, 10 the flags, 11 currProf, 12
    ''' the description, 13 the motor type and 14 the stroke, 15 fields in all.
    ''' </summary>
    Public Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, ToolStripButton6.Click
        ''save a file to hard disk
        Dim str As [Byte]()
        Dim fileData As New System.Text.UTF8Encoding()
        Dim saveInfoStr As String
        Dim i As Integer = 0
        Dim myStream As System.IO.Stream

        ' The default name only prompts a warning; answering Yes saves under it anyway.
        If MachineName = "General Machine" Then
            Dim dlgResult As DialogResult = MessageBox.Show("The ""Machine Name"" has not been entered. It is important to enter this to avoid confusion. Continue?", _
            "Warning!", _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button1)
            If dlgResult = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' For .akb file
        SaveFileDialog1.FileName = MachineName & "_" & AxisName & "_" & DateParam & ".akb"
        SaveFileDialog1.Filter = "akb Sizer files (*.akb)|*.akb"
        SaveFileDialog1.FilterIndex = 1

        ' Saving is refused while any profile flag is False, so the file only ever holds flags
        ' that are all True.
        If saveStateArr.Contains(False) Then
            ' The button shows the language the UI can switch to, so the text "English Version"
            ' means the UI is currently in Chinese and the message is given in Chinese.
            If LanguageToolStripBtn.Text = "English Version" Then
                MsgBox("请先保存所有运动轨迹")
            Else
                MsgBox("Please Save All Profiles first")
            End If

            Exit Sub
        End If

        Dim strReport As String = ""
        saveInfoStr = ""

        ' Save first row with motor & profile information
        genSimpleReport(saveInfoStr, "", "", Nothing)
        ' openfile expects "Version=" at field 1, so whatever is in the string before this first
        ' '|' is read back as field 0 and skipped.
        saveInfoStr &= "|"
        saveInfoStr &= "Version=" & currVersion
        saveInfoStr &= "|"
        saveInfoStr &= MachineName
        saveInfoStr &= "|"
        saveInfoStr &= AxisName
        saveInfoStr &= "|"
        saveInfoStr &= DateParam
        saveInfoStr &= "|"
        saveInfoStr &= selectedMotor_bool.ToString
        saveInfoStr &= "|"
        saveInfoStr &= selectedMotorAll_index.ToString
        saveInfoStr &= "|"
        ' Each motor name is followed by ';', so this field ends with a ';' and splits into one
        ' more item than there are names.
        For i = 0 To selectedMotorAll.Length - 1
            saveInfoStr &= selectedMotorAll(i) & ";"
        Next
        saveInfoStr &= "|"
        ' Each profile string gets its own '|' field; the separator after the last one opens the
        ' saved-flags field that follows.
        For i = 0 To saveInfoArr.Count - 1
            saveInfoStr += saveInfoArr(i) + "|"
        Next

        ' Same trailing ';' pattern as the motor list, so openfile drops the last empty item when
        ' reading the flags.
        For i = 0 To saveStateArr.Count - 1
            saveInfoStr &= saveStateArr(i).ToString & ";"
        Next

        ' currProf is stored so that openfile reopens the profile that was showing when the file
        ' was saved.
        saveInfoStr &= "|" & currProf.ToString
        saveInfoStr &= "|" & OtherDescription()
        saveInfoStr &= "|" & Motor_Type_ComboBox.SelectedIndex.ToString
        saveInfoStr &= "|" & Stroke_TextBox.Text

        str = fileData.GetBytes(saveInfoStr)

        ' For .akb file
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The stream is only written when the user confirms the dialog; cancelling leaves any
            ' existing file untouched.
            myStream = SaveFileDialog1.OpenFile()
            If (myStream Is Nothing) = False Then
                ' Code to write the stream goes here.
                myStream.Write(str, 0, str.Length)
                myStream.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds 22 ';'-separated values from the description, mechanics, servo, bearing, company and
    ''' customer controls. There is no trailing ';', so splitting gives exactly 22 items. Combo
    ''' boxes are stored by SelectedIndex and radio buttons by Checked, not by their text.
    ''' LoadOtherDescription reads them back by position, so any new value must be appended at the
    ''' end of both methods.
    ''' </summary>
    Function OtherDescription() As String
        Dim OtherDescriptionStr As String = ""
        With Me
            OtherDescriptionStr &= .DescApplication_TextBox.Text & ";"
            OtherDescriptionStr &= .New_RadioButton.Checked.ToString & ";"
            OtherDescriptionStr &= .Quantity_NumericUpDown.Value.ToString & ";"

            OtherDescriptionStr &= .MechMicrons_RadioButton.Checked.ToString & ";"
            OtherDescriptionStr &= .MechAccuracy_TextBox.Text & ";"
            OtherDescriptionStr &= .MechFlatness_TextBox.Text & ";"
            OtherDescriptionStr &= .MechStraightness_TextBox.Text & ";"
            OtherDescriptionStr &= .MechDetails_TextBox.Text & ";"

            OtherDescriptionStr &= .ServoDrive_TextBox.Text & ";"
            OtherDescriptionStr &= .ServoDriveURL_TextBox.Text & ";"
            OtherDescriptionStr &= .Encoder_TextBox.Text & ";"
            OtherDescriptionStr &= .EncoderURL_TextBox.Text & ";"

            OtherDescriptionStr &= .Bearing_Type_ComboBox.SelectedIndex.ToString & ";"
            OtherDescriptionStr &= .noBearings_NumericUpDown.Value.ToString & ";"

            OtherDescriptionStr &= .CompanyName_TextBox.Text & ";"
            OtherDescriptionStr &= .CompanyCountry_ComboBox.SelectedIndex.ToString & ";"
            OtherDescriptionStr &= .CustName_TextBox.Text & ";"
            OtherDescriptionStr &= .CustAreaCode_TextBox.Text & ";"
            OtherDescriptionStr &= .CustContact_TextBox.Text & ";"
            OtherDescriptionStr &= .CustEmail_TextBox.Text & ";"

            OtherDescriptionStr &= .MechRepeatability_TextBox.Text & ";"

            OtherDescriptionStr &= .CustTitle_TextBox.Text
        End With

        Return OtherDescriptionStr
    End Function

    ''' <summary>
    ''' Reads back the 22 values OtherDescription writes, in the same order.
    ''' </summary>
    Sub LoadOtherDescription(ByVal OtherDescriptionStr As String)
        ' Values are read by position with no escaping, so a ';' typed into any of these text
        ' boxes adds an item and shifts every later index.
        Dim str() As String = OtherDescriptionStr.Split(";")
        With Me
            .DescApplication_TextBox.Text = str(0)
            .New_RadioButton.Checked = Convert.ToBoolean(str(1))
            ' The string is converted implicitly to Decimal; the NumericUpDown throws if the value
            ' lies outside its Minimum..Maximum range.
            .Quantity_NumericUpDown.Value = str(2)

            .MechMicrons_RadioButton.Checked = Convert.ToBoolean(str(3))
            .MechAccuracy_TextBox.Text = str(4)
            .MechFlatness_TextBox.Text = str(5)
            .MechStraightness_TextBox.Text = str(6)
            .MechDetails_TextBox.Text = str(7)

            .ServoDrive_TextBox.Text = str(8)
            .ServoDriveURL_TextBox.Text = str(9)
            .Encoder_TextBox.Text = str(10)
            .EncoderURL_TextBox.Text = str(11)

            ' A stored index of -1 is accepted and leaves the combo box with no selection.
            .Bearing_Type_ComboBox.SelectedIndex = str(12)
            .noBearings_NumericUpDown.Value = str(13)

            .CompanyName_TextBox.Text = str(14)
            .CompanyCountry_ComboBox.SelectedIndex = str(15)
            .CustName_TextBox.Text = str(16)
            .CustAreaCode_TextBox.Text = str(17)
            .CustContact_TextBox.Text = str(18)
            .CustEmail_TextBox.Text = str(19)

            .MechRepeatability_TextBox.Text = str(20)

            .CustTitle_TextBox.Text = str(21)
        End With
    End Sub

    ''' <summary>
    ''' Appends one profile to saveInfoStr as 21 ';'-terminated values: dwell, velocity, travel
    ''' time, distance, acceleration, mass, friction, ambient, motor type, scale factor, trapezoid,
    ''' triangle, trackbar, recommended item, mounting angle, TextBox8, up, RadioButton2,
    ''' applicationtype_radio, stroke and opposing. Because every value ends with ';', splitting the
    ''' result gives 22 items with an empty last one. openParam, getParam and DrawMultiProfile all
    ''' read these positions.
    ''' </summary>
    Private Sub saveParam(ByRef saveInfoStr As String)
        saveInfoStr &= DwellTime_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= Velocity_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= TravelTime_TextBox.Text
        saveInfoStr &= ";"
        ' For DDR the distance box holds degrees and is stored in radians, e.g. 90 becomes
        ' 90/180*PI = 1.5708. openParam converts it back, so the box text must parse as a number
        ' whenever DDR is selected.
        If (Motor_Type_ComboBox.Text = "DDR") Then
            saveInfoStr &= (Distance_TextBox.Text / 180 * PI).ToString
        Else
            saveInfoStr &= Distance_TextBox.Text
        End If
        saveInfoStr &= ";"
        saveInfoStr &= Acceleration_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= Mass_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= Friction_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= Ambient_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= Motor_Type_ComboBox.SelectedIndex.ToString
        saveInfoStr &= ";"
        saveInfoStr &= SFactor_ComboBox.SelectedIndex.ToString
        saveInfoStr &= ";"
        saveInfoStr &= Trapezoid_RadioButton.Checked.ToString
        saveInfoStr &= ";"
        saveInfoStr &= Triangle_RadioButton.Checked.ToString
        saveInfoStr &= ";"
        saveInfoStr &= TrackBar_Window.Value.ToString
        saveInfoStr &= ";"
        saveInfoStr &= ListBox_Recommend.SelectedIndex.ToString
        saveInfoStr &= ";"
        saveInfoStr &= MountingAngle_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= TextBox8.Text
        saveInfoStr &= ";"
        saveInfoStr &= Up_RadioButton.Checked.ToString
        saveInfoStr &= ";"
        saveInfoStr &= RadioButton2.Checked.ToString
        saveInfoStr &= ";"
        saveInfoStr &= applicationtype_radio.Checked.ToString
        saveInfoStr &= ";"
        saveInfoStr &= Stroke_TextBox.Text
        saveInfoStr &= ";"
        saveInfoStr &= Opposing_TextBox.Text
        saveInfoStr &= ";"
    End Sub

    ''' <summary>
    ''' Pushes one saveParam string back into the controls. Index 8 (motor type) and index 19
    ''' (stroke) are not restored here; the motor type and stroke come from the file-level fields
    ''' openfile reads. notcommand2 is held False while the controls are filled and set True at the
    ''' end.
    ''' </summary>
    Private Sub openParam(ByVal openInfoStr As String)
        'dwellTime,velocity,travelTime,displacement,sVelocity,sAcceleration,sJerk,acceleration,mass,friction,ambient
        Dim convertStr() As String
        notcommand2 = False
        convertStr = openInfoStr.Split(";")
        ' These two radio buttons are set before the text boxes, so the recalculation run by each
        ' TextChanged handler sees the loaded states.
        RadioButton2.Checked = Convert.ToBoolean(convertStr(17))
        applicationtype_radio.Checked = Convert.ToBoolean(convertStr(18))

        Me.DwellTime_TextBox.Text = convertStr(0)
        Me.Velocity_TextBox.Text = convertStr(1)
        Me.TravelTime_TextBox.Text = convertStr(2)

        ' Reverses the degree-to-radian conversion of saveParam, e.g. 1.5708/PI*180 = 90. It
        ' depends on the motor type combo already holding the loaded type, which openfile sets
        ' before calling this.
        If Me.Motor_Type_ComboBox.Text = "DDR" Then
            Me.Distance_TextBox.Text = CDbl(convertStr(3)) / PI * 180
        Else
            Me.Distance_TextBox.Text = convertStr(3)
        End If

        Me.Acceleration_TextBox.Text = convertStr(4)
        Me.Mass_TextBox.Text = convertStr(5)
        Me.Friction_TextBox.Text = convertStr(6)
        Me.Ambient_TextBox.Text = convertStr(7)
        Opposing_TextBox.Text = convertStr(20)
        Me.SFactor_ComboBox.SelectedIndex = Convert.ToInt16(convertStr(9))
        Me.Trapezoid_RadioButton.Checked = Convert.ToBoolean(convertStr(10))
        Me.Triangle_RadioButton.Checked = Convert.ToBoolean(convertStr(11))

        MountingAngle_TextBox.Text = convertStr(14)
        TextBox8.Text = convertStr(15)
        Me.Up_RadioButton.Checked = Convert.ToBoolean(convertStr(16))
        ' Down is set as the opposite of Up, so exactly one of the pair ends up checked even if
        ' the two buttons are not grouped.
        Me.Down_RadioButton.Checked = Not Convert.ToBoolean(convertStr(16))
        calcSingle() 'refresh all graph based on mounting angle and scale factor
        'recommend for window

        Me.TrackBar_Window.Value = Convert.ToInt16(convertStr(12))
        ' Setting Value from code does not raise the TrackBar's Scroll event, so the handler is
        ' called directly to rebuild the recommendation list for the restored window.
        TrackBar_Window_Scroll(Nothing, Nothing) 'run on single listbox data at index: Convert.ToInt16(convertStr(12))

        ' The saved list index is applied only when it is above 0 and exists in the freshly
        ' rebuilt list; 0 or -1 leave the list's own selection in place.
        If Convert.ToInt16(convertStr(13)) > 0 And ListBox_Recommend.Items.Count > Convert.ToInt16(convertStr(13)) Then
            ListBox_Recommend.SelectedIndex = Convert.ToInt16(convertStr(13)) 'index of listbox_recommend
        End If
        none_SelectedIndexChanged(Nothing, Nothing)

        notcommand2 = True
    End Sub

    ''' <summary>
    ''' Appends the first fifteen values of one profile string to param(i), converting some of them
    ''' to Int16 or Boolean. param(i) must already hold an ArrayList.
    ''' </summary>
    Private Sub getParam(ByVal openInfoStr As String, ByRef param() As ArrayList, ByVal i As Integer)
        'dwellTime,velocity,travelTime,displacement,sVelocity,sAcceleration,sJerk,acceleration,mass,friction,ambient
        Dim paramStr() As String
        paramStr = openInfoStr.Split(";")

        param(i).Add(paramStr(0))
        param(i).Add(paramStr(1))
        param(i).Add(paramStr(2))
        param(i).Add(paramStr(3))
        param(i).Add(paramStr(4))
        param(i).Add(paramStr(5))
        param(i).Add(paramStr(6))
        param(i).Add(paramStr(7))
        param(i).Add(paramStr(8))
        param(i).Add(Convert.ToInt16(paramStr(9)))
        param(i).Add(Convert.ToInt16(paramStr(10)))
        param(i).Add(Convert.ToBoolean(paramStr(11)))
        param(i).Add(Convert.ToBoolean(paramStr(12)))
        param(i).Add(Convert.ToInt16(paramStr(13)))
        param(i).Add(Convert.ToInt16(paramStr(14)))


    End Sub
#End Region

    ''' <summary>
    ''' Prof_tab is switched to its first tab after the dialog closes, whether or not a file was
    ''' opened.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, ToolStripButton7.Click
        ' open a file into memory,
        Dim i As Integer = 0

        ' For .akb file
        OpenFileDialog_main.FileName = "*.akb"

        OpenFileDialog_main.RestoreDirectory = True
        OpenFileDialog_main.Filter = "akb Sizer files (*.akb)|*.akb|All files (*.*)|*.*"
        OpenFileDialog_main.FilterIndex = 1

        If OpenFileDialog_main.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            openfile(OpenFileDialog_main.FileName)
        End If
        Prof_tab.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rewrites a '|'-separated file string by appending ";0;False" to every profile field (8
    ''' through Length-6) and copying the other fields unchanged, e.g. profile field "p" becomes
    ''' "p;0;False". The last five fields are copied as they stand, so the field count does not
    ''' change. Any exception, such as fewer than eight fields, shows a message, sets notcommand2
    ''' True and returns "".
    ''' </summary>
    Private Function convert3to4(ByVal openInfoStr As String) As String

        Dim newInfoStr As String = ""

        Try
            Dim paramStr() As String
            paramStr = openInfoStr.Split("|")
            Dim i As Integer = 0
            For i = 0 To 7
                newInfoStr &= paramStr(i) & "|"
            Next
            For i = 8 To paramStr.Length - 6
                newInfoStr &= paramStr(i) & ";" & "0" & ";" & False.ToString() & "|"
            Next

            For i = paramStr.Length - 5 To paramStr.Length - 2
                newInfoStr &= paramStr(i) & "|"
            Next
            newInfoStr &= paramStr(paramStr.Length - 1)
        Catch ex As Exception
            MsgBox("Error in file format!")
            notcommand2 = True
            Return ""

        End Try

        convert3to4 = newInfoStr


    End Function

    ''' <summary>
    ''' Reads a whole .akb file, splits it on '|' and loads the fields in the order
    ''' ToolStripButton2_Click wrote them: header values by index from the start, then flags,
    ''' currProf, description, motor type and stroke counted back from the end. The first block only
    ''' fills local variables; the second block assigns the form's fields and controls.
    ''' </summary>
    Private Function openfile(ByVal filepath As String) As Integer
        ' opens a file
        Dim FileReader As System.IO.StreamReader
        Dim openInfoStr As String = ""
        Dim i As Integer
        FileReader = New System.IO.StreamReader(filepath)
        openInfoStr = FileReader.ReadToEnd()
        FileReader.Close()
        'decipher strings in the information file

        notcommand2 = False
        Dim convertStr() As String
        convertStr = openInfoStr.Split("|")
        ' Field 1 must contain '=' (as in "Version=..."); otherwise the index 1 after Split
        ' throws.
        Dim Ver As String = convertStr(1).Split("=")(1)
        notcommand2 = True
        Dim ver_no As String = convertStr(2)
        Dim machineName_String As String = MachineName
        Dim axis As String = convertStr(3)
        Dim axisname_String As String = AxisName
        Dim Date_ As String = convertStr(4)
        Dim dateParam_DateTime As Date = Convert.ToDateTime(DateParam, New System.Globalization.CultureInfo("en-US"))
        Dim MotorType As Integer = convertStr(convertStr.Length - 2)
        Dim strokeValue As String = convertStr(convertStr.Length - 1)

        Dim selectedMotor_bool As Boolean = convertStr(5)
        Dim selectedMotorAll_index As Integer = convertStr(6)
        Dim selectedMotorAll() As String = convertStr(7).Split(";")

        notcommand2 = False
        Dim convertStr2() As String
        convertStr2 = openInfoStr.Split("|")

        Dim Ver2 As String = convertStr2(1).Split("=")(1)
        Me.Version = Ver2
        notcommand2 = True
        Me.MachineName = convertStr2(2)
        MachineName_TextBox.Text = MachineName
        Me.AxisName = convertStr2(3)
        AxisName_TextBox.Text = AxisName
        Me.DateParam = convertStr2(4)

        Me.CreatedDate_DateTimePicker.Value = Convert.ToDateTime(DateParam, New System.Globalization.CultureInfo("en-US"))
        ' The motor type is set before openParam runs, because openParam decides on the DDR degree
        ' conversion from this combo's text.
        Me.Motor_Type_ComboBox.SelectedIndex = convertStr2(convertStr2.Length - 2)
        Me.Stroke_TextBox.Text = convertStr2(convertStr2.Length - 1)

        Me.selectedMotor_bool = convertStr2(5)
        Me.selectedMotorAll_index = convertStr2(6)
        Me.selectedMotorAll = convertStr2(7).Split(";")
        ' Drops the empty item after the trailing ";", so that saving again writes the same list.
        ReDim Preserve selectedMotorAll(22)
        saveInfoArr.Clear()
        ' Profiles run from field 8 up to the field before the last five, e.g. a 15-field file
        ' gives profiles at fields 8 and 9.
        For i = 8 To convertStr2.Length - 6
            saveInfoArr.Add(convertStr2(i))
        Next


        saveStateArr.Clear()
        ' save state array (boolean). For each motor tells u if that particular motor setting has been saved
        Dim value() As String
        value = convertStr2(convertStr2.Length - 5).Split(";")
        ' The flags field ends with ';', so its last item is empty and is skipped: "True;False;"
        ' gives two flags.
        For i = 0 To value.Length - 2
            saveStateArr.Add(Convert.ToBoolean(value(i)))
        Next

        'curProf index of motor profile that is being shown
        currProf = convertStr2(convertStr2.Length - 4)
        ' saveInfoLength is the last valid index, one less than the profile count.
        saveInfoLength = saveInfoArr.Count - 1

        LoadOtherDescription(convertStr2(convertStr2.Length - 3))


        ' open param for each motor setting
        notcommand2 = True
        ' Loads the profile that was current when the file was saved; the stored currProf must be
        ' a valid index into the loaded list.
        openParam(saveInfoArr(currProf))

        ' update values of buttons( new previous, next) that store .akb values in memory
        updateProfileStatus()
    End Function

    ''' <summary>
    ''' Captures the controls into the current profile's string and marks it saved. The transparent
    ''' back color undoes the red that new_Button_Click sets when the user declines to revert.
    ''' </summary>
    Public Sub save_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles save_Button.Click
        'save new info
        'update infoarr
        Dim saveinfostr As String = ""
        saveParam(saveinfostr)
        saveInfoArr(currProf) = saveinfostr
        saveStateArr(currProf) = True
        save_Button.BackColor = System.Drawing.Color.Transparent
        updateProfileStatus()
    End Sub


    Private Sub next_Button_Click(sender As System.Object, e As System.EventArgs)
        ' Moves only when a later profile exists; any unsaved edits on the current profile are
        ' dropped, because openParam loads the next stored string over them.
        If saveInfoLength > currProf Then
            currProf = currProf + 1
            openParam(saveInfoArr(currProf))
            updateProfileStatus()
        End If
    End Sub



    ''' <summary>
    ''' Draws a circle of the given radius and an arrow from its centre at Angle degrees onto a new
    ''' bitmap, then shows it in Arrow_PictureBox. The angle is negated because screen y grows
    ''' downward, so positive angles turn counter-clockwise on screen. Example with Radius 30: the
    ''' bitmap is 62x62 with its centre at (31,31), and Angle 90 becomes -90, so the arrow ends at
    ''' (31,1), pointing up.
    ''' </summary>
    Private Sub DrawArrow(ByRef PB As PictureBox, ByVal Angle As Double, Optional ByVal Radius As Integer = 30)

        Dim OffSet As Integer = CInt(2)

        Angle *= -1

        ' Setting Properties of the PictureBox
        PB.Size = New Size(2 * Radius + OffSet, 2 * Radius + OffSet)

        ' Creating a variable of type Bitmap and allocating it the dimensions of the PictureBox
        Dim bmp As New Bitmap(2 * Radius + OffSet, 2 * Radius + OffSet)

        ' Creating object of type Graphics
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Allocating memory for pens
        Dim Pen1 As New Pen(Color.FromArgb(24, 24, 120), 3)

        Dim Pen2 As New Pen(Color.FromArgb(0, 175, 236), 1)

        ' Specifying Properties of Pen1 (e.g: Style)
        Pen1.StartCap = System.Drawing.Drawing2D.LineCap.NoAnchor
        Pen1.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor

        ' Drawing the cone (a Circle)
        g.DrawEllipse(Pen2, New RectangleF(OffSet / 2, OffSet / 2, 2 * Radius, 2 * Radius))

        ' Correcting Angle 
        Angle = Angle Mod 360

        ' Drawing the arrow
        g.DrawLine(Pen1, CSng(Radius + OffSet / 2), CSng(Radius + OffSet / 2), CSng(Radius + (OffSet / 2) + Math.Cos(Angle / 180 * Math.PI) * Radius), CSng(Radius + OffSet / 2 + Math.Sin(Angle / 180 * Math.PI) * Radius))
        g.Dispose()
        Pen1.Dispose()
        Pen2.Dispose()
        ' The old image is disposed only after the new one is assigned, so the PictureBox never
        ' refers to a disposed bitmap.
        Dim oldImage As Image = Arrow_PictureBox.Image
        Arrow_PictureBox.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()
        Me.Refresh()
    End Sub

    Private Sub updateProfileStatus()
        If saveStateArr(currProf) Then
            Me.save_Label.Text = "Saved"
        Else
            Me.save_Label.Text = "Not Saved"
        End If

        ' Shows a 1-based position, e.g. currProf 0 with saveInfoLength 2 shows "1 / 3".
        Me.profileno_Label.Text = Convert.ToString(currProf + 1) & " / " & (saveInfoLength + 1).ToString
        ' next is enabled only when a profile follows the current one, prev only when one precedes
        ' it.
        next_pic.Enabled = (saveInfoLength - currProf) > 0
        prev_pic.Enabled = currProf > 0
    End Sub

    Private Sub prev_Button_Click(sender As System.Object, e As System.EventArgs)
        If currProf > 0 Then
            currProf = currProf - 1
            openParam(saveInfoArr(currProf))
            updateProfileStatus()
        End If
    End Sub

    Sub new_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_Button.Click
        Dim saveInfoStr As String
        Dim dlgResult As DialogResult = DialogResult.Yes
        ' On an unsaved profile the user is asked first: Yes reverts it to its stored values and
        ' goes on, No keeps it and turns the Save button red.
        If Not saveStateArr(currProf) Then
            dlgResult = MessageBox.Show("Current profile hasn't been saved. It will revert to previous values. Proceed?", _
            "Warning!", _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button1)

            If dlgResult = DialogResult.Yes Then
                revert_Button_Click(Nothing, Nothing)
            Else
                save_Button.BackColor = System.Drawing.Color.Red
            End If
        End If
        ' Runs only on Yes or when the current profile was already saved; answering No inserts
        ' nothing, so repeated clicks cannot pile up empty profiles.
        If dlgResult = DialogResult.Yes Then ' protect from pressing lots of new ---> next ---> new sequence
            currProf = currProf + 1
            ' The new profile goes directly after the current one, and both lists get an entry at
            ' the same index so they stay aligned. Example: on profile 2 of 3, it is inserted at
            ' index 2 and the label shows "3 / 4".
            saveInfoArr.Insert(currProf, "")
            saveStateArr.Insert(currProf, False)
            saveInfoLength = saveInfoLength + 1
            ClearNewProfile()
            saveInfoStr = ""
            ' The new entry stores the cleared controls, so revert or navigation has a string to
            ' load, but its flag stays False until the user saves it.
            saveParam(saveInfoStr)

            saveInfoArr(currProf) = saveInfoStr
            saveStateArr(currProf) = False

            updateProfileStatus()
        End If

    End Sub

    Private Sub revert_Button_Click(sender As System.Object, e As System.EventArgs)
        ' Discards edits by reloading the last stored string for the current profile.
        openParam(saveInfoArr(currProf))
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        ' remove current profile from profile array; 
        ' reassess saveinfolength and currprof
        If saveInfoLength > 0 Then


            saveInfoArr.RemoveAt(currProf)
            saveStateArr.RemoveAt(currProf)
            saveInfoLength = saveInfoLength - 1
            currProf = currProf - 1

            updateProfileStatus()

            openParam(saveInfoArr(currProf))

        End If
    End Sub

    Private Sub final_Button_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Returns CInt(stateNone): -1 when any profile is still unsaved and 0 when all are saved. Only
    ''' in the all-saved case does it split each stored profile into an ArrayList of its first
    ''' fifteen values, using saveParam's positions (Int16 for indices 9, 12 to 14 and Boolean for
    ''' 10 and 11).
    ''' </summary>
    Private Function DrawMultiProfile(profileLength As Integer, profileParam() As String, profileState() As Boolean) As Integer
        Dim i As Integer
        Dim stateNone As Boolean

        Dim spliteParam() As String

        Dim multiProfileParamArr(saveInfoLength) As ArrayList
        Dim stdVariable As Double = 0 'triangular-trapezoidal analysis variable in final answer (after solving for vmax, accel, decel magnitudes AND times, profile is converted to symmetrical)

        stateNone = False
        For i = 0 To saveInfoLength

            'check current profile if none or triangle
            If Not saveStateArr(i) Then
                stateNone = True

                For j = 1 To 10
                Next
            End If
        Next

        ' A Boolean compared with 0 is True only when stateNone is False, i.e. when every profile
        ' is saved.
        If stateNone = 0 Then

            For i = 0 To saveInfoLength
                spliteParam = Nothing
                spliteParam = saveInfoArr(i).Split(";"c)
                multiProfileParamArr(i) = New ArrayList
                multiProfileParamArr(i).Add(spliteParam(0))
                multiProfileParamArr(i).Add(spliteParam(1))
                multiProfileParamArr(i).Add(spliteParam(2))
                multiProfileParamArr(i).Add(spliteParam(3))
                multiProfileParamArr(i).Add(spliteParam(4))
                multiProfileParamArr(i).Add(spliteParam(5))
                multiProfileParamArr(i).Add(spliteParam(6))
                multiProfileParamArr(i).Add(spliteParam(7))
                multiProfileParamArr(i).Add(spliteParam(8))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(9)))
                multiProfileParamArr(i).Add(Convert.ToBoolean(spliteParam(10)))
                multiProfileParamArr(i).Add(Convert.ToBoolean(spliteParam(11)))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(12)))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(13)))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(14)))
            Next

            For i = 0 To saveInfoLength

            Next
        End If

        DrawMultiProfile = CInt(stateNone)
    End Function

    ''' <summary>
    ''' Works like DrawMultiProfile but stops scanning at the first unsaved profile and returns
    ''' nothing.
    ''' </summary>
    Private Sub CalculateMultiProfile(profileLength As Integer, profileParam() As String, profileState() As Boolean)
        Dim i As Integer
        Dim stateNone As Boolean

        Dim spliteParam() As String

        Dim multiProfileParamArr(saveInfoLength) As ArrayList
        Dim stdVariable As Double = 0 'triangular-trapezoidal analysis variable in final answer (after solving for vmax, accel, decel magnitudes AND times, profile is converted to symmetrical)

        stateNone = False
        For i = 0 To saveInfoLength
            If Not saveStateArr(i) Then
                stateNone = True
                Exit For
            End If
        Next
        If Not stateNone Then
            For i = 0 To saveInfoLength
                spliteParam = Nothing
                spliteParam = saveInfoArr(i).Split(";")
                multiProfileParamArr(i) = New ArrayList
                multiProfileParamArr(i).Add(spliteParam(0))
                multiProfileParamArr(i).Add(spliteParam(1))
                multiProfileParamArr(i).Add(spliteParam(2))
                multiProfileParamArr(i).Add(spliteParam(3))
                multiProfileParamArr(i).Add(spliteParam(4))
                multiProfileParamArr(i).Add(spliteParam(5))
                multiProfileParamArr(i).Add(spliteParam(6))
                multiProfileParamArr(i).Add(spliteParam(7))
                multiProfileParamArr(i).Add(spliteParam(8))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(9)))
                multiProfileParamArr(i).Add(Convert.ToBoolean(spliteParam(10)))
                multiProfileParamArr(i).Add(Convert.ToBoolean(spliteParam(11)))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(12)))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(13)))
                multiProfileParamArr(i).Add(Convert.ToInt16(spliteParam(14)))
            Next

            For i = 0 To saveInfoLength

            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Deletes the current profile from both lists, provided one more remains. On the first profile
    ''' currProf stays at 0, which now holds the former second profile; anywhere else it moves to
    ''' the previous one.
    ''' </summary>
    Private Sub PictureBox7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox7.MouseClick
        'trash profile 
        If saveInfoLength > 0 Then

            saveInfoArr.RemoveAt(currProf)
            saveStateArr.RemoveAt(currProf)
            saveInfoLength = saveInfoLength - 1
            If currProf > 0 Then
                currProf = currProf - 1
            End If

            ' The labels are refreshed before the reload, and they already reflect the shortened
            ' lists.
            updateProfileStatus()

            openParam(saveInfoArr(currProf))
        End If
    End Sub

    ''' <summary>
    ''' On an unsaved profile the user is asked first; No cancels the move, and Yes moves on, losing
    ''' edits because the stored string of the current profile was not updated.
    ''' </summary>
    Private Sub PictureBox3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles next_pic.MouseClick
        ' next button is clicked

        If Not saveStateArr(currProf) Then
            If LanguageToolStripBtn.Text = "English Version" Then
                Dim dlgResult As DialogResult = MessageBox.Show("当前运动轨迹未保存. 继续?", _
                "警告!", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1)
                If dlgResult = DialogResult.No Then
                    Exit Sub
                End If
            Else
                Dim dlgResult As DialogResult = MessageBox.Show("Current profile hasn't been saved. It will revert to previous values. Proceed?", _
                "Warning!", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1)

                If dlgResult = DialogResult.No Then
                    Exit Sub
                End If
            End If

        End If


        ' Moves only when a later profile exists, then loads it and refreshes the labels.
        If saveInfoLength > currProf Then

            currProf = currProf + 1
            openParam(saveInfoArr(currProf))
            updateProfileStatus()

        End If
    End Sub

    ''' <summary>
    ''' Same confirmation as the next arrow; proceeding moves back one profile without storing the
    ''' current edits.
    ''' </summary>
    Private Sub PictureBox4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles prev_pic.MouseClick

        If Not saveStateArr(currProf) Then
            If LanguageToolStripBtn.Text = "English Version" Then
                Dim dlgResult As DialogResult = MessageBox.Show("当前运动轨迹未保存. 继续?", _
                "警告!", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1)
                If dlgResult = DialogResult.No Then
                    Exit Sub
                End If
            Else
                Dim dlgResult As DialogResult = MessageBox.Show("Current profile hasn't been saved. It will revert to previous values. Proceed?", _
                "Warning!", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1)
                If dlgResult = DialogResult.No Then
                    Exit Sub
                End If
            End If

        End If

        If currProf > 0 Then
            currProf = currProf - 1
            openParam(saveInfoArr(currProf))
            updateProfileStatus()

        End If
    End Sub

    Private Sub DwellTime_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles DwellTime_TextBox.TextChanged
        ' A return of 0 from calcParameters means the inputs were accepted: the graphs are
        ' recalculated, the recommendation list is refreshed and the box colors are cleared.
        ' Otherwise this box turns yellow when _textbox() returns True.
        If calcParameters() = 0 Then
            calcSingle()

            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        Else

            If _textbox() Then
                Me.DwellTime_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub

    Private Sub CalDwellTime_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles CalDwellTime_TextBox.TextChanged

    End Sub

    Private Sub Velocity_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Velocity_TextBox.TextChanged
        ' Same accept-or-mark-yellow pattern as the dwell-time box.
        If calcParameters() = 0 Then

            calcSingle()
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        Else
            If _textbox() Then
                Me.Velocity_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub

    Private Sub TravelTime_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles TravelTime_TextBox.TextChanged
        ' Unlike the dwell and velocity boxes, the travel-time box uses the S-curve calculation
        ' when cbSCurve is checked.
        If calcParameters() = 0 Then
            If Me.cbSCurve.Checked Then
                calcSingle_S_Curve()
            Else
                calcSingle()
            End If
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        Else

            If _textbox() Then
                Me.TravelTime_TextBox.BackColor = Color.Yellow
            End If
        End If
    End Sub
End Class
