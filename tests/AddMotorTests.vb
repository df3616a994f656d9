''' <summary>
''' The Add Motor window on the data the build copies beside the tests (its paths are the program
''' folder's): what each Add writes. Files are put back after each test.
''' </summary>
Public Class AddMotorTests
    ''' <summary>
    ''' Every data path in these tests is resolved under this folder, so the tests read and rewrite
    ''' the copies beside the test build.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Windows.Forms.Application.StartupPath

    ''' <summary>The files Add writes, by path; Latin-1 keeps every byte.</summary>
    Private Shared Function DataFiles() As Dictionary(Of String, String)
        ' Only the top level of each of the four folders is read, plus the top-level .txt files.
        ' Directory.GetFiles throws DirectoryNotFoundException when one of the four folders is
        ' missing. Keys are full paths, so results from two calls can be compared file by file.
        Return {"Motors", "lib", "Combolist", "Forcelist"}.SelectMany(Function(d) Directory.GetFiles(Path.Combine(Folder, d))) _
            .Concat(Directory.GetFiles(Folder, "*.txt")).ToDictionary(Function(f) f, Function(f) File.ReadAllText(f, Text.Encoding.GetEncoding(28591)))
    End Function

    ''' <summary>Runs the job with the data as found, and puts the files back afterwards.</summary>
    Private Shared Sub KeepingData(ByVal job As Action(Of Dictionary(Of String, String)))
        ' The snapshot is taken before the job runs and handed to it, so a test can compare the
        ' files it finds afterwards with this baseline.
        Dim before = DataFiles()
        Try
            job(before)
        Finally
            ' Finally runs even when an assertion inside the job throws. Files the job created are
            ' deleted first, then every original is rewritten. WriteAllText also recreates any
            ' original the job deleted.
            For Each f In DataFiles().Keys.Except(before.Keys)
                File.Delete(f)
            Next
            For Each kv In before
                File.WriteAllText(kv.Key, kv.Value, Text.Encoding.GetEncoding(28591))
            Next
        End Try
    End Sub

    ''' <summary>Types "BoxName value" pairs into the form's boxes.</summary>
    Private Shared Sub Fill(ByVal form As Form, ByVal ParamArray entries() As String)
        For Each entry In entries
            ' The entry is split on a single space, so a value can't contain a space. An entry
            ' with no value, such as "PhaseInductance", empties that box.
            Dim parts = entry.Split(" "c)
            ' Single throws unless exactly one text box has that name, so a renamed box fails the
            ' test here rather than leaving a box unfilled.
            AllControls(form).OfType(Of TextBox)().Single(Function(b) b.Name = parts(0)).Text = If(parts.Length > 1, parts(1), "")
        Next
    End Sub

    ''' <summary>Clicks the tree node of that text, as a user picks a page.</summary>
    Private Shared Sub Pick(ByVal add As FormAddMotor, ByVal node As String)
        ' Only the direct children of the first root node are searched.
        Dim found = add.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = node)
        ' OnNodeMouseClick is protected, so it is invoked through reflection. It raises
        ' NodeMouseClick, and the form's own handler switches the page as it would for a left
        ' click.
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(add.TreeView1, {New TreeNodeMouseClickEventArgs(found, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>
    ''' Despite its name, Lines returns the whole file as one string. Callers split it on vbCrLf
    ''' themselves.
    ''' </summary>
    Private Shared Function Lines(ByVal ParamArray parts() As String) As String
        Return File.ReadAllText(Path.Combine(Folder, Path.Combine(parts)))
    End Function

    ''' <summary>
    ''' Through the sizer's Add Motor button and its password, a linear motor is added while the
    ''' ironless family is shown: on closing, the sizer recommends it and loads the values typed;
    ''' the linear catalogue lists it.
    ''' </summary>
    <Fact>
    Public Sub LinearMotorAddedFromTheSizerIsRecommendedAndCatalogued()
        ' The sizer inputs are set first so the recommendation list has a known starting content
        ' to compare against after the add.
        KeepingData(Sub(before)
                        Dim sizer = MyProject.Forms.MotorSizer_Dialog
                        sizer.Show()
                        sizer.cbIronless.Checked = True
                        sizer.Mass_TextBox.Text = "5"
                        sizer.Distance_TextBox.Text = "0.5"
                        sizer.TravelTime_TextBox.Text = "1"
                        sizer.DwellTime_TextBox.Text = "0.5"
                        sizer.Friction_TextBox.Text = "10"
                        ' The list is read again on each call, and each item is cut at its first
                        ' space to keep only the model name.
                        Dim recommended = Function() sizer.ListBox_Recommend.Items.Cast(Of String)().Select(Function(i) i.Split(" "c)(0)).ToList()
                        Assert.Equal({"AUM3SN060", "AHM2SN050", "AWM2SN080"}, recommended())
                        Dim handled As New HashSet(Of Form)
                        ' The handler can see the same window more than once. HashSet.Add returns
                        ' False for a window already seen, and that branch does nothing, so each
                        ' window is acted on only once.
                        HandleWindows(Sub() sizer.tolBtnAddMotor.PerformClick(),
                                      Sub(f)
                                          If Not handled.Add(f) Then
                                          ElseIf TypeOf f Is FormAddMotor Then
                                              Fill(f, "txtModelName AUM3SN099", "PeakForce 420", "ContinuousForce 105", "TextBox11 60", "PeakCurrent 12", "ContinuousCurrent 3",
                                                   "ForceConstant 35", "BackEMFConstant 28.58", "PhaseResistance 4", "PhaseInductance 1.3", "MotorConstant 14", "CoilWeightB 0.7",
                                                   "CoilLengthB 170", "TextBox13 0.8")
                                              ' DismissDialogs closes the message boxes raised by
                                              ' the click and returns their texts. The add window
                                              ' is then closed, which makes the sizer reload its
                                              ' list.
                                              DismissDialogs(Sub() CType(f, FormAddMotor).btnLinearAdd.PerformClick())
                                              f.Close()
                                          ElseIf AllControls(f).OfType(Of TextBox)().Count() = 1 Then
                                              AllControls(f).OfType(Of TextBox)().Single().Text = "2020"
                                              AllControls(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                          End If
                                      End Sub)
                        Assert.Equal({"AUM3SN060", "AHM2SN050", "AWM2SN080", "AUM3SN099"}, recommended())
                        ' Selecting the fourth item loads the new motor's sheet into the sizer's
                        ' boxes.
                        sizer.ListBox_Recommend.SelectedIndex = 3
                        Assert.Equal({"AUM3SN099", "420", "105", "1.25"}, {sizer.ComboBox1.Text, sizer.PeakForce.Text, sizer.ContinuousForce.Text, sizer.ThermalResist_TextBox.Text})
                        sizer.Close()

                        Dim cat = MyProject.Forms.Catalogue
                        cat.Show()
                        cat.ComboBox1.SelectedItem = "AUM3SN099"
                        ' Only CoilWeightB was typed, so CoilWeightA is expected to read 0.
                        Assert.Equal({"420", "960", "0.7", "0"}, {cat.PeakForce.Text, cat.PeakPower.Text, cat.CoilWeightB.Text, cat.CoilWeightA.Text})
                        cat.Close()
                    End Sub)
    End Sub

    <Fact>
    Public Sub DDRAndVoiceCoilAdd()
        ' The DDR and voice coil adds run on one add window, one after the other.
        KeepingData(Sub(before)
                        Dim add As New FormAddMotor
                        add.Show()
                        Pick(add, "DDR Motor")
                        Fill(add, "Txb_DDRModel ADR135-A05", "TextBox18 15", "TextBox17 5", "TextBox27 40", "TextBox26 9", "TextBox25 3", "TextBox19 1.7",
                             "TextBox20 1.4", "TextBox22 3", "TextBox23 6", "TextBox21 1", "TextBox29 0.5", "TextBox24 2", "TextBox28 130", "TextBox30 48")
                        ' Single also checks that exactly one message box appeared.
                        Assert.EndsWith("ADR135-A05 added", DismissDialogs(Sub() add.btnDDRAdd.PerformClick()).Single())
                        ' StringSplitOptions.None keeps the empty string after the final CRLF.
                        ' Because sheet(20) is expected to be "", the sheet must have exactly 20
                        ' lines, each ending in CRLF.
                        Dim sheet = Lines("Motors", "ADR135-A05.txt").Split({vbCrLf}, StringSplitOptions.None)
                        Assert.Equal({"Motor Type = R", "Peak Force = 15", "Continuous Force = 5", "Peak Power = 360"}, sheet.Take(4))
                        Assert.Equal({"Coil WeightB = 0", "Thermal Resistance = 2", "Max Bus Voltage = 48", ""}, {sheet(12), sheet(16), sheet(19), sheet(20)})
                        ' The new record is expected after the record that was already there, so
                        ' adding appends rather than sorts.
                        Assert.EndsWith("ADR220-A10 30 10" & vbCrLf & "ADR135-A05 15 5" & vbCrLf, Lines("Forcelist", "MotorForceList_DDR.txt"))
                        ' The first line holds the count of names that follow, and it goes up to 2
                        ' with the new model.
                        Assert.Equal("2" & vbCrLf & "ADR220-A10" & vbCrLf & "ADR135-A05" & vbCrLf, Lines("Combolist", "Combolist_DDR.txt"))

                        ' Fill finds boxes by name whether or not their page is shown, so the
                        ' voice coil values are typed before that page is picked.
                        Fill(add, "Txb_VCModel AVM30S20", "TextBox35 40", "TextBox34 12", "TextBox44 10", "TextBox43 4.5", "TextBox42 1.5", "TextBox36 8",
                             "TextBox37 8", "TextBox39 4", "TextBox40 1.2", "TextBox38 4", "TextBox46 0.25", "TextBox1 0.05", "TextBox33 20")
                        Pick(add, "Voice Coil Motor")
                        DismissDialogs(Sub() add.btnVoiceAdd.PerformClick())
                        sheet = Lines("Motors", "AVM30S20.txt").Split({vbCrLf}, StringSplitOptions.None)
                        Assert.Equal({"Peak Power = 90", "Coil Weight = 0.05", "Stroke = 20", "Voicecoil ID = 0", "Thermal Resistance = 4"}, {sheet(3), sheet(13), sheet(15), sheet(16), sheet(20)})
                        ' Equal, not EndsWith, so this list must hold exactly the prior record and
                        ' the new one.
                        Assert.Equal("AVM40S25 60 20 25" & vbCrLf & "AVM30S20 40 12 20" & vbCrLf, Lines("Forcelist", "MotorForceList_VOICE.txt"))
                        ' The sizer loads both sheets; its DDR family opens from a project file only.
                        Dim sizer = MyProject.Forms.MotorSizer_Dialog
                        sizer.Show()
                        ' The chart's Draw_Layout reads this same combo text to choose the rad/s
                        ' axis title.
                        sizer.Motor_Type_ComboBox.SelectedItem = "DDR"
                        sizer.ComboBox1.SelectedItem = "ADR135-A05"
                        Assert.Equal({"15", "0", "2"}, {sizer.PeakForce.Text, sizer.CoilWeightB.Text, sizer.ThermalResist_TextBox.Text})
                        sizer.cbVoice.Checked = True
                        sizer.ComboBox1.SelectedItem = "AVM30S20"
                        Assert.Equal({"40", "0", "20"}, {sizer.PeakForce.Text, sizer.CoilWeightB.Text, sizer.CoilLengthA.Text})
                        sizer.Close()
                        add.Close()
                    End Sub)
    End Sub

    ''' <summary>
    ''' Add refuses a name the lists cannot hold (a space splits a record) and a number box left
    ''' blank. Nothing is written.
    ''' </summary>
    <Fact>
    Public Sub AddRefusesBadNamesAndNumbers()
        ' One add window is tried twice, and the message box text from each attempt is collected.
        KeepingData(Sub(before)
                        Dim add As New FormAddMotor
                        add.Show()
                        Fill(add, "PeakForce 420", "ContinuousForce 105", "TextBox11 60", "PeakCurrent 12", "ContinuousCurrent 3", "ForceConstant 35",
                             "BackEMFConstant 28.58", "PhaseResistance 4", "PhaseInductance 1.3", "TextBox13 0.8")
                        Dim messages As New List(Of String)
                        add.txtModelName.Text = "AUM3 SN099"
                        messages.AddRange(DismissDialogs(Sub() add.btnLinearAdd.PerformClick()))
                        ' A valid name is restored while PhaseInductance is emptied, so the second
                        ' refusal is caused by the blank number alone.
                        Fill(add, "txtModelName AUM3SN099", "PhaseInductance")
                        messages.AddRange(DismissDialogs(Sub() add.btnLinearAdd.PerformClick()))
                        add.Close()
                        Assert.Equal({"Please input a model name without "" *""", "Please input a number"},
                                     messages.Select(Function(m) m.Split({": "}, 2, StringSplitOptions.None)(1)))
                        ' This runs inside the job, before the restore, so it sees the files
                        ' exactly as the refused adds left them.
                        Assert.Equal(before, DataFiles())
                    End Sub)
    End Sub
End Class
