' Maintains a library of motor parameter files: each motor is a text file under lib in the startup
' folder, listed by name in ComboBox1, and its fifteen values are shown in text boxes. Selecting a
' name reads its file through FileRead into the boxes. Edit unlocks the boxes, Save rewrites the
' file in the same "name = value" layout, and Not_Save reloads it. Add copies an outside file into
' lib and places its name in the sorted list through Combolist_Update; Delete removes both the
' entry and the file. The ComboBoxEnable field is shared by all handlers, and on closing the list
' is written to Combolist_EX.txt and then read back to build MotorForceList_EX.txt.
Imports System.IO
Public Class Catalogue
    ''' <summary>
    ''' At 1, ComboBox1_SelectedIndexChanged loads the chosen library; at 0 it does nothing. Each
    ''' place that sets it to 0 while changing the selection itself puts it back to 1 right after.
    ''' </summary>
    Dim ComboBoxEnable As Integer = 1
    ''' <summary>
    ''' Folder of the executable; the lib folder and every list file path are built from it.
    ''' </summary>
    Dim CurrentDirectory As String = Application.StartupPath

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Save_Combolist must run first, because Save_Motor_Force reads back the Combolist_EX.txt
        ' it has just written.
        Save_Combolist()
        Save_Motor_Force()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel saves the list and the force table exactly as OK does; only the DialogResult
        ' differs.
        Save_Combolist()
        Save_Motor_Force()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Skipped while other code changes the selection on purpose.
        If ComboBoxEnable = 1 Then
            Dim LibName As String
            Dim LIBFileName As String
            Dim DataStr(100) As String
            Dim DataLen As Integer = 0

            DataLen = 0
            LibName = ComboBox1.SelectedItem
            ' With no selection, SelectedItem is Nothing and concatenates as "", so the path ends
            ' in lib\.txt and normally takes the error branch.
            LIBFileName = CurrentDirectory & "\lib\" & LibName & ".txt"
            If My.Computer.FileSystem.FileExists(LIBFileName) Then
                FileRead(LIBFileName, DataStr, DataLen)
                ' A complete file yields 16 values in slots 0 to 15. Slot 0 holds the Motor Type
                ' value and is not shown, so at least 16 values are needed to fill the boxes from
                ' slots 1 to 15.
                If DataLen > 15 Then
                    PeakForce.Text = DataStr(1)
                    ContinuousForce.Text = DataStr(2)
                    PeakPower.Text = DataStr(3)
                    ContinuousPower.Text = DataStr(4)
                    PeakCurrent.Text = DataStr(5)
                    ContinuousCurrent.Text = DataStr(6)
                    ForceConstant.Text = DataStr(7)
                    BackEMFConstant.Text = DataStr(8)
                    PhaseResistance.Text = DataStr(9)
                    PhaseInductance.Text = DataStr(10)
                    MotorConstant.Text = DataStr(11)
                    CoilWeightB.Text = DataStr(12)
                    CoilLengthB.Text = DataStr(13)
                    CoilWeightA.Text = DataStr(14)
                    CoilLengthA.Text = DataStr(15)
                Else
                    MsgBox("The Library Selected does not have enough data!!!")
                End If
            Else
                MsgBox("ERROR ComboboxFILENAME!!!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills DataStr with the value after each "=" in the file, in order from slot 0, and returns
    ''' in DataLength how many were found.
    ''' </summary>
    Private Sub FileRead(ByVal FileName As String, ByRef DataStr() As String, ByRef DataLength As Integer)
        Dim StrDATA As String
        StrDATA = My.Computer.FileSystem.ReadAllText(FileName)
        ' Line breaks become spaces so the file is one run of tokens. Lines must end in vbNewLine;
        ' any other break stays inside a token.
        StrDATA = Replace(StrDATA, vbNewLine, " ")

        ' Splitting on single spaces keeps empty tokens. An empty value written as "Peak Force = "
        ' plus a line break becomes "=", "", then the next word, so that box reads back as empty.
        Dim words As String() = StrDATA.Split(New Char() {" "})

        Dim i As Integer
        Dim j As Integer

        i = 0
        j = 0
        While j < words.Length
            ' Only a token that is exactly "=" marks a value, and only the next token is taken, so
            ' a value containing a space keeps just its first word. Example: "Peak Force = 120"
            ' splits into Peak, Force, =, 120, and 120 goes into the next slot.
            If StrComp(words(j), "=") = 0 Then
                j += 1
                DataStr(i) = words(j)
                i += 1
            End If
            j += 1
        End While
        ' Equals one past the last slot filled.
        DataLength = i
    End Sub

    Private Sub Edit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_Button.Click
        Enable_Text_Box()
    End Sub

    ''' <summary>
    ''' The boxes stay editable until Save or Not_Save locks them again.
    ''' </summary>
    Private Sub Enable_Text_Box()
        PeakForce.ReadOnly = False
        ContinuousForce.ReadOnly = False
        PeakPower.ReadOnly = False
        ContinuousPower.ReadOnly = False
        PeakCurrent.ReadOnly = False
        ContinuousCurrent.ReadOnly = False
        ForceConstant.ReadOnly = False
        BackEMFConstant.ReadOnly = False
        PhaseResistance.ReadOnly = False
        PhaseInductance.ReadOnly = False
        MotorConstant.ReadOnly = False
        CoilWeightB.ReadOnly = False
        CoilLengthB.ReadOnly = False
        CoilWeightA.ReadOnly = False
        CoilLengthA.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Used at load and after saving or reverting.
    ''' </summary>
    Private Sub Disable_Text_Box()
        PeakForce.ReadOnly = True
        ContinuousForce.ReadOnly = True
        PeakPower.ReadOnly = True
        ContinuousPower.ReadOnly = True
        PeakCurrent.ReadOnly = True
        ContinuousCurrent.ReadOnly = True
        ForceConstant.ReadOnly = True
        BackEMFConstant.ReadOnly = True
        PhaseResistance.ReadOnly = True
        PhaseInductance.ReadOnly = True
        MotorConstant.ReadOnly = True
        CoilWeightB.ReadOnly = True
        CoilLengthB.ReadOnly = True
        CoilWeightA.ReadOnly = True
        CoilLengthA.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Discards edits by locking the boxes and reloading the selected library from disk. The steps
    ''' match the selection handler, but they run whatever ComboBoxEnable holds.
    ''' </summary>
    Private Sub Not_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Not_Save.Click
        Disable_Text_Box()
        Dim LibName As String
        Dim LIBFileName As String
        Dim DataStr(100) As String
        Dim DataLen As Integer = 0

        DataLen = 0
        LibName = ComboBox1.SelectedItem
        LIBFileName = CurrentDirectory & "\lib\" & LibName & ".txt"
        If My.Computer.FileSystem.FileExists(LIBFileName) Then
            FileRead(LIBFileName, DataStr, DataLen)
            If DataLen > 15 Then
                PeakForce.Text = DataStr(1)
                ContinuousForce.Text = DataStr(2)
                PeakPower.Text = DataStr(3)
                ContinuousPower.Text = DataStr(4)
                PeakCurrent.Text = DataStr(5)
                ContinuousCurrent.Text = DataStr(6)
                ForceConstant.Text = DataStr(7)
                BackEMFConstant.Text = DataStr(8)
                PhaseResistance.Text = DataStr(9)
                PhaseInductance.Text = DataStr(10)
                MotorConstant.Text = DataStr(11)
                CoilWeightB.Text = DataStr(12)
                CoilLengthB.Text = DataStr(13)
                CoilWeightA.Text = DataStr(14)
                CoilLengthA.Text = DataStr(15)
            Else
                MsgBox("The Library Selected does not have enough data!!!")
            End If
        Else
            MsgBox("ERROR FILENAME!!!")
        End If
    End Sub

    ''' <summary>
    ''' Writes the boxes back to the selected library in the layout FileRead parses. The fixed first
    ''' line fills slot 0, which the form never shows.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Disable_Text_Box()
        Dim LIB_TEXT As String
        Dim LibName As String
        Dim LIBFILENAME As String

        LIB_TEXT = "Motor Type = L" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Force = " & PeakForce.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Force = " & ContinuousForce.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Power = " & PeakPower.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Power = " & ContinuousPower.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Current = " & PeakCurrent.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Current = " & ContinuousCurrent.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Force Constant = " & ForceConstant.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Back EMF Constant = " & BackEMFConstant.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Resistance = " & PhaseResistance.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Inductance = " & PhaseInductance.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Motor Constant = " & MotorConstant.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil WeightB = " & CoilWeightB.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil LengthB = " & CoilLengthB.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil WeightA = " & CoilWeightA.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil LengthA = " & CoilLengthA.Text & vbNewLine

        LibName = ComboBox1.SelectedItem
        LIBFILENAME = CurrentDirectory & "\lib\" & LibName & ".txt"

        ' The file is overwritten only if it already exists. With no selection or a missing file,
        ' nothing is written and no message appears.
        If My.Computer.FileSystem.FileExists(LIBFILENAME) Then
            My.Computer.FileSystem.WriteAllText(LIBFILENAME, LIB_TEXT, False)
        End If

    End Sub

    ''' <summary>
    ''' Imports an outside library: fills the boxes from it, adds its name to ComboBox1, and writes
    ''' a copy under lib rebuilt from the boxes.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Dim LibName As String
        Dim LibNameA() As String
        Dim n As Integer
        Dim LIBFILENAME As String
        Dim LIB_TEXT As String
        Dim DataStr(100) As String
        Dim DataLen As Integer = 0

        DataLen = 0
        OpenFileDialog1.Filter = "LIB Files (*.txt)|*.txt"
        OpenFileDialog1.InitialDirectory = CurrentDirectory
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen file is read from where it is, so its lines must already follow the "name
            ' = value" layout.
            FileRead(OpenFileDialog1.FileName, DataStr, DataLen)
            If DataLen > 15 Then
                PeakForce.Text = DataStr(1)
                ContinuousForce.Text = DataStr(2)
                PeakPower.Text = DataStr(3)
                ContinuousPower.Text = DataStr(4)
                PeakCurrent.Text = DataStr(5)
                ContinuousCurrent.Text = DataStr(6)
                ForceConstant.Text = DataStr(7)
                BackEMFConstant.Text = DataStr(8)
                PhaseResistance.Text = DataStr(9)
                PhaseInductance.Text = DataStr(10)
                MotorConstant.Text = DataStr(11)
                CoilWeightB.Text = DataStr(12)
                CoilLengthB.Text = DataStr(13)
                CoilWeightA.Text = DataStr(14)
                CoilLengthA.Text = DataStr(15)
                ' The file name is taken as the text after the last folder separator or space.
                ' For example, "C:\data\AB12 x.txt" gives "x.txt".
                LibName = Path.GetFileName(OpenFileDialog1.FileName)
                LibName = Replace(LibName, "\", " ")

                Dim words As String() = LibName.Split(New Char() {" "})
                n = words.Length
                LibName = words(n - 1)

                ' lib_name(0) is the text before the first dot, so "x.txt" gives "x". That becomes
                ' the list entry, while the copy keeps the full file name.
                Dim lib_name As String() = LibName.Split(New Char() {"."})
                LibName = CurrentDirectory & "/lib/" & LibName
                ' Combolist_Update moves the selection item by item, so the flag is cleared to
                ' stop each move loading a file over the imported values.
                ComboBoxEnable = 0
                Combolist_Update(lib_name(0))
                ComboBoxEnable = 1

                LIB_TEXT = "Motor Type = L" & vbNewLine
                LIB_TEXT = LIB_TEXT & "Peak Force = " & PeakForce.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Continuous Force = " & ContinuousForce.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Peak Power = " & PeakPower.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Continuous Power = " & ContinuousPower.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Peak Current = " & PeakCurrent.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Continuous Current = " & ContinuousCurrent.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Force Constant = " & ForceConstant.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Back EMF Constant = " & BackEMFConstant.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Phase Resistance = " & PhaseResistance.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Phase Inductance = " & PhaseInductance.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Motor Constant = " & MotorConstant.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Coil WeightB = " & CoilWeightB.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Coil LengthB = " & CoilLengthB.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Coil WeightA = " & CoilWeightA.Text & vbNewLine
                LIB_TEXT = LIB_TEXT & "Coil LengthA = " & CoilLengthA.Text & vbNewLine
                ' The write happens even when the name was already listed, so importing a
                ' duplicate overwrites that library file. The list file is not written here but on
                ' closing or on delete.
                My.Computer.FileSystem.WriteAllText(LibName, LIB_TEXT, False)
            Else
                MsgBox("The Library Selected does not have enough data!!!")
            End If
        Else
            MsgBox("         Cancel add operation")
        End If
    End Sub

    ''' <summary>
    ''' The window starts with all boxes empty and locked, then fills ComboBox1.
    ''' </summary>
    Private Sub Catalogue_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Disable_Text_Box()
        Clear_Text_Box()
        Motor_Type_ComboBox.Text = "AUM"
        ComboBox_initialization()
    End Sub

    ''' <summary>
    ''' Loads ComboBox1 from Combolist_EX.txt, whose first line is a count n and whose next n lines
    ''' are names.
    ''' </summary>
    Private Sub ComboBox_initialization()
        ComboBox1.Items.Clear()
        Motor_Type_ComboBox.Text = "AUM"
        Dim ComboListName As String
        Dim ComboFileName As String
        Dim n As Integer
        ComboListName = CurrentDirectory & "/Combolist_EX.txt"

        If My.Computer.FileSystem.FileExists(ComboListName) Then
            ComboFileName = My.Computer.FileSystem.ReadAllText(ComboListName)
            ' Example: "3\r\nA\r\nB\r\nC\r\n" becomes "3*A*B*C*", which splits into 3, A, B, C and
            ' an empty last piece; n = 3 adds A, B and C, and the empty piece is ignored. A name
            ' containing "*" would be cut in two.
            ComboFileName = Replace(ComboFileName, vbNewLine, "*")

            Dim words As String() = ComboFileName.Split(New Char() {"*"})

            ' words(0) is converted to Integer implicitly, so a first line that is not a number
            ' throws here.
            n = words(0)
            For i = 1 To n
                ComboBox1.Items.Add(words(i))
            Next
        Else
            MsgBox("Error!!! Can't find Combo Box list")
        End If
        ComboBox1.SelectedIndex = -1
        ' With the flag off, the selection goes to 0 and back to -1 without loading anything, so
        ' the window opens with no motor selected.
        ComboBoxEnable = 0
        If ComboBox1.Items.Count <> 0 Then
            ComboBox1.SelectedIndex = 0
        End If
        ComboBox1.SelectedIndex = -1
        ComboBoxEnable = 1
    End Sub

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
    End Sub

    ''' <summary>
    ''' Writes ComboBox1 to Combolist_EX.txt as the count followed by one name per line, the layout
    ''' read by ComboBox_initialization and Save_Motor_Force.
    ''' </summary>
    Private Sub Save_Combolist()
        Dim LIST_TEXT As String
        Dim n As Integer
        Dim m As Integer
        Dim ComboListName As String

        m = ComboBox1.Items.Count
        LIST_TEXT = m
        For i = 0 To m - 1
            ' Each item is read by selecting it. This raises ComboBox1_SelectedIndexChanged, and
            ' with the flag at 1 each library is loaded into the boxes in turn, leaving the last
            ' item selected.
            ComboBox1.SelectedIndex = i
            LIST_TEXT = LIST_TEXT & vbNewLine & ComboBox1.SelectedItem
        Next

        ' The trailing line break produces the empty last piece that the readers skip.
        LIST_TEXT = LIST_TEXT & vbNewLine

        ' Combolist_EX.txt is the list the window opens with and the one DX reads.
        ComboListName = CurrentDirectory & "/Combolist_EX.txt"

        My.Computer.FileSystem.WriteAllText(ComboListName, LIST_TEXT, False)
    End Sub

    ''' <summary>
    ''' Builds MotorForceList_EX.txt with one line per listed motor: the name, then its slot 1 and
    ''' slot 2 values (Peak Force and Continuous Force in the Save layout), separated by spaces,
    ''' e.g. "M1 120 40".
    ''' </summary>
    Private Sub Save_Motor_Force()
        Dim LIST_TEXT As String
        Dim n As Integer
        Dim NN As Integer
        Dim ComboListName As String
        Dim MotorName As String
        Dim LIBFileName As String
        Dim DataStr(100) As String
        Dim MotorForceListNae As String

        LIST_TEXT = ""
        ComboListName = CurrentDirectory & "/Combolist_EX.txt"
        MotorForceListNae = CurrentDirectory & "\MotorForceList_EX.txt"

        MotorName = CurrentDirectory & "/lib/"

        If My.Computer.FileSystem.FileExists(ComboListName) Then
            Dim ComboFileName As String
            ComboFileName = My.Computer.FileSystem.ReadAllText(ComboListName)
            ComboFileName = Replace(ComboFileName, vbNewLine, "*")
            Dim words As String() = ComboFileName.Split(New Char() {"*"})
            ' Uses the same count-then-names parse as ComboBox_initialization, on the list
            ' Save_Combolist has just written.
            n = words(0)
            For i = 1 To n
                LIBFileName = MotorName & words(i) & ".txt"
                ' A listed name with no file in lib is left out. DataStr is reused, so slots a
                ' short file does not fill keep the previous motor's values.
                If My.Computer.FileSystem.FileExists(LIBFileName) Then
                    FileRead(LIBFileName, DataStr, NN)
                    LIST_TEXT = LIST_TEXT & words(i) & " " & DataStr(1) & " " & DataStr(2) & vbNewLine
                End If
            Next
            ' The table is rebuilt from scratch each time; an empty list gives an empty file.
            My.Computer.FileSystem.WriteAllText(MotorForceListNae, LIST_TEXT, False)
        Else
            MsgBox("Error!!! Can't find Combo Box list")
        End If

    End Sub

    ''' <summary>
    ''' Inserts filename into ComboBox1 at a position found by comparing its first four characters
    ''' and the rest with each item's, then selects the new or matching entry.
    ''' </summary>
    Private Sub Combolist_Update(ByVal filename As String)
        Dim checkmotor As String
        Dim checkpp As String
        Dim checkname As String
        Dim addcc As String
        Dim addpp As String
        Dim found As Integer
        Dim addmotor As String
        Dim check As Integer
        Dim n As Integer
        Dim addn As Integer
        Dim numitems As Integer

        numitems = ComboBox1.Items.Count
        n = numitems
        addn = 0
        check = 0
        found = 0
        addmotor = filename
        ' addcc is the first four characters and addpp the rest. Mid returns "" for the rest when
        ' the name has four characters or fewer.
        addcc = Mid(filename, 1, 4)
        addpp = Mid(filename, 5, filename.Length)

        While check < numitems
            ' The loop reads each item by selecting it, which is why the caller clears
            ' ComboBoxEnable first.
            ComboBox1.SelectedIndex = check
            checkname = ComboBox1.SelectedItem
            checkmotor = Mid(checkname, 1, 4)
            checkpp = Mid(checkname, 5, checkname.Length)

            ' StrComp returns 1 when the first string is greater, so the name goes before the
            ' first item whose four-character part sorts after its own.
            If StrComp(checkmotor, addcc) = 1 Then
                ComboBox1.Items.Insert(check, filename)
                numitems = numitems + 1
                addn = check
                ' Setting check to numitems, followed by the +1 below, ends the loop after an
                ' insert.
                check = numitems
            Else
                If StrComp(checkmotor, addcc) = 0 Then
                    ' With the same four-character part, the name goes before an item whose tail
                    ' is greater at equal length, e.g. "ABCD5" before "ABCD9". It also goes before
                    ' an item whose tail is longer yet smaller as text, e.g. "ABCD9" before
                    ' "ABCD10". A greater but shorter tail is passed over: "ABCD12" against
                    ' "ABCD9" compares "9" with "12" and moves on.
                    If StrComp(checkpp, addpp) = 1 And checkpp.Length = addpp.Length Then
                        ComboBox1.Items.Insert(check, filename)
                        numitems = numitems + 1
                        addn = check
                        check = numitems
                    ElseIf StrComp(checkpp, addpp) = -1 And checkpp.Length > addpp.Length Then
                        ComboBox1.Items.Insert(check, filename)
                        numitems = numitems + 1
                        addn = check
                        check = numitems
                    ElseIf StrComp(checkpp, addpp) = 0 Then
                        ' On a duplicate nothing is added and the matching entry is selected.
                        found = 1
                        addn = check
                        check = numitems
                    End If
                End If
            End If
            check = check + 1
        End While
        ' If no item called for an insert and there is no duplicate, the name is appended and its
        ' index becomes the last one.
        If n = numitems And found = 0 Then
            ComboBox1.Items.Add(filename)
            numitems = numitems + 1
            addn = numitems - 1
        End If
        ' Under Mono, setting the index the loop left after an insert would keep the old text shown.
        ComboBox1.SelectedIndex = -1
        ComboBox1.SelectedIndex = addn
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the list and the saved list file, then deletes its library
    ''' file.
    ''' </summary>
    Private Sub Delete_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Button.Click
        Dim index As Integer
        Dim selectname As String
        Dim selectname1 As String

        index = ComboBox1.SelectedIndex

        If index >= 0 Then
            selectname = ComboBox1.SelectedItem
            Dim answer As Integer
            ' MsgBox returns the button pressed; only Yes goes on.
            answer = MsgBox("Are you sure you want to delete " & selectname & " library?", vbYesNo, "File Delete")
            If answer = vbYes Then
                Dim msg As String
                msg = selectname & " library"
                selectname = CurrentDirectory & "\lib\" & selectname & ".txt"
                ' Removing the selected item changes the selection, so the flag is off to keep the
                ' handler from loading during removal.
                ComboBoxEnable = 0
                ComboBox1.Items.RemoveAt(index)
                ComboBoxEnable = 1
                ' The list file is rewritten at once, before the library file is removed. If that
                ' file is missing, the entry is still gone from the list and no message is shown.
                Save_Combolist()
                If System.IO.File.Exists(selectname) Then
                    System.IO.File.Delete(selectname)
                    MsgBox(msg & " has been deleted!!")
                    ComboBoxEnable = 0
                    ComboBox1.SelectedIndex = -1
                    ComboBoxEnable = 1
                End If
            End If

        Else
            MsgBox("Please Select the file to delete")
        End If

    End Sub

    ''' <summary>
    ''' Reloads ComboBox1 from Combolist_AUM.txt when the type text is exactly "AUM", otherwise from
    ''' Combolist_EX.txt. It uses the same count-then-names parse and selection reset as
    ''' ComboBox_initialization.
    ''' </summary>
    Private Sub Motor_Type_ComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Motor_Type_ComboBox.SelectedIndexChanged
        ComboBox1.Items.Clear()
        Dim ComboListName As String
        Dim ComboFileName As String
        Dim n As Integer

        If Motor_Type_ComboBox.Text = "AUM" Then
            ComboListName = CurrentDirectory & "/Combolist_AUM.txt"
        Else
            ComboListName = CurrentDirectory & "/Combolist_EX.txt"
        End If

        If My.Computer.FileSystem.FileExists(ComboListName) Then
            ComboFileName = My.Computer.FileSystem.ReadAllText(ComboListName)
            ComboFileName = Replace(ComboFileName, vbNewLine, "*")

            Dim words As String() = ComboFileName.Split(New Char() {"*"})

            n = words(0)
            For i = 1 To n
                ComboBox1.Items.Add(words(i))
            Next
        Else
            MsgBox("Error!!! Can't find Combo Box list")
        End If
        ComboBox1.SelectedIndex = -1
        ComboBoxEnable = 0
        If ComboBox1.Items.Count <> 0 Then
            ComboBox1.SelectedIndex = 0
        End If
        ComboBox1.SelectedIndex = -1
        ComboBoxEnable = 1
    End Sub
End Class
