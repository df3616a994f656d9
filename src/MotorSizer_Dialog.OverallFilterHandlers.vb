' Event handlers for the dialog's overall-profile page and a few single-profile controls, all
' working on form state shared across the partial class. Checking a family, cooling or voice
' filter sets the overall family combo and brings the single-profile type combo into line. It then
' rebuilds each saved profile from its ';'-separated string in saveInfoArr into a typed ArrayList
' and passes the whole array to calcAll. If calcAll leaves selectedMotor_bool True, the chosen
' motor is shown. Mass entry and the single-profile filter boxes instead call calcParameters; when
' it returns 0 they rerun the single calculation and refresh through ComboBox1's handler. The rest
' open side windows, and three structures hold drive and parameter data.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    Private Sub cbACM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbACM_all.CheckedChanged
        ' Unchecking also raises CheckedChanged, but only the checking edge does work, so clearing
        ' this box leaves the list and results as they were.
        If cbACM_all.Checked = True Then
            Me.ListBox_Recommend.Items.Clear()
            ' The family is picked by its text; the SelectedIndex that results is what the sync
            ' below compares and what ComboBox2_initialization is fed through the combo's Text.
            Me.MotorTypeAll_ComboBox.Text = "ACM"
            ' The single-profile type combo is moved only when it differs, so an already matching
            ' combo raises no SelectedIndexChanged.
            If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
                ' notcommand2 is saved, forced False only for the assignment below, then restored,
                ' so whatever that flag gates sees False only during this one change and keeps its
                ' earlier value afterwards.
                Dim temp_notcommand As Boolean = notcommand2
                notcommand2 = False
                Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
                notcommand2 = temp_notcommand
            End If
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.Clear_Text_Box_All()
            ' Reset before calcAll so that the check after it reflects only a selection made by
            ' this run.
            selectedMotor_bool = False
            ' The bound is inclusive: saveInfoLength = 2 gives three slots, 0 to 2, one per saved
            ' profile string.
            Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
            Me.ToolStripButton8.Enabled = True
            ' The navigation arrows and label are set on every pass; if saveInfoLength is -1 the
            ' array is empty, the loop never runs and they keep their old state.
            For replot As Integer = 0 To saveInfoLength
                Me.prev_pic.Enabled = False
                Me.next_pic.Enabled = False
                ' The label takes the text paired with the language button's current caption, so
                ' it flips whenever that caption changes.
                If (Me.LanguageToolStripBtn.Text = "English Version") Then
                    Me.profileno_Label.Text = "综合轨迹"
                Else
                    Me.profileno_Label.Text = "Overall Profile"
                End If
                Dim splitAll() As String = Nothing
                ' Each saved entry must split into at least 21 fields, or the indexing below
                ' throws IndexOutOfRangeException.
                splitAll = saveInfoArr(replot).Split(";"c)
                saveInfoArr_all(replot) = New ArrayList()
                saveInfoArr_all(replot).Add(splitAll(0))
                saveInfoArr_all(replot).Add(splitAll(1))
                saveInfoArr_all(replot).Add(splitAll(2))
                saveInfoArr_all(replot).Add(splitAll(3))
                saveInfoArr_all(replot).Add(splitAll(4))
                saveInfoArr_all(replot).Add(splitAll(5))
                saveInfoArr_all(replot).Add(splitAll(6))
                saveInfoArr_all(replot).Add(splitAll(7))
                ' Fields 8, 9, 12 and 13 become Int16: an empty or non-numeric field throws
                ' FormatException, and a value outside -32768 to 32767 throws OverflowException.
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
                ' Fields 10, 11 and 16 to 18 go through Convert.ToBoolean, which accepts only
                ' "True" or "False" in any case and throws FormatException on anything else.
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
                saveInfoArr_all(replot).Add(splitAll(14))
                saveInfoArr_all(replot).Add(splitAll(15))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
                ' Field 19 is skipped, so field 20 lands at list position 19. For
                ' "a;b;c;d;e;f;g;h;3;5;True;False;1;2;x;y;True;False;True;z;w" the list is a to h,
                ' 3, 5, True, False, 1, 2, x, y, True, False, True, w, and "z" is dropped.
                saveInfoArr_all(replot).Add(splitAll(20))
            Next replot
            ' calcAll receives every rebuilt profile at once, so one unparsable saved entry throws
            ' before any overall result is computed.
            calcAll(saveInfoArr_all)
            If (selectedMotor_bool = True) Then
                ' Element 22 of selectedMotorAll is what identifies the motor for
                ' ShowSelectedMotorAll.
                Me.ShowSelectedMotorAll(selectedMotorAll(22))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the ACM handler, with the family set to AJM.
    ''' </summary>
    Private Sub cbAJM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAJM_all.CheckedChanged
        ' As for ACM, only the checked state triggers the rebuild.
        If cbAJM_all.Checked = True Then
            Me.ListBox_Recommend.Items.Clear()
            Me.MotorTypeAll_ComboBox.Text = "AJM"
            If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
                Dim temp_notcommand As Boolean = notcommand2
                notcommand2 = False
                Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
                notcommand2 = temp_notcommand
            End If
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.Clear_Text_Box_All()
            selectedMotor_bool = False
            ' Rebuilt from saveInfoArr on each check, so edits to saved profiles since the last
            ' run are picked up.
            Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
            Me.ToolStripButton8.Enabled = True
            For replot As Integer = 0 To saveInfoLength
                Me.prev_pic.Enabled = False
                Me.next_pic.Enabled = False
                If (Me.LanguageToolStripBtn.Text = "English Version") Then
                    Me.profileno_Label.Text = "综合轨迹"
                Else
                    Me.profileno_Label.Text = "Overall Profile"
                End If
                Dim splitAll() As String = Nothing
                splitAll = saveInfoArr(replot).Split(";"c)
                saveInfoArr_all(replot) = New ArrayList()
                saveInfoArr_all(replot).Add(splitAll(0))
                saveInfoArr_all(replot).Add(splitAll(1))
                saveInfoArr_all(replot).Add(splitAll(2))
                saveInfoArr_all(replot).Add(splitAll(3))
                saveInfoArr_all(replot).Add(splitAll(4))
                saveInfoArr_all(replot).Add(splitAll(5))
                saveInfoArr_all(replot).Add(splitAll(6))
                saveInfoArr_all(replot).Add(splitAll(7))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
                saveInfoArr_all(replot).Add(splitAll(14))
                saveInfoArr_all(replot).Add(splitAll(15))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
                saveInfoArr_all(replot).Add(splitAll(20))
            Next replot
            calcAll(saveInfoArr_all)
            If (selectedMotor_bool = True) Then
                Me.ShowSelectedMotorAll(selectedMotorAll(22))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the ACM handler, with the family set to AQM.
    ''' </summary>
    Private Sub cbAQM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAQM_all.CheckedChanged
        If cbAQM_all.Checked = True Then
            Me.ListBox_Recommend.Items.Clear()
            Me.MotorTypeAll_ComboBox.Text = "AQM"
            If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
                Dim temp_notcommand As Boolean = notcommand2
                notcommand2 = False
                Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
                notcommand2 = temp_notcommand
            End If
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.Clear_Text_Box_All()
            selectedMotor_bool = False
            ' One ArrayList per saved profile, in the same field order calcAll receives from every
            ' handler here.
            Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
            Me.ToolStripButton8.Enabled = True
            For replot As Integer = 0 To saveInfoLength
                Me.prev_pic.Enabled = False
                Me.next_pic.Enabled = False
                If (Me.LanguageToolStripBtn.Text = "English Version") Then
                    Me.profileno_Label.Text = "综合轨迹"
                Else
                    Me.profileno_Label.Text = "Overall Profile"
                End If
                Dim splitAll() As String = Nothing
                splitAll = saveInfoArr(replot).Split(";"c)
                saveInfoArr_all(replot) = New ArrayList()
                saveInfoArr_all(replot).Add(splitAll(0))
                saveInfoArr_all(replot).Add(splitAll(1))
                saveInfoArr_all(replot).Add(splitAll(2))
                saveInfoArr_all(replot).Add(splitAll(3))
                saveInfoArr_all(replot).Add(splitAll(4))
                saveInfoArr_all(replot).Add(splitAll(5))
                saveInfoArr_all(replot).Add(splitAll(6))
                saveInfoArr_all(replot).Add(splitAll(7))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
                saveInfoArr_all(replot).Add(splitAll(14))
                saveInfoArr_all(replot).Add(splitAll(15))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
                saveInfoArr_all(replot).Add(splitAll(20))
            Next replot
            calcAll(saveInfoArr_all)
            If (selectedMotor_bool = True) Then
                Me.ShowSelectedMotorAll(selectedMotorAll(22))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the ACM handler, with the family set to AKM.
    ''' </summary>
    Private Sub cbAKM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAKM_all.CheckedChanged
        If cbAKM_all.Checked = True Then
            Me.ListBox_Recommend.Items.Clear()
            Me.MotorTypeAll_ComboBox.Text = "AKM"
            If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
                Dim temp_notcommand As Boolean = notcommand2
                notcommand2 = False
                Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
                notcommand2 = temp_notcommand
            End If
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Me.Clear_Text_Box_All()
            ' Cleared here but not in the cooling, voice or series handlers, which keep an earlier
            ' selection until calcAll changes it.
            selectedMotor_bool = False
            Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
            Me.ToolStripButton8.Enabled = True
            For replot As Integer = 0 To saveInfoLength
                Me.prev_pic.Enabled = False
                Me.next_pic.Enabled = False
                If (Me.LanguageToolStripBtn.Text = "English Version") Then
                    Me.profileno_Label.Text = "综合轨迹"
                Else
                    Me.profileno_Label.Text = "Overall Profile"
                End If
                Dim splitAll() As String = Nothing
                splitAll = saveInfoArr(replot).Split(";"c)
                saveInfoArr_all(replot) = New ArrayList()
                saveInfoArr_all(replot).Add(splitAll(0))
                saveInfoArr_all(replot).Add(splitAll(1))
                saveInfoArr_all(replot).Add(splitAll(2))
                saveInfoArr_all(replot).Add(splitAll(3))
                saveInfoArr_all(replot).Add(splitAll(4))
                saveInfoArr_all(replot).Add(splitAll(5))
                saveInfoArr_all(replot).Add(splitAll(6))
                saveInfoArr_all(replot).Add(splitAll(7))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
                saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
                saveInfoArr_all(replot).Add(splitAll(14))
                saveInfoArr_all(replot).Add(splitAll(15))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
                saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
                saveInfoArr_all(replot).Add(splitAll(20))
            Next replot
            calcAll(saveInfoArr_all)
            If (selectedMotor_bool = True) Then
                Me.ShowSelectedMotorAll(selectedMotorAll(22))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by the common cooling and three voice boxes. With no Checked test it runs on both
    ''' checking and unchecking, and leaves MotorTypeAll_ComboBox on whatever family is already
    ''' chosen.
    ''' </summary>
    Private Sub cbConmomCool_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbConmomCool_all.CheckedChanged, cbARCVoice_all.CheckedChanged, cbSquareVoice_all.CheckedChanged, cbCircleVoice_all.CheckedChanged
        Me.ListBox_Recommend.Items.Clear()
        If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
            Dim temp_notcommand As Boolean = notcommand2
            notcommand2 = False
            Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
            notcommand2 = temp_notcommand
        End If
        ' The combo's current text is used unchanged, so the filters apply within the family last
        ' set by one of the family boxes or by the user.
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.Clear_Text_Box_All()
        ' selectedMotor_bool is not reset in this handler, so a True left by an earlier run still
        ' shows selectedMotorAll(22) if calcAll does not change it.
        Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
        Me.ToolStripButton8.Enabled = True
        For replot As Integer = 0 To saveInfoLength
            Me.prev_pic.Enabled = False
            Me.next_pic.Enabled = False
            If (Me.LanguageToolStripBtn.Text = "English Version") Then
                Me.profileno_Label.Text = "综合轨迹"
            Else
                Me.profileno_Label.Text = "Overall Profile"
            End If
            Dim splitAll() As String = Nothing
            splitAll = saveInfoArr(replot).Split(";"c)
            saveInfoArr_all(replot) = New ArrayList()
            saveInfoArr_all(replot).Add(splitAll(0))
            saveInfoArr_all(replot).Add(splitAll(1))
            saveInfoArr_all(replot).Add(splitAll(2))
            saveInfoArr_all(replot).Add(splitAll(3))
            saveInfoArr_all(replot).Add(splitAll(4))
            saveInfoArr_all(replot).Add(splitAll(5))
            saveInfoArr_all(replot).Add(splitAll(6))
            saveInfoArr_all(replot).Add(splitAll(7))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
            saveInfoArr_all(replot).Add(splitAll(14))
            saveInfoArr_all(replot).Add(splitAll(15))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
            saveInfoArr_all(replot).Add(splitAll(20))
        Next replot
        calcAll(saveInfoArr_all)
        If (selectedMotor_bool = True) Then
            Me.ShowSelectedMotorAll(selectedMotorAll(22))
        End If
    End Sub

    ''' <summary>
    ''' A new overall safety factor reruns the overall calculation while its page is shown.
    ''' </summary>
    Private Sub SFactorAll_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFactorAll_ComboBox.SelectedIndexChanged
        ' Index 1 is the overall-profile tab; on any other tab the change is stored in the combo
        ' only and takes effect at the next overall run.
        If Prof_tab.SelectedIndex = 1 Then cbConmomCool_all_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Same rebuild as the shared filter handler, on both check and uncheck of the water cooling
    ''' box.
    ''' </summary>
    Private Sub cbWaterCool_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbWaterCool_all.CheckedChanged
        Me.ListBox_Recommend.Items.Clear()
        If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
            Dim temp_notcommand As Boolean = notcommand2
            notcommand2 = False
            Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
            notcommand2 = temp_notcommand
        End If
        ' Reinitialised from the overall family before the filters are applied by calcAll.
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.Clear_Text_Box_All()
        Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
        Me.ToolStripButton8.Enabled = True
        For replot As Integer = 0 To saveInfoLength
            Me.prev_pic.Enabled = False
            Me.next_pic.Enabled = False
            If (Me.LanguageToolStripBtn.Text = "English Version") Then
                Me.profileno_Label.Text = "综合轨迹"
            Else
                Me.profileno_Label.Text = "Overall Profile"
            End If
            Dim splitAll() As String = Nothing
            splitAll = saveInfoArr(replot).Split(";"c)
            saveInfoArr_all(replot) = New ArrayList()
            saveInfoArr_all(replot).Add(splitAll(0))
            saveInfoArr_all(replot).Add(splitAll(1))
            saveInfoArr_all(replot).Add(splitAll(2))
            saveInfoArr_all(replot).Add(splitAll(3))
            saveInfoArr_all(replot).Add(splitAll(4))
            saveInfoArr_all(replot).Add(splitAll(5))
            saveInfoArr_all(replot).Add(splitAll(6))
            saveInfoArr_all(replot).Add(splitAll(7))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
            saveInfoArr_all(replot).Add(splitAll(14))
            saveInfoArr_all(replot).Add(splitAll(15))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
            saveInfoArr_all(replot).Add(splitAll(20))
        Next replot
        calcAll(saveInfoArr_all)
        If (selectedMotor_bool = True) Then
            Me.ShowSelectedMotorAll(selectedMotorAll(22))
        End If
    End Sub

    ''' <summary>
    ''' Same rebuild as the shared filter handler, on both check and uncheck of the air cooling box.
    ''' </summary>
    Private Sub cbAirCool_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAirCool_all.CheckedChanged
        Me.ListBox_Recommend.Items.Clear()
        If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
            Dim temp_notcommand As Boolean = notcommand2
            notcommand2 = False
            Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
            notcommand2 = temp_notcommand
        End If
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.Clear_Text_Box_All()
        Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
        Me.ToolStripButton8.Enabled = True
        For replot As Integer = 0 To saveInfoLength
            Me.prev_pic.Enabled = False
            Me.next_pic.Enabled = False
            If (Me.LanguageToolStripBtn.Text = "English Version") Then
                Me.profileno_Label.Text = "综合轨迹"
            Else
                Me.profileno_Label.Text = "Overall Profile"
            End If
            Dim splitAll() As String = Nothing
            splitAll = saveInfoArr(replot).Split(";"c)
            saveInfoArr_all(replot) = New ArrayList()
            saveInfoArr_all(replot).Add(splitAll(0))
            saveInfoArr_all(replot).Add(splitAll(1))
            saveInfoArr_all(replot).Add(splitAll(2))
            saveInfoArr_all(replot).Add(splitAll(3))
            saveInfoArr_all(replot).Add(splitAll(4))
            saveInfoArr_all(replot).Add(splitAll(5))
            saveInfoArr_all(replot).Add(splitAll(6))
            saveInfoArr_all(replot).Add(splitAll(7))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
            saveInfoArr_all(replot).Add(splitAll(14))
            saveInfoArr_all(replot).Add(splitAll(15))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
            saveInfoArr_all(replot).Add(splitAll(20))
        Next replot
        calcAll(saveInfoArr_all)
        If (selectedMotor_bool = True) Then
            Me.ShowSelectedMotorAll(selectedMotorAll(22))
        End If
    End Sub

    Private Sub cbSCurve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSCurve.CheckedChanged
        ' The box works as a launcher: the modal dialog opens on checking, and the box is cleared
        ' once the dialog closes.
        If cbSCurve.Checked = True Then
            Dim dlg As FrmSCurve = New FrmSCurve()
            dlg.ShowDialog()
            ' Unchecking raises this handler again, but the Checked test stops it from opening a
            ' second dialog.
            Me.cbSCurve.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Process.Start opens the .chm with its associated viewer. Mono opens no document itself and
    ''' throws Win32Exception: there the desktop's opener, xdg-open, starts the CHM viewer.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' The help file is looked up in the Fonts folder under the startup directory, so it must
        ' be deployed there.
        Dim helpFile As String = IO.Path.Combine(Application.StartupPath, "Fonts", "Melletra Motor Sizer.chm")
        Try
            Process.Start(helpFile)
        Catch ex As System.ComponentModel.Win32Exception
            ' The path is wrapped in quotes so that a folder name with spaces reaches xdg-open as
            ' one argument.
            Process.Start("xdg-open", """" & helpFile & """")
        End Try
    End Sub

    ''' <summary>
    ''' Every keystroke shows the hint and reruns the single-profile calculation from the current
    ''' inputs.
    ''' </summary>
    Private Sub Mass_TextBox_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mass_TextBox.TextChanged
        Me.ToolTip1.ToolTipTitle = "Moving Mass Inclue:"
        Me.ToolTip1.IsBalloon = False
        Me.ToolTip1.UseFading = True
        ' Under Mono, Show throws while the box is not yet on the form (InitializeComponent sets
        ' the texts before the controls are added).
        If Mass_TextBox.TopLevelControl IsNot Nothing Then Me.ToolTip1.Show("Coil Mass+ Slide Block+Load Mass", Mass_TextBox)

        ' A return of 0 from calcParameters is taken as valid input; only then are the single
        ' results recomputed.
        If calcParameters() = 0 Then
            ' The S-curve calculation is used while cbSCurve is checked, otherwise calcSingle.
            If cbSCurve.Checked Then
                calcSingle_S_Curve()
            Else
                calcSingle()
            End If
            ' Called with Nothing for sender and e, so ComboBox1_SelectedIndexChanged must not
            ' depend on its arguments.
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        Else
            ' When the parameters are rejected, the travel time box is marked yellow only if
            ' _textbox returns True; the results from the last valid input stay on screen.
            If _textbox() Then
                TravelTime_TextBox.BackColor = Color.Yellow
            End If

        End If
    End Sub

    ''' <summary>
    ''' No TopLevelControl guard is needed here, since the mouse can only enter a box that is
    ''' already shown on the form.
    ''' </summary>
    Private Sub Mass_TextBox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mass_TextBox.MouseEnter
        Me.ToolTip1.ToolTipTitle = "Moving Mass Inclue:"
        Me.ToolTip1.IsBalloon = False
        Me.ToolTip1.UseFading = True
        Me.ToolTip1.Show("Coil Mass+ Slide Block+Load Mass", Mass_TextBox)
    End Sub

    Private Sub Mass_TextBox_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mass_TextBox.MouseLeave
        ' Hides the hint shown on entry or by the text change handler, since both are tied to
        ' Mass_TextBox.
        Me.ToolTip1.Hide(Mass_TextBox)
    End Sub

    Private Sub btnRevise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevise.Click
        ' Shown modelessly as a fresh instance, so each click opens another window and this form
        ' stays usable.
        Dim frmRevise_temp As FormRevise = New FormRevise
        frmRevise_temp.Show()
    End Sub

    Private Sub tolBtnAddMotor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tolBtnAddMotor.Click
        Dim password As String
        ' Cancel makes InputBox return an empty string, which fails the comparison and exits like
        ' a wrong entry.
        password = InputBox("Please input passsword:")
        If (password <> "2020") Then Exit Sub
        Dim formAdd As FormAddMotor = New FormAddMotor
        ' Modal, so the reload below runs only after the add form closes.
        formAdd.ShowDialog()
        ' The model list is loaded once per family: reload it and the recommendations, so that an
        ' added motor can be picked.
        ComboBox_initialization()
        calcSingle()
    End Sub 'tolBtnAddMotor_Click

    ''' <summary>
    ''' One handler for the single-profile series boxes; it reruns the same calculation path as a
    ''' mass change, on both checking and unchecking.
    ''' </summary>
    Private Sub cbDDR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbACR.CheckedChanged, cbDDR.CheckedChanged, cbACW.CheckedChanged, cbAXD.CheckedChanged, cbACD.CheckedChanged, cbADR.CheckedChanged
        If calcParameters() = 0 Then
            If cbSCurve.Checked Then
                calcSingle_S_Curve()
            Else
                calcSingle()
            End If
            ' Refreshes through ComboBox1's handler, as after a mass change, so the view follows
            ' the new results.
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()
        Else
            ' On rejected parameters the single results are left untouched; only the travel time
            ' box may be marked.
            If _textbox() Then
                TravelTime_TextBox.BackColor = Color.Yellow
            End If

        End If
    End Sub

    ''' <summary>
    ''' Series filters for the overall page; the body matches the shared cooling and voice handler
    ''' and runs on every state change.
    ''' </summary>
    Private Sub cbDDR_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbADR_all.CheckedChanged, cbACW_all.CheckedChanged, cbAXD_all.CheckedChanged, cbDDR_all.CheckedChanged, cbACR_all.CheckedChanged, cbACD_all.CheckedChanged
        Me.ListBox_Recommend.Items.Clear()
        If MotorTypeAll_ComboBox.SelectedIndex <> Me.Motor_Type_ComboBox.SelectedIndex Then
            Dim temp_notcommand As Boolean = notcommand2
            notcommand2 = False
            Me.Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex
            notcommand2 = temp_notcommand
        End If
        ' The overall family text drives the model list, as in the other overall filters.
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
        Me.Clear_Text_Box_All()
        Dim saveInfoArr_all(0 To saveInfoLength) As ArrayList
        Me.ToolStripButton8.Enabled = True
        For replot As Integer = 0 To saveInfoLength
            Me.prev_pic.Enabled = False
            Me.next_pic.Enabled = False
            If (Me.LanguageToolStripBtn.Text = "English Version") Then
                Me.profileno_Label.Text = "综合轨迹"
            Else
                Me.profileno_Label.Text = "Overall Profile"
            End If
            Dim splitAll() As String = Nothing
            splitAll = saveInfoArr(replot).Split(";"c)
            saveInfoArr_all(replot) = New ArrayList()
            saveInfoArr_all(replot).Add(splitAll(0))
            saveInfoArr_all(replot).Add(splitAll(1))
            saveInfoArr_all(replot).Add(splitAll(2))
            saveInfoArr_all(replot).Add(splitAll(3))
            saveInfoArr_all(replot).Add(splitAll(4))
            saveInfoArr_all(replot).Add(splitAll(5))
            saveInfoArr_all(replot).Add(splitAll(6))
            saveInfoArr_all(replot).Add(splitAll(7))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(8)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(9)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(10)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(11)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(12)))
            saveInfoArr_all(replot).Add(Convert.ToInt16(splitAll(13)))
            saveInfoArr_all(replot).Add(splitAll(14))
            saveInfoArr_all(replot).Add(splitAll(15))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(16)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(17)))
            saveInfoArr_all(replot).Add(Convert.ToBoolean(splitAll(18)))
            saveInfoArr_all(replot).Add(splitAll(20))
        Next replot
        ' All saved profiles are evaluated together under the current family and filter boxes.
        calcAll(saveInfoArr_all)
        If (selectedMotor_bool = True) Then
            Me.ShowSelectedMotorAll(selectedMotorAll(22))
        End If
    End Sub

    ''' <summary>
    ''' Groups a drive's brand, model and product name with an array of ArrayList parameter lists
    ''' sized through setNameLength.
    ''' </summary>
    Private Structure driveParam
        Public brand As String
        Public model As String
        Public name() As ArrayList
        Public ProductName As String
        Private UnitPrice As Single

        Public Function setNameLength(ByVal length As Integer) As Single
            ' ReDim without Preserve drops any lists already held; a length of 3 gives four slots,
            ' indices 0 to 3, each Nothing until assigned.
            ReDim name(length)
        End Function
    End Structure

    ''' <summary>
    ''' One named parameter at a tree level, with its values held as an array of ArrayList.
    ''' </summary>
    Private Structure STreeParam
        Public Level As Integer
        Public ParamName As String
        Public ParamVal() As ArrayList
    End Structure

    ''' <summary>
    ''' Ratings, supply, type code and document and image locations for one drive.
    ''' </summary>
    Private Structure drive
        Public ContCurrent As Double
        Public PeakCurrent As Double
        Public DCBus As Double
        Public Name As String
        Public Supply As String
        Public [Type] As Integer
        Public URLManual As String
        Public URLQSG As String
        Public imageLocation As String
    End Structure

End Class
