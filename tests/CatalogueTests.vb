''' <summary>
''' The jobs of the linear and rotary catalogues, on the default windows MainMenu opens and on the
''' data the build copies beside the tests. Files a job writes are put back afterwards.
''' </summary>
Public Class CatalogueTests
    ''' <summary>
    ''' Folder is the test process's startup directory, where the build places lib, Moters and the
    ''' list files, so every path below is built from it.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Windows.Forms.Application.StartupPath

    ''' <summary>Runs the job, then restores lib, Moters and the root list files and closes its windows.</summary>
    Private Shared Sub RestoringData(ByVal job As Action)
        ' files is a function rather than a list so that it is evaluated twice: once before the
        ' job to take the snapshot, and again afterwards to find files the job created. GetFiles
        ' reads only the top level of each folder.
        Dim files = Function() Directory.GetFiles(Path.Combine(Folder, "lib")) _
            .Concat(Directory.GetFiles(Path.Combine(Folder, "Moters"))).Concat(Directory.GetFiles(Folder, "*.txt")).ToList()
        ' Whole contents are kept in memory, keyed by full path, so that the Finally block can put
        ' back every edited or deleted file byte for byte.
        Dim saved = files().ToDictionary(Function(f) f, Function(f) File.ReadAllBytes(f))
        ' The windows already open are remembered so that only the windows the job opened get
        ' disposed, whether the job passes or throws.
        Dim before = Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
        Try
            job()
        Finally
            ' ToList copies the sequence before any window is disposed, because disposing removes
            ' a form from OpenForms during the loop. A disposed default window is replaced by a
            ' new one the next time MyProject.Forms is read.
            For Each f In Windows.Forms.Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                f.Dispose()
            Next
            ' A file that is in the folders now but not in the snapshot was made by the job, for
            ' example the lib copy made by Add. It is removed here.
            For Each f In files().Where(Function(x) Not saved.ContainsKey(x))
                File.Delete(f)
            Next
            For Each kv In saved
                ' Rewriting every saved file also recreates any file the job deleted, such as a
                ' shipped sheet removed by Delete.
                File.WriteAllBytes(kv.Key, kv.Value)
            Next
        End Try
    End Sub

    ''' <summary>A motor file in the temporary folder, made from a shipped one with one value changed.</summary>
    Private Shared Function Sheet(ByVal name As String, ByVal source As String, ByVal line As String, ByVal changed As String) As String
        ' The temp file is named after the motor, because the catalogue lists an added sheet under
        ' its file name without ".txt" (see 86 and 154).
        Dim file = Path.Combine(Path.GetTempPath(), name & ".txt")
        IO.File.WriteAllText(file, IO.File.ReadAllText(Path.Combine(Folder, source)).Replace(line, changed))
        Return file
    End Function

    ''' <summary>Edits a field, saves, edits it again and restores: the saved value is shown, locked.</summary>
    Private Shared Sub SaveThenRestore(ByVal edit As Button, ByVal save As Button, ByVal restore As Button, ByVal box As TextBox, ByVal value As String)
        ' Edit unlocks the box and Save stores the value. The second Edit followed by "1" makes an
        ' unsaved change, which Not_Save must throw away.
        edit.PerformClick()
        box.Text = value
        save.PerformClick()
        edit.PerformClick()
        box.Text = "1"
        ' DismissDialogs returns one entry per message box, so an empty list means restoring
        ' showed no message.
        Assert.Empty(DismissDialogs(Sub() restore.PerformClick()))
        Assert.Equal(value, box.Text)
        Assert.True(box.ReadOnly)
    End Sub

    <Fact>
    Public Sub LinearBrowseATypeShowsAMotorsFields()
        Dim cat = MyProject.Forms.Catalogue
        cat.Show()
        cat.Motor_Type_ComboBox.SelectedItem = "DX"
        Assert.Equal(7, cat.ComboBox1.Items.Count)
        Assert.Empty(DismissDialogs(Sub() cat.ComboBox1.SelectedItem = "AJM1SN040"))
        ' These are the values from lib/AJM1SN040.txt: Peak Force = 150 and Coil LengthA = 90, the
        ' same lines that Sheet edits at 115 and 174.
        Assert.Equal({"150", "2", "90"}, {cat.PeakForce.Text, cat.ContinuousCurrent.Text, cat.CoilLengthA.Text})
        cat.Close()
    End Sub

    <Fact>
    Public Sub LinearSaveThenRestore()
        RestoringData(Sub()
                          Dim cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.ComboBox1.SelectedItem = "AUM3SN060"
                          SaveThenRestore(cat.Edit_Button, cat.Save, cat.Not_Save, cat.PeakForce, "400")
                          cat.OK_Button.PerformClick()
                          ' OK rewrites the force list with one line per motor: the name, the
                          ' saved peak force and a third value that is not edited here.
                          Assert.Contains("AUM3SN060 400 90" & vbCrLf, File.ReadAllText(Path.Combine(Folder, "MotorForceList_EX.txt")))
                          ' Opened again, the catalogue shows what was saved.
                          cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.ComboBox1.SelectedItem = "AUM3SN060"
                          Assert.Equal("400", cat.PeakForce.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub LinearAddThenDelete()
        RestoringData(Sub()
                          ' The source is a copy of ACM2SN100 with its peak force changed from 600
                          ' to 900. The hyphenated name checks that the name is not cut at "-".
                          Dim added = Sheet("ACM4-S2-Y46", "lib/ACM2SN100.txt", "Peak Force = 600", "Peak Force = 900")
                          ' The list file is kept here so that, after Add and then Delete, the
                          ' file can be shown to be unchanged.
                          Dim list = File.ReadAllText(Path.Combine(Folder, "Combolist_EX.txt"))
                          Dim cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.OpenFileDialog1.FileName = added
                          ' The "Open" answer clicks the file dialog's Open button, which accepts
                          ' the FileName set above.
                          DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          ' The added name sits at index 1, not at the end, so Add places it
                          ' within the list rather than appending it.
                          Assert.Equal("ACM4-S2-Y46", cat.ComboBox1.Items(1))
                          Assert.Equal("900", cat.PeakForce.Text)
                          cat.OK_Button.PerformClick()
                          ' Opened again, the list keeps the name whole and the copy in lib is shown.
                          cat = MyProject.Forms.Catalogue
                          cat.Show()
                          ' The reopened list holds eight names with the new one listed once, so
                          ' OK wrote it to the list file.
                          Assert.Equal(8, cat.ComboBox1.Items.Count)
                          cat.ComboBox1.SelectedItem = "ACM4-S2-Y46"
                          Assert.Equal("900", cat.PeakForce.Text)
                          Dim messages = DismissDialogs(Sub() cat.Delete_Button.PerformClick(), "Yes")
                          ' Splitting once on ": " removes only the caption that DismissDialogs
                          ' adds, so the message text must match exactly.
                          Assert.Equal("ACM4-S2-Y46 library has been deleted!!", messages.Last().Split({": "}, 2, StringSplitOptions.None)(1))
                          cat.Cancel_Button.PerformClick()
                          Assert.False(File.Exists(Path.Combine(Folder, "lib", "ACM4-S2-Y46.txt")))
                          ' Add followed by Delete leaves the list file byte-identical to how it
                          ' started.
                          Assert.Equal(list, File.ReadAllText(Path.Combine(Folder, "Combolist_EX.txt")))
                      End Sub)
    End Sub

    ''' <summary>
    ''' The list file: a count line, then names that may hold "-"; OK leaves a listed name without its
    ''' lib file out of the force list. A motor file gives a value only after a free-standing "=",
    ''' so a sheet ending "Coil LengthA=90" has 15 values, too few, and Add refuses it.
    ''' </summary>
    <Fact>
    Public Sub LinearListAndMotorFileRules()
        RestoringData(Sub()
                          ' This list has count 2 and the names AJM1SN040 and AB-12. AB-12 keeps
                          ' its hyphen, but it has no lib file.
                          File.WriteAllText(Path.Combine(Folder, "Combolist_EX.txt"), "2" & vbCrLf & "AJM1SN040" & vbCrLf & "AB-12" & vbCrLf)
                          Dim cat = MyProject.Forms.Catalogue
                          cat.Show()
                          Assert.Equal({"AJM1SN040", "AB-12"}, cat.ComboBox1.Items.Cast(Of String)())
                          ' Both the "Coil LengthA = 90" line and the "Thermal Resistance = 2.15"
                          ' line become "Coil LengthA=90". That drops one line and the
                          ' free-standing "=" of the other, so two values are lost.
                          cat.OpenFileDialog1.FileName = Sheet("AB34", "lib/AJM1SN040.txt", "Coil LengthA = 90" & vbCrLf & "Thermal Resistance = 2.15", "Coil LengthA=90")
                          Dim messages = DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          Assert.EndsWith("The Library Selected does not have enough data!!!", messages.Last())
                          ' A refused sheet adds nothing, so the list keeps its two names.
                          Assert.Equal(2, cat.ComboBox1.Items.Count)
                          messages = DismissDialogs(Sub() cat.OK_Button.PerformClick())
                          ' OK shows exactly one error, for AB-12, which is listed but has no lib
                          ' file.
                          Assert.EndsWith("ERROR ComboboxFILENAME!!!", Assert.Single(messages))
                          ' The force list then holds only AJM1SN040, with peak force 150, because
                          ' AB-12 is left out.
                          Assert.Equal("AJM1SN040 150 50" & vbCrLf, File.ReadAllText(Path.Combine(Folder, "MotorForceList_EX.txt")))
                      End Sub)
    End Sub

    <Fact>
    Public Sub RotaryBrowseShowsAMotorsFields()
        Dim cat = MyProject.Forms.Rotary_Catalog
        cat.Show()
        Assert.Empty(DismissDialogs(Sub() cat.ComboBox1.SelectedItem = "ADR220-B20"))
        ' The continuous torque, peak torque and resolution of ADR220-B20 are read from
        ' Moters/ADR220-B20.txt.
        Assert.Equal({"20", "60", "4194304"}, {cat.RContinuousTorque_TextBox.Text, cat.RPeakTorque_TextBox.Text, cat.RResolution_TextBox.Text})
        cat.Close()
    End Sub

    <Fact>
    Public Sub RotarySaveThenRestore()
        RestoringData(Sub()
                          Dim cat = MyProject.Forms.Rotary_Catalog
                          cat.Show()
                          cat.ComboBox1.SelectedItem = "ADR220-B20"
                          SaveThenRestore(cat.Edit_Button, cat.Save, cat.Not_Save, cat.RPeakTorque_TextBox, "70")
                          cat.OK_Button.PerformClick()
                          ' The whole file equals one line: name, continuous torque 20 and the
                          ' saved peak torque 70 in place of 60. So the rotary list holds only
                          ' this motor.
                          Assert.Equal("ADR220-B20 20 70" & vbCrLf, File.ReadAllText(Path.Combine(Folder, "RMotorTorqueList.txt")))
                      End Sub)
    End Sub

    <Fact>
    Public Sub RotaryAddThenDelete()
        RestoringData(Sub()
                          ' The source is a copy of ADR220-B20 with its peak torque changed from
                          ' 60 to 30.
                          Dim added = Sheet("ADR175-A10", "Moters/ADR220-B20.txt", "Peak Torque = 60", "Peak Torque = 30")
                          Dim cat = MyProject.Forms.Rotary_Catalog
                          cat.Show()
                          cat.OpenFileDialog1.FileName = added
                          DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          ' ADR175-A10 comes before ADR220-B20, while DDR90 comes after it at 233,
                          ' so added names are not simply appended.
                          Assert.Equal({"ADR175-A10", "ADR220-B20"}, cat.ComboBox1.Items.Cast(Of String)())
                          cat.OK_Button.PerformClick()
                          cat = MyProject.Forms.Rotary_Catalog
                          cat.Show()
                          cat.ComboBox1.SelectedItem = "ADR175-A10"
                          Assert.Equal("30", cat.RPeakTorque_TextBox.Text)
                          DismissDialogs(Sub() cat.Delete_Button.PerformClick(), "Yes")
                          cat.Cancel_Button.PerformClick()
                          Assert.False(File.Exists(Path.Combine(Folder, "Moters", "ADR175-A10.txt")))
                          ' After the delete, the count line is rewritten to 1 along with the
                          ' single remaining name.
                          Assert.Equal("1" & vbCrLf & "ADR220-B20" & vbCrLf, File.ReadAllText(Path.Combine(Folder, "RMotorList.txt")))
                      End Sub)
    End Sub

    ''' <summary>With type DX picked, OK saves the lists DX reads: reopened, the added motor is listed, the deleted not.</summary>
    <Fact>
    Public Sub LinearDXKeepsAddAndDelete()
        RestoringData(Sub()
                          Dim cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.Motor_Type_ComboBox.SelectedItem = "DX"
                          ' The source is a copy of AJM1SN040 with its peak force changed from 150
                          ' to 160, added under a name that type DX lists.
                          cat.OpenFileDialog1.FileName = Sheet("AXM1SN010", "lib/AJM1SN040.txt", "Peak Force = 150", "Peak Force = 160")
                          DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          cat.ComboBox1.SelectedItem = "AQM2SN070"
                          DismissDialogs(Sub() cat.Delete_Button.PerformClick(), "Yes")
                          cat.OK_Button.PerformClick()
                          ' The trailing 50 matches AJM1SN040's line at 121, so the third value
                          ' comes from the copied sheet unchanged.
                          Assert.Contains("AXM1SN010 160 50" & vbCrLf, File.ReadAllText(Path.Combine(Folder, "MotorForceList_EX.txt")))
                          cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.Motor_Type_ComboBox.SelectedItem = "DX"
                          ' AQM2SN070 is gone and AXM1SN010 is placed by name at the end.
                          Assert.Equal({"ACM2SN100", "AHM2SN050", "AJM1SN040", "AKM3SN150", "AUM3SN060", "AWM2SN080", "AXM1SN010"}, cat.ComboBox1.Items.Cast(Of String)())
                      End Sub)
    End Sub

    ''' <summary>After Add, the new or re-added motor is the one selected and shown, in both catalogues.</summary>
    <Fact>
    Public Sub AddShowsTheAddedMotorSelected()
        RestoringData(Sub()
                          Dim cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.OpenFileDialog1.FileName = Sheet("ACM4-S2-Y46", "lib/ACM2SN100.txt", "Peak Force = 600", "Peak Force = 900")
                          DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          Assert.Equal("ACM4-S2-Y46", cat.ComboBox1.Text)
                          ' This is an unchanged copy of a motor already listed. Re-adding it must
                          ' still select it.
                          cat.OpenFileDialog1.FileName = Sheet("AUM3SN060", "lib/AUM3SN060.txt", "Peak Force", "Peak Force")
                          DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          Assert.Equal("AUM3SN060", cat.ComboBox1.Text)
                          Dim rot = MyProject.Forms.Rotary_Catalog
                          rot.Show()
                          rot.OpenFileDialog1.FileName = Sheet("ADR175-A10", "Moters/ADR220-B20.txt", "Peak Torque = 60", "Peak Torque = 30")
                          DismissDialogs(Sub() rot.AddButton.PerformClick(), "Open")
                          Assert.Equal("ADR175-A10", rot.ComboBox1.Text)
                      End Sub)
    End Sub

    ''' <summary>A confirmed Delete tells only that the motor has been deleted, in both catalogues.</summary>
    <Fact>
    Public Sub DeleteShowsNoFileError()
        RestoringData(Sub()
                          Dim cat = MyProject.Forms.Catalogue
                          cat.Show()
                          cat.ComboBox1.SelectedItem = "AQM2SN070"
                          Dim messages = DismissDialogs(Sub() cat.Delete_Button.PerformClick(), "Yes")
                          Assert.EndsWith("AQM2SN070 library has been deleted!!", messages.Last())
                          Dim rot = MyProject.Forms.Rotary_Catalog
                          rot.Show()
                          rot.ComboBox1.SelectedItem = "ADR220-B20"
                          messages.AddRange(DismissDialogs(Sub() rot.Delete_Button.PerformClick(), "Yes"))
                          Assert.EndsWith("ADR220-B20 library has been deleted!!", messages.Last())
                          ' "ERROR ComboboxFILENAME!!!" is what OK shows at 120 for a listed name
                          ' without a file. A confirmed delete must not produce it for either
                          ' catalogue.
                          Assert.DoesNotContain(messages, Function(m) m.EndsWith("ERROR ComboboxFILENAME!!!"))
                      End Sub)
    End Sub

    ''' <summary>The rotary catalogue adds a sheet whose name is shorter than seven characters.</summary>
    <Fact>
    Public Sub RotaryAddsAShortName()
        RestoringData(Sub()
                          Dim cat = MyProject.Forms.Rotary_Catalog
                          cat.Show()
                          ' DDR90 has five characters, which is fewer than seven.
                          cat.OpenFileDialog1.FileName = Sheet("DDR90", "Moters/ADR220-B20.txt", "Peak Torque = 60", "Peak Torque = 90")
                          DismissDialogs(Sub() cat.AddButton.PerformClick(), "Open")
                          Assert.Equal({"ADR220-B20", "DDR90"}, cat.ComboBox1.Items.Cast(Of String)())
                          Assert.True(File.Exists(Path.Combine(Folder, "Moters", "DDR90.txt")))
                      End Sub)
    End Sub
End Class
