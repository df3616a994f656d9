' Handles the dialog's toolbar, profile-list, motor-family filter and customer-field events.
' Profiles are kept in two parallel lists indexed by currProf: saveInfoArr holds one
' semicolon-separated string per profile, filled by saveParam and read back by openParam, and
' saveStateArr holds a saved flag per profile. saveInfoLength is used as the highest valid index,
' so the lists hold saveInfoLength + 1 entries. The single-profile family checkboxes set
' Motor_Type_ComboBox, run calcSingle and mark the current profile unsaved. The overall "_all"
' checkboxes set MotorTypeAll_ComboBox, parse every stored profile into an ArrayList and pass the
' array to calcAll.
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports ZedGraph
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the first switch. From then on InitializeComponent_EN/_CN change the captions only
    ''' and keep the inputs, which they set to their defaults at Load.
    ''' </summary>
    Private languageSwitched As Boolean

    ''' <summary>
    ''' The button's text names the language that is not on screen. Linear_Label_Click picks the
    ''' English banner when the text reads "Chinese Version", and the overall label below gets
    ''' Chinese text when it reads "English Version".
    ''' </summary>
    Private Sub LanguageToolStripBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripBtn.Click
        ' Set before either InitializeComponent call, so the flag is already True while that call
        ' runs.
        languageSwitched = True
        If LanguageToolStripBtn.Text = "English Version" Then

            InitializeComponent_EN()
            ' The prompt takes the language just switched to.
            prompt.Text = "Please Enter any two of the following three." & vbCrLf & _
            "1. Velocity" & vbCrLf & "2. Travel Distance" & vbCrLf & "3. Travel Time"
        Else
            InitializeComponent_CN()
            prompt.Text = "请输入下列三个条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动距离" & vbCrLf & "3. 运动时间" '用\r\n进行换行
        End If

    End Sub

    ''' <summary>
    ''' Removes the current profile from both lists. Because of the saveInfoLength &gt; 0 guard, the
    ''' last remaining entry is never removed. With entries 0..2 and currProf 2: index 2 is removed,
    ''' saveInfoLength becomes 1 and currProf becomes 1. With currProf 0: index 0 is removed, the
    ''' old entry 1 slides into index 0, and currProf stays 0.
    ''' </summary>
    Private Sub delete_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delete_Button.Click
        If saveInfoLength > 0 Then
            ' Both lists are removed at the same index so that position i in saveInfoArr and
            ' saveStateArr still describes the same profile.
            saveInfoArr.RemoveAt(currProf)
            saveStateArr.RemoveAt(currProf)
            saveInfoLength = saveInfoLength - 1
            If currProf > 0 Then
                currProf = currProf - 1
            End If
            updateProfileStatus()
            ' The profile now at currProf is loaded back into the inputs, so the screen never
            ' keeps showing the deleted one.
            openParam(saveInfoArr.Item(currProf))
        Else
        End If
    End Sub
    ''' <summary>
    ''' Each pass stores the current inputs as the current slot, moves forward one place, inserts a
    ''' new slot and fills it with the same inputs. Starting with saveInfoLength 0, currProf 0 and a
    ''' count of 2: pass one saves slot 0, moves to 1 and fills slot 1; pass two saves slot 1, moves
    ''' to 2 and fills slot 2. The step after the loop saves slot 2. The result is three identical
    ''' slots, saveInfoLength 2 and currProf 2, so a count of n adds n copies after the current
    ''' profile.
    ''' </summary>
    Private Sub btnRepeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRepeAdd.Click
        ' Empty, negative or non-numeric text adds nothing. A count of 0 skips the loop, and the
        ' current slot is still stored below.
        Dim itemCount As Integer
        If Not Integer.TryParse(RepeCount_TextBox.Text, itemCount) OrElse itemCount < 0 Then Exit Sub '获取用户输入的要输入的次数, 根据该次数输入到表格中
        Dim temp As String
        Dim i As Integer
        Dim latestProf As String

        For i = 0 To itemCount - 1
            latestProf = ""
            ' latestProf is emptied first and then receives the string saveParam produces from the
            ' current inputs.
            saveParam(latestProf)

            saveInfoArr.Item(currProf) = latestProf '先把第一个items加入进去
            saveStateArr.Item(currProf) = True
            currProf = currProf + 1
            ' Insert rather than Add places the copy right after the current profile, and any
            ' later profiles shift one index to the right.
            saveInfoArr.Insert(currProf, "") '从第二个item加入item, 先加了一个""占位
            saveStateArr.Insert(currProf, False) '然后并修改save状态
            ' saveInfoLength is raised together with the Insert so that it stays the highest index
            ' of both lists.
            saveInfoLength = saveInfoLength + 1

            latestProf = ""
            saveParam(latestProf)
            saveInfoArr.Item(currProf) = latestProf
            saveStateArr.Item(currProf) = False '然后并修改save状态

            updateProfileStatus()

        Next

        ' This runs for a count of 0 too, so the current slot is always rewritten from the inputs
        ' and marked saved.
        temp = ""
        saveParam(temp) '保存最后加入进去的值
        saveInfoArr.Item(currProf) = temp
        saveStateArr.Item(currProf) = True
        updateProfileStatus()

    End Sub

    Private Sub Mass_TextBox_AcceptsTabChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mass_TextBox.AcceptsTabChanged

    End Sub

    ''' <summary>
    ''' Removes entries at currProf until saveInfoLength is 0, then clears the inputs and both
    ''' pictures.
    ''' </summary>
    Private Sub btnDeleAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleAll.Click
        Dim gr1, gr2 As Graphics
        Dim bgColor As System.Drawing.Color

        ' Each pass removes one entry and moves currProf back by one unless it is already 0. After
        ' saveInfoLength passes, one entry is left at index 0 and currProf is 0. With entries 0..2
        ' and currProf 1, the pass removes index 1 and then index 0, so the former entry 2
        ' remains. That entry's string is not rewritten here.
        While saveInfoLength > 0 '将所有数据移除
            saveInfoArr.RemoveAt(currProf)
            saveStateArr.RemoveAt(currProf)
            saveInfoLength = saveInfoLength - 1
            If currProf > 0 Then
                currProf = currProf - 1
            End If
            updateProfileStatus()
        End While

        '将所有数据清空
        SetAllTextBoxToZero()
        clrTBColor()
        ' Graphics.FromImage needs both PictureBox images to be set. Both bitmaps are cleared to
        ' PictureBox1's back colour, and then DrawPic (with all-zero arguments) and
        ' Draw_ForceDefault run before the Graphics objects are disposed.
        gr1 = Graphics.FromImage(PictureBox1.Image)
        gr2 = Graphics.FromImage(PictureBox2.Image)

        bgColor = PictureBox1.BackColor
        gr1.Clear(bgColor)
        gr2.Clear(bgColor)
        DrawPic(0, 0, 0, 0, 0)

        Draw_ForceDefault()
        gr1.Dispose()
        gr2.Dispose()

        ' A PictureBox is not told when its bitmap is drawn on directly, so Refresh forces the
        ' cleared images onto the screen.
        Me.Refresh()


    End Sub

    Private Sub btnRotaryInertia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotaryInertia.Click
        ' Show uses Visual Basic's default form instance and is non-modal, so this dialog stays
        ' usable while the inertia form is open.
        FrmMomentOfInertia.Show()

    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Only a check does work; an uncheck leaves everything as it is. The overall combo receives
    ''' the old single-profile family before Motor_Type_ComboBox is overwritten with "IRONLESS", but
    ''' only when the two combos' selected indices differ.
    ''' </summary>
    Private Sub cbIronless_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIronless.CheckedChanged
        If cbIronless.Checked = True Then
            TabControl2.SelectedIndex = 0
        End If

        If cbIronless.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
            End If
            Motor_Type_ComboBox.Text = "IRONLESS"
            ComboBox_initialization()
            calcSingle()
            ' Marks the current profile as changed since its last save, because its results were
            ' just recalculated for another family.
            saveStateArr.Item(currProf) = False
            updateProfileStatus()

        Else

        End If
    End Sub

    ''' <summary>
    ''' The three checks run in order, and the last one that is true wins: cbIron gives tab 0,
    ''' cbIronless gives tab 2 and cbVoice gives tab 3. Because the handler also runs on an uncheck,
    ''' the tab can still move when cbVoice is cleared while one of the others is checked.
    ''' </summary>
    Private Sub cbVoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVoice.CheckedChanged
        If cbIron.Checked = True Then
            TabControl2.SelectedIndex = 0
        End If

        If cbIronless.Checked = True Then
            TabControl2.SelectedIndex = 2
        End If

        If cbVoice.Checked = True Then
            TabControl2.SelectedIndex = 3
        End If

        ' The steps here match cbIronless_CheckedChanged, with the family "VOICE".
        If cbVoice.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
            End If
            Motor_Type_ComboBox.Text = "VOICE"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' The overall-family counterpart of cbIron_CheckedChanged. It selects tab 2 of TabControl5 and
    ''' sets MotorTypeAll_ComboBox, then brings Motor_Type_ComboBox to the same index. After that it
    ''' rebuilds each stored profile and runs calcAll over all of them.
    ''' </summary>
    Private Sub cbIron_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIron_all.CheckedChanged
        If cbIron_all.Checked Then
            TabControl5.SelectedIndex = 2
        End If
        If cbIron_all.Checked Then
            ListBox_Recommend.Items.Clear()

            MotorTypeAll_ComboBox.Text = "IRON"
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                Dim oldNewcommand2 = notcommand2 ' 避免造成死循环
                ' notcommand2 is False only while the SelectedIndex assignment below raises
                ' Motor_Type_ComboBox's SelectedIndexChanged. Afterwards it returns to its earlier
                ' value, whatever that was.
                notcommand2 = False
                Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex '这应该是触发了Motor_Type_ComboBox的事件
                notcommand2 = oldNewcommand2 ' 避免造成死循环
            End If
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Clear_Text_Box_All()
            ' A new family forgets the motor picked; the filters of the family (cooling, shapes,
            ' safety factor) keep it and show it again after calcAll.
            selectedMotor_bool = False
            ' The upper bound saveInfoLength gives indices 0 to saveInfoLength, which is one
            ' ArrayList per stored profile.
            Dim currProfInfoArrList(saveInfoLength) As ArrayList
            ToolStripButton8.Enabled = True
            ' The loop always runs at least once, because saveInfoLength is never below 0. The
            ' arrows are disabled while the overall results are shown, and updateProfileStatus
            ' sets them again when Label79_Click returns to the profile page.
            For i As Integer = 0 To saveInfoLength
                prev_pic.Enabled = False
                next_pic.Enabled = False
                If LanguageToolStripBtn.Text = "English Version" Then
                    profileno_Label.Text = "综合轨迹"
                Else
                    profileno_Label.Text = "Overall Profile"
                End If
                Dim singleProfInfoStr() As String = Nothing
                ' Each stored string needs at least 21 fields. A shorter one raises
                ' IndexOutOfRangeException. Convert.ToInt16 throws on text that is not a number or
                ' lies outside -32768..32767, and Convert.ToBoolean accepts only "True" or "False"
                ' in any letter case.
                singleProfInfoStr = saveInfoArr.Item(i).Split(";"c)
                currProfInfoArrList(i) = New ArrayList

                ' Fields 0 to 18 are copied in order, and field 19 is skipped before field 20.
                ' Fields 8, 9, 12 and 13 become Int16, fields 10, 11, 16, 17 and 18 become
                ' Boolean, and the rest stay strings, giving 20 items per profile.
                currProfInfoArrList(i).Add(singleProfInfoStr(0))
                currProfInfoArrList(i).Add(singleProfInfoStr(1))
                currProfInfoArrList(i).Add(singleProfInfoStr(2))
                currProfInfoArrList(i).Add(singleProfInfoStr(3))
                currProfInfoArrList(i).Add(singleProfInfoStr(4))
                currProfInfoArrList(i).Add(singleProfInfoStr(5))
                currProfInfoArrList(i).Add(singleProfInfoStr(6))
                currProfInfoArrList(i).Add(singleProfInfoStr(7))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(8)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(9)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(10)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(11)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(12)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(13)))
                currProfInfoArrList(i).Add(singleProfInfoStr(14))
                currProfInfoArrList(i).Add(singleProfInfoStr(15))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(16)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(17)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(18)))
                currProfInfoArrList(i).Add(singleProfInfoStr(20))


            Next

            ' selectedMotor_bool was cleared above, so the selected motor is shown again only if
            ' calcAll sets the flag during this call.
            calcAll(currProfInfoArrList)
            If selectedMotor_bool Then
                ShowSelectedMotorAll(selectedMotorAll(22))
            End If

        End If
    End Sub

    ''' <summary>
    ''' The same steps as cbIron_all_CheckedChanged with the family "IRONLESS", selecting tab 0 of
    ''' TabControl5.
    ''' </summary>
    Private Sub cbIronless_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIronless_all.CheckedChanged
        If cbIronless_all.Checked = True Then
            TabControl5.SelectedIndex = 0
        End If
        If cbIronless_all.Checked Then
            ListBox_Recommend.Items.Clear()

            MotorTypeAll_ComboBox.Text = "IRONLESS"
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                Dim oldNewcommand2 = notcommand2 ' 避免造成死循环
                notcommand2 = False
                Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex '这应该是触发了Motor_Type_ComboBox的事件
                notcommand2 = oldNewcommand2 ' 避免造成死循环
            End If
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Clear_Text_Box_All()
            ' As in cbIron_all_CheckedChanged, the flag is cleared so that only calcAll can bring
            ' the selected motor back.
            selectedMotor_bool = False
            Dim currProfInfoArrList(saveInfoLength) As ArrayList
            ToolStripButton8.Enabled = True

            For i As Integer = 0 To saveInfoLength
                prev_pic.Enabled = False
                next_pic.Enabled = False
                If LanguageToolStripBtn.Text = "English Version" Then
                    profileno_Label.Text = "综合轨迹"
                Else
                    profileno_Label.Text = "Overall Profile"
                End If
                Dim singleProfInfoStr() As String = Nothing
                singleProfInfoStr = saveInfoArr.Item(i).Split(";"c)
                currProfInfoArrList(i) = New ArrayList

                currProfInfoArrList(i).Add(singleProfInfoStr(0))
                currProfInfoArrList(i).Add(singleProfInfoStr(1))
                currProfInfoArrList(i).Add(singleProfInfoStr(2))
                currProfInfoArrList(i).Add(singleProfInfoStr(3))
                currProfInfoArrList(i).Add(singleProfInfoStr(4))
                currProfInfoArrList(i).Add(singleProfInfoStr(5))
                currProfInfoArrList(i).Add(singleProfInfoStr(6))
                currProfInfoArrList(i).Add(singleProfInfoStr(7))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(8)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(9)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(10)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(11)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(12)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(13)))
                currProfInfoArrList(i).Add(singleProfInfoStr(14))
                currProfInfoArrList(i).Add(singleProfInfoStr(15))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(16)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(17)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(18)))
                currProfInfoArrList(i).Add(singleProfInfoStr(20))


            Next

            calcAll(currProfInfoArrList)
            If selectedMotor_bool Then
                ShowSelectedMotorAll(selectedMotorAll(22))
            End If

        End If
    End Sub

    ''' <summary>
    ''' The tab is chosen by the same last-true-wins order as cbVoice_CheckedChanged, and it can
    ''' move on an uncheck too. The family work below happens only on a check.
    ''' </summary>
    Private Sub cbVoice_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVoice_all.CheckedChanged
        If cbIron_all.Checked = True Then
            TabControl5.SelectedIndex = 0
        End If

        If cbIronless_all.Checked = True Then
            TabControl5.SelectedIndex = 2
        End If

        If cbVoice_all.Checked = True Then
            TabControl5.SelectedIndex = 3
        End If

        If cbVoice_all.Checked Then
            ' This handler clears ListBox_RecommendAll, whereas the other overall handlers in this
            ' file clear ListBox_Recommend.
            ListBox_RecommendAll.Items.Clear()

            ' From here the steps match cbIron_all_CheckedChanged, with the family "VOICE".
            MotorTypeAll_ComboBox.Text = "VOICE"
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                Dim oldNewcommand2 = notcommand2 ' 避免造成死循环
                notcommand2 = False
                Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex '这应该是触发了Motor_Type_ComboBox的事件
                notcommand2 = oldNewcommand2 ' 避免造成死循环
            End If
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Clear_Text_Box_All()
            selectedMotor_bool = False
            Dim currProfInfoArrList(saveInfoLength) As ArrayList
            ToolStripButton8.Enabled = True

            For i As Integer = 0 To saveInfoLength
                prev_pic.Enabled = False
                next_pic.Enabled = False
                If LanguageToolStripBtn.Text = "English Version" Then
                    profileno_Label.Text = "综合轨迹"
                Else
                    profileno_Label.Text = "Overall Profile"
                End If
                Dim singleProfInfoStr() As String = Nothing
                singleProfInfoStr = saveInfoArr.Item(i).Split(";"c)
                currProfInfoArrList(i) = New ArrayList

                currProfInfoArrList(i).Add(singleProfInfoStr(0))
                currProfInfoArrList(i).Add(singleProfInfoStr(1))
                currProfInfoArrList(i).Add(singleProfInfoStr(2))
                currProfInfoArrList(i).Add(singleProfInfoStr(3))
                currProfInfoArrList(i).Add(singleProfInfoStr(4))
                currProfInfoArrList(i).Add(singleProfInfoStr(5))
                currProfInfoArrList(i).Add(singleProfInfoStr(6))
                currProfInfoArrList(i).Add(singleProfInfoStr(7))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(8)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(9)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(10)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(11)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(12)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(13)))
                currProfInfoArrList(i).Add(singleProfInfoStr(14))
                currProfInfoArrList(i).Add(singleProfInfoStr(15))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(16)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(17)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(18)))
                currProfInfoArrList(i).Add(singleProfInfoStr(20))


            Next

            calcAll(currProfInfoArrList)
            If selectedMotor_bool Then
                ShowSelectedMotorAll(selectedMotorAll(22))
            End If

        End If
    End Sub

    ''' <summary>
    ''' The same steps as cbIronless_CheckedChanged with the family "IRON", but this handler selects
    ''' tab 2 of TabControl2.
    ''' </summary>
    Private Sub cbIron_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIron.CheckedChanged
        If cbIron.Checked = True Then
            TabControl2.SelectedIndex = 2
        End If

        If cbIron.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
            End If
            Motor_Type_ComboBox.Text = "IRON"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three cooling options and the three voice coil shapes, so it runs
    ''' for every change of any of them, including unchecks.
    ''' </summary>
    Private Sub cbConmomCool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAirCool.CheckedChanged, cbWaterCool.CheckedChanged, cbConmomCool.CheckedChanged, cbARCVoice.CheckedChanged, cbSquareVoice.CheckedChanged, cbCircleVoice.CheckedChanged

        ' Either calculation is chosen by cbSCurve. ComboBox1_SelectedIndexChanged is then called
        ' directly with Nothing for both arguments, so it must not rely on sender or e. If
        ' parameters fail, the travel time box turns yellow only when _textbox() returns True.
        If calcParameters() = 0 Then '0 mean true, no violate, characteristic in the graph.
            If cbSCurve.Checked Then
                calcSingle_S_Curve()
            Else
                calcSingle()
            End If
            ComboBox1_SelectedIndexChanged(Nothing, Nothing)
            clrTBColor()

        Else
            If _textbox() Then
                TravelTime_TextBox.BackColor = System.Drawing.Color.Yellow
            End If

        End If
    End Sub

    ''' <summary>
    ''' Follows cbIronless_CheckedChanged with the family "AHM"; it changes no tab.
    ''' </summary>
    Private Sub cbAHM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAHM.CheckedChanged

        If cbAHM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
            End If
            Motor_Type_ComboBox.Text = "AHM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If


    End Sub

    ''' <summary>
    ''' Follows cbIronless_CheckedChanged with the family "AWM"; it changes no tab.
    ''' </summary>
    Private Sub cbAWM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAWM.CheckedChanged
        If cbAWM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
            End If
            Motor_Type_ComboBox.Text = "AWM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Follows cbIronless_CheckedChanged with the family "AUM"; it changes no tab.
    ''' </summary>
    Private Sub cbAUM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAUM.CheckedChanged
        If cbAUM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
            End If
            Motor_Type_ComboBox.Text = "AUM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Unlike AHM, AWM and AUM, this handler does not copy the old family into
    ''' MotorTypeAll_ComboBox. It resets TabControl6 to tab 0 on both check and uncheck.
    ''' </summary>
    Private Sub cbACM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbACM.CheckedChanged
        If cbACM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            Motor_Type_ComboBox.Text = "ACM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
        TabControl6.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The same steps as cbACM_CheckedChanged with the family "AKM", including the unconditional
    ''' reset of TabControl6.
    ''' </summary>
    Private Sub cbAKM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAKM.CheckedChanged
        If cbAKM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            Motor_Type_ComboBox.Text = "AKM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
        TabControl6.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The same steps as cbACM_CheckedChanged with the family "AJM", including the unconditional
    ''' reset of TabControl6.
    ''' </summary>
    Private Sub cbAJM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAJM.CheckedChanged
        If cbAJM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            Motor_Type_ComboBox.Text = "AJM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
        TabControl6.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The same steps as cbACM_CheckedChanged with the family "AQM", including the unconditional
    ''' reset of TabControl6.
    ''' </summary>
    Private Sub cbAQM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAQM.CheckedChanged
        If cbAQM.Checked Then
            ListBox_Recommend.Items.Clear()
            ComboBox1.Text = ""
            Motor_Type_ComboBox.Text = "AQM"
            ComboBox_initialization()
            calcSingle()
            saveStateArr.Item(currProf) = False
            updateProfileStatus()
        Else

        End If
        TabControl6.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The same steps as cbIron_all_CheckedChanged with the family "AHM", with no tab change.
    ''' </summary>
    Private Sub cbAHM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAHM_all.CheckedChanged

        If cbAHM_all.Checked Then
            ListBox_Recommend.Items.Clear()
            MotorTypeAll_ComboBox.Text = "AHM"
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                Dim oldNewcommand2 = notcommand2 ' 避免造成死循环
                notcommand2 = False
                Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex '这应该是触发了Motor_Type_ComboBox的事件
                notcommand2 = oldNewcommand2 ' 避免造成死循环
            End If
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Clear_Text_Box_All()
            selectedMotor_bool = False
            Dim currProfInfoArrList(saveInfoLength) As ArrayList
            ToolStripButton8.Enabled = True

            For i As Integer = 0 To saveInfoLength
                prev_pic.Enabled = False
                next_pic.Enabled = False
                If LanguageToolStripBtn.Text = "English Version" Then
                    profileno_Label.Text = "综合轨迹"
                Else
                    profileno_Label.Text = "Overall Profile"
                End If
                Dim singleProfInfoStr() As String = Nothing
                singleProfInfoStr = saveInfoArr.Item(i).Split(";"c)
                currProfInfoArrList(i) = New ArrayList

                currProfInfoArrList(i).Add(singleProfInfoStr(0))
                currProfInfoArrList(i).Add(singleProfInfoStr(1))
                currProfInfoArrList(i).Add(singleProfInfoStr(2))
                currProfInfoArrList(i).Add(singleProfInfoStr(3))
                currProfInfoArrList(i).Add(singleProfInfoStr(4))
                currProfInfoArrList(i).Add(singleProfInfoStr(5))
                currProfInfoArrList(i).Add(singleProfInfoStr(6))
                currProfInfoArrList(i).Add(singleProfInfoStr(7))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(8)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(9)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(10)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(11)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(12)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(13)))
                currProfInfoArrList(i).Add(singleProfInfoStr(14))
                currProfInfoArrList(i).Add(singleProfInfoStr(15))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(16)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(17)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(18)))
                currProfInfoArrList(i).Add(singleProfInfoStr(20))


            Next

            calcAll(currProfInfoArrList)
            If selectedMotor_bool Then
                ShowSelectedMotorAll(selectedMotorAll(22))
            End If

        End If


    End Sub

    ''' <summary>
    ''' The same steps as cbIron_all_CheckedChanged with the family "AWM", with no tab change.
    ''' </summary>
    Private Sub cbAWM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAWM_all.CheckedChanged
        If cbAWM_all.Checked Then
            ListBox_Recommend.Items.Clear()
            MotorTypeAll_ComboBox.Text = "AWM"
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                Dim oldNewcommand2 = notcommand2 ' 避免造成死循环
                notcommand2 = False
                Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex '这应该是触发了Motor_Type_ComboBox的事件
                notcommand2 = oldNewcommand2 ' 避免造成死循环
            End If
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Clear_Text_Box_All()
            selectedMotor_bool = False
            Dim currProfInfoArrList(saveInfoLength) As ArrayList
            ToolStripButton8.Enabled = True

            For i As Integer = 0 To saveInfoLength
                prev_pic.Enabled = False
                next_pic.Enabled = False
                If LanguageToolStripBtn.Text = "English Version" Then
                    profileno_Label.Text = "综合轨迹"
                Else
                    profileno_Label.Text = "Overall Profile"
                End If
                Dim singleProfInfoStr() As String = Nothing
                singleProfInfoStr = saveInfoArr.Item(i).Split(";"c)
                currProfInfoArrList(i) = New ArrayList

                currProfInfoArrList(i).Add(singleProfInfoStr(0))
                currProfInfoArrList(i).Add(singleProfInfoStr(1))
                currProfInfoArrList(i).Add(singleProfInfoStr(2))
                currProfInfoArrList(i).Add(singleProfInfoStr(3))
                currProfInfoArrList(i).Add(singleProfInfoStr(4))
                currProfInfoArrList(i).Add(singleProfInfoStr(5))
                currProfInfoArrList(i).Add(singleProfInfoStr(6))
                currProfInfoArrList(i).Add(singleProfInfoStr(7))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(8)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(9)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(10)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(11)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(12)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(13)))
                currProfInfoArrList(i).Add(singleProfInfoStr(14))
                currProfInfoArrList(i).Add(singleProfInfoStr(15))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(16)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(17)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(18)))
                currProfInfoArrList(i).Add(singleProfInfoStr(20))


            Next

            calcAll(currProfInfoArrList)
            If selectedMotor_bool Then
                ShowSelectedMotorAll(selectedMotorAll(22))
            End If

        End If
    End Sub

    ''' <summary>
    ''' The same steps as cbIron_all_CheckedChanged with the family "AUM", with no tab change.
    ''' </summary>
    Private Sub cbAUM_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAUM_all.CheckedChanged
        If cbAUM_all.Checked Then
            ListBox_Recommend.Items.Clear()
            MotorTypeAll_ComboBox.Text = "AUM"
            If MotorTypeAll_ComboBox.SelectedIndex <> Motor_Type_ComboBox.SelectedIndex Then
                Dim oldNewcommand2 = notcommand2 ' 避免造成死循环
                notcommand2 = False
                Motor_Type_ComboBox.SelectedIndex = MotorTypeAll_ComboBox.SelectedIndex '这应该是触发了Motor_Type_ComboBox的事件
                notcommand2 = oldNewcommand2 ' 避免造成死循环
            End If
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            ComboBox2_initialization(MotorTypeAll_ComboBox.Text)
            Clear_Text_Box_All()
            selectedMotor_bool = False
            Dim currProfInfoArrList(saveInfoLength) As ArrayList
            ToolStripButton8.Enabled = True

            For i As Integer = 0 To saveInfoLength
                prev_pic.Enabled = False
                next_pic.Enabled = False
                If LanguageToolStripBtn.Text = "English Version" Then
                    profileno_Label.Text = "综合轨迹"
                Else
                    profileno_Label.Text = "Overall Profile"
                End If
                Dim singleProfInfoStr() As String = Nothing
                singleProfInfoStr = saveInfoArr.Item(i).Split(";"c)
                currProfInfoArrList(i) = New ArrayList

                currProfInfoArrList(i).Add(singleProfInfoStr(0))
                currProfInfoArrList(i).Add(singleProfInfoStr(1))
                currProfInfoArrList(i).Add(singleProfInfoStr(2))
                currProfInfoArrList(i).Add(singleProfInfoStr(3))
                currProfInfoArrList(i).Add(singleProfInfoStr(4))
                currProfInfoArrList(i).Add(singleProfInfoStr(5))
                currProfInfoArrList(i).Add(singleProfInfoStr(6))
                currProfInfoArrList(i).Add(singleProfInfoStr(7))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(8)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(9)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(10)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(11)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(12)))
                currProfInfoArrList(i).Add(Convert.ToInt16(singleProfInfoStr(13)))
                currProfInfoArrList(i).Add(singleProfInfoStr(14))
                currProfInfoArrList(i).Add(singleProfInfoStr(15))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(16)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(17)))
                currProfInfoArrList(i).Add(Convert.ToBoolean(singleProfInfoStr(18)))
                currProfInfoArrList(i).Add(singleProfInfoStr(20))


            Next

            calcAll(currProfInfoArrList)
            If selectedMotor_bool Then
                ShowSelectedMotorAll(selectedMotorAll(22))
            End If

        End If
    End Sub

    ''' <summary>
    ''' The page navigation over the left image: the profile, overall and RFQ pages of Prof_tab.
    ''' Back on the profile page, the status and arrows are those of the current profile again.
    ''' </summary>
    Private Sub Label79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label79.Click, Label143.Click, Label146.Click
        ' The label's place in the array is the page index: Label79 gives 0, Label143 gives 1 and
        ' Label146 gives 2.
        Prof_tab.SelectedIndex = Array.IndexOf(New Control() {Label79, Label143, Label146}, sender)
        If Prof_tab.SelectedIndex = 0 Then updateProfileStatus()
    End Sub

    ''' <summary>
    ''' The linear/rotary switch over the banner. Rotary (curMotor 2) takes the DDR family and its
    ''' pages; linear (curMotor 1) the linear motors as at Load.
    ''' </summary>
    Private Sub Linear_Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Linear_Label.Click, Rorary_Label.Click
        ' Any sender other than Rorary_Label counts as linear, so curMotor is 2 for rotary and 1
        ' otherwise.
        curMotor = If(sender Is Rorary_Label, 2, 1)
        Motor_Type_ComboBox.Text = If(curMotor = 2, "DDR", "ALL")
        MotorTypeAll_ComboBox.Text = Motor_Type_ComboBox.Text
        ' Both tab controls get the same page: 4 for rotary and 0 for linear.
        TabControl2.SelectedIndex = If(curMotor = 2, 4, 0)
        TabControl5.SelectedIndex = TabControl2.SelectedIndex
        ' The banner file name is built from picPath, the curMotor number and "-en" when English
        ' captions are on. For example, picPath "pics" with rotary and English gives
        ' "pics/2.2-en.png" once backslashes are swapped for slashes. Image.FromFile throws if the
        ' file is missing, and it keeps the file open while the image is in use.
        TableLayoutPanel4.BackgroundImage = System.Drawing.Image.FromFile((picPath & "\2." & curMotor & If(LanguageToolStripBtn.Text = "Chinese Version", "-en", "") & ".png").Replace("\", "/"))
        ' Only the linear side calls Setup_Linear, and it passes the same sender and e on.
        If curMotor = 1 Then Setup_Linear(sender, e)
    End Sub

    ''' <summary>
    ''' Goes to the profile whose number is typed in profileNo, if there is one.
    ''' </summary>
    Private Sub btnEditProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditProfile.Click
        ' The typed number starts at 1, and Val returns 0 for empty or non-numeric text, which
        ' gives -1 and does nothing. Typing "3" gives index 2, which is accepted only when
        ' saveInfoLength is at least 2.
        Dim profile As Integer = Val(profileNo.Text) - 1
        If profile >= 0 And profile <= saveInfoLength Then
            currProf = profile
            openParam(saveInfoArr(currProf))
            updateProfileStatus()
        End If
    End Sub

    ''' <summary>
    ''' Whole numbers only: digits and backspace (code 8).
    ''' </summary>
    Private Sub profileNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles profileNo.KeyPress, CustAreaCode_TextBox.KeyPress, CustContact_TextBox.KeyPress
        ' Key codes other than digits and backspace are dropped. Text pasted into these boxes does
        ' not pass through KeyPress, so it is not filtered here.
        If "0123456789".IndexOf(e.KeyChar) = -1 And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The machine and axis names are kept in MachineName and AxisName, the created date in
    ''' DateParam (en-US, without "/", as the .akb file name takes it). The boxes of the overall
    ''' page and those of the profile page follow each other.
    ''' </summary>
    Private Sub MachineName_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachineName_TextBox.TextChanged, TextBox14.TextChanged
        ' sender is read late-bound, so whichever box raised the event sets MachineName. Both
        ' boxes are then written from that field, so either one can be edited.
        MachineName = sender.Text
        MachineName_TextBox.Text = MachineName
        TextBox14.Text = MachineName
    End Sub

    Private Sub AxisName_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxisName_TextBox.TextChanged, TextBox13.TextChanged
        ' The same mirroring as MachineName_TextBox_TextChanged, applied to AxisName and its two
        ' boxes.
        AxisName = sender.Text
        AxisName_TextBox.Text = AxisName
        TextBox13.Text = AxisName
    End Sub

    Private Sub CreatedDate_DateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatedDate_DateTimePicker.ValueChanged, CreatedDateMirror_DateTimePicker.ValueChanged
        CreatedDate_DateTimePicker.Value = sender.Value
        CreatedDateMirror_DateTimePicker.Value = sender.Value
        ' The en-US culture and the "MM-dd-yyyy" pattern keep DateParam as two-digit month,
        ' two-digit day and four-digit year joined by dashes, whatever the machine's regional
        ' settings are.
        DateParam = CreatedDate_DateTimePicker.Value.ToString("MM-dd-yyyy", New System.Globalization.CultureInfo("en-US"))
    End Sub

    ''' <summary>
    ''' As in FrmSCurve, an empty customer field turns yellow as soon as it is cleared.
    ''' </summary>
    Private Sub CompanyName_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyName_TextBox.TextChanged, CustName_TextBox.TextChanged, CustTitle_TextBox.TextChanged, CustEmail_TextBox.TextChanged, CustAreaCode_TextBox.TextChanged, CustContact_TextBox.TextChanged
        ' Only a zero-length text counts as empty, so a field holding just spaces turns white.
        sender.BackColor = If(sender.Text.Length <= 0, Drawing.Color.Yellow, Drawing.Color.White)
    End Sub

    Private Sub CompanyCountry_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyCountry_ComboBox.SelectedIndexChanged
        ' Index 0 is treated like no selection (-1), so the first list entry also leaves the box
        ' yellow.
        CompanyCountry_ComboBox.BackColor = If(CompanyCountry_ComboBox.SelectedIndex <= 0, Drawing.Color.Yellow, Drawing.Color.White)
    End Sub

    ''' <summary>
    ''' Opens the link a label shows; that needs a program registered for it.
    ''' </summary>
    Private Sub Drive_URLManual_LinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Drive_URLManual_LinkLabel.LinkClicked, Drive_URLQSG_LinkLabel.LinkClicked, ServoDriveURL_TextBox.LinkClicked, EncoderURL_TextBox.LinkClicked, LinkLabel1.LinkClicked, LinkLabelDriver.LinkClicked, singStage_LinkLabel.LinkClicked, mutiStage_LinkLabel.LinkClicked
        Try
            ' The control's whole Text is started as a process, not the link area that was
            ' clicked. Any failure, for example when no program is registered for the text, is
            ' shown in a message box instead of being thrown.
            Process.Start(sender.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
