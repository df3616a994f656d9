' A dialog for browsing, editing, adding and deleting rotary motor libraries, each kept as a text
' file under the Moters folder beside the program, with their names listed in RMotorList.txt.
' Choosing a name in ComboBox1 loads that file through FileRead, which collects the token after
' each "=" and fills 24 text boxes from positions 1 to 24. Save and Add write the boxes back as
' "Label = value" lines in that same order, so files written here load back the same way. The
' ComboBoxEnable field is set to 0 around code-driven selection changes so the selection handler
' does not load a file then. Closing with either button rewrites RMotorList.txt from the combo
' items first, and then builds RMotorTorqueList.txt from that freshly written list.
Imports System.IO
Public Class Rotary_Catalog

    ''' <summary>
    ''' Gate for ComboBox1_SelectedIndexChanged: 1 lets a selection change load its library, 0
    ''' suppresses it. Code that sets SelectedIndex or edits Items itself sets it to 0 and restores
    ''' 1 afterwards.
    ''' </summary>
    Dim ComboBoxEnable As Integer = 1
    ''' <summary>
    ''' Base folder for every path in this form: the list files sit here, and the library files sit
    ''' in its Moters subfolder.
    ''' </summary>
    Dim CurrentDirectory As String = Application.StartupPath

    ''' <summary>
    ''' The order matters: Save_Combolist writes RMotorList.txt from the current combo items, and
    ''' RSave_Motor_Force then reads that file. Adds and deletes made in this session are therefore
    ''' in the torque list.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Save_Combolist()
        RSave_Motor_Force()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel performs the same two writes as OK. Only the DialogResult given back to the caller
    ''' differs.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Save_Combolist()
        RSave_Motor_Force()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' A gate of 0 means the index was changed by code, so nothing is loaded. With the gate at
        ' 1, a SelectedItem of Nothing becomes an empty name, and the "ERROR ComboboxFILENAME!!!"
        ' branch follows unless a file named ".txt" exists in Moters.
        If ComboBoxEnable = 1 Then

            Dim DataStr(100) As String

            Dim DataLength As Integer = 0
            Dim CurrentLibrary As String
            CurrentLibrary = ComboBox1.SelectedItem
            ' Libraries are found by name alone: "A1" maps to <startup>\Moters\A1.txt. Not_Save,
            ' Save and Delete build the same path.
            Dim FilePath As String = CurrentDirectory + "\Moters\" + CurrentLibrary + ".txt"
            If My.Computer.FileSystem.FileExists(FilePath) Then

                FileRead(FilePath, DataStr, DataLength)

                ' More than 24 values are needed because position 0 holds the first "=" value,
                ' which is the "Motor Type" line in files written here. Positions 1 to 24 follow
                ' the line order of Save. A file written by Save gives DataLength 25 and passes,
                ' while a file with only 24 "=" pairs is rejected and the boxes keep their old
                ' text.
                If DataLength > 24 Then
                    Me.RContinuousTorque_TextBox.Text = DataStr(1)
                    Me.RPeakTorque_TextBox.Text = DataStr(2)
                    Me.RMotorConstant_TextBox.Text = DataStr(3)
                    Me.RTorqueConstant_TextBox.Text = DataStr(4)
                    Me.RBackEMFConstant_TextBox.Text = DataStr(5)
                    Me.RContinuousCurrent_TextBox.Text = DataStr(6)
                    Me.RPeakCurrent_TextBox.Text = DataStr(7)
                    Me.RPhaseInductance_TextBox.Text = DataStr(8)
                    Me.RPhaseResistance_TextBox.Text = DataStr(9)
                    Me.RMaximumSpeed_TextBox.Text = DataStr(10)
                    Me.RRotorInertia_TextBox.Text = DataStr(11)
                    Me.RContinuousPower_TextBox.Text = DataStr(12)
                    Me.RPeakPower_TextBox.Text = DataStr(13)
                    Me.RMaximumAxialLoad_TextBox.Text = DataStr(14)
                    Me.RMaximumMomentLoad_TextBox.Text = DataStr(15)
                    Me.RAccuracy_TextBox.Text = DataStr(16)
                    Me.RRepeatability_TextBox.Text = DataStr(17)
                    Me.RRadialRunOut_TextBox.Text = DataStr(18)
                    Me.RAxialRunOut_TextBox.Text = DataStr(19)
                    Me.RMass_TextBox.Text = DataStr(20)
                    Me.RDiameter_TextBox.Text = DataStr(21)
                    Me.RHeight_TextBox.Text = DataStr(22)
                    Me.RNumberOfPoles_TextBox.Text = DataStr(23)
                    Me.RResolution_TextBox.Text = DataStr(24)
                Else
                    MsgBox("The Library Selected does not have enough data!!!")
                End If
            Else
                MsgBox("ERROR ComboboxFILENAME!!!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills DataStr from position 0 with the word after each standalone "=" token and returns the
    ''' count in DataLength. The caller's array supplies the slots (101 in this form), and slots
    ''' past the count keep whatever they held before. Example: "Peak Torque = 12.5" splits into
    ''' "Peak", "Torque", "=", "12.5", which stores "12.5". A value containing a space keeps only
    ''' its first word. ReadAllText throws if the file is missing.
    ''' </summary>
    Private Sub FileRead(ByVal FileName As String, ByRef DataStr As String(), ByRef DataLength As Integer)

        Dim FileLine As String
        Dim code As String()
        Dim Count As Integer

        FileLine = My.Computer.FileSystem.ReadAllText(FileName)
        ' Only CRLF is turned into a space. With LF-only line ends, a value token would also carry
        ' the newline and the next line's first word.
        FileLine = Replace(FileLine, vbCrLf, " ")
        ' The split is on single spaces, so two spaces after "=" make an empty token, and "Mass =
        ' 3" stores "".
        code = FileLine.Split(New [Char]() {" "c})

        Count = 0
        Dim i As Integer = 0
        While i < code.Length

            ' Only a token that is exactly "=" counts. "Mass=3" with no spaces yields no value and
            ' lowers the count.
            If StrComp(code(i), "=") = 0 Then
                ' The index moves onto the value token. A file whose last token is "=" makes
                ' code(i) read past the end of the array and throw.
                i += 1
                DataStr(Count) = code(i)
                Count += 1
            End If

            i += 1
        End While
        DataLength = Count

    End Sub

    ''' <summary>
    ''' Edit only unlocks the boxes. Nothing reaches disk until Save, and Not_Save reloads from the
    ''' file.
    ''' </summary>
    Private Sub Edit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_Button.Click
        Enable_Text_Box()
    End Sub

    Private Sub Enable_Text_Box()
        Me.RContinuousTorque_TextBox.ReadOnly = False
        Me.RPeakTorque_TextBox.ReadOnly = False
        Me.RMotorConstant_TextBox.ReadOnly = False
        Me.RTorqueConstant_TextBox.ReadOnly = False
        Me.RBackEMFConstant_TextBox.ReadOnly = False
        Me.RContinuousCurrent_TextBox.ReadOnly = False
        Me.RPeakCurrent_TextBox.ReadOnly = False
        Me.RPhaseInductance_TextBox.ReadOnly = False
        Me.RPhaseResistance_TextBox.ReadOnly = False
        Me.RMaximumSpeed_TextBox.ReadOnly = False
        Me.RRotorInertia_TextBox.ReadOnly = False
        Me.RContinuousPower_TextBox.ReadOnly = False
        Me.RPeakPower_TextBox.ReadOnly = False
        Me.RMaximumAxialLoad_TextBox.ReadOnly = False
        Me.RMaximumMomentLoad_TextBox.ReadOnly = False
        Me.RAccuracy_TextBox.ReadOnly = False
        Me.RRepeatability_TextBox.ReadOnly = False
        Me.RRadialRunOut_TextBox.ReadOnly = False
        Me.RAxialRunOut_TextBox.ReadOnly = False
        Me.RMass_TextBox.ReadOnly = False
        Me.RDiameter_TextBox.ReadOnly = False
        Me.RHeight_TextBox.ReadOnly = False
        Me.RNumberOfPoles_TextBox.ReadOnly = False
        Me.RResolution_TextBox.ReadOnly = False
    End Sub

    Private Sub Disable_Text_Box()
        Me.RContinuousTorque_TextBox.ReadOnly = True
        Me.RPeakTorque_TextBox.ReadOnly = True
        Me.RMotorConstant_TextBox.ReadOnly = True
        Me.RTorqueConstant_TextBox.ReadOnly = True
        Me.RBackEMFConstant_TextBox.ReadOnly = True
        Me.RContinuousCurrent_TextBox.ReadOnly = True
        Me.RPeakCurrent_TextBox.ReadOnly = True
        Me.RPhaseInductance_TextBox.ReadOnly = True
        Me.RPhaseResistance_TextBox.ReadOnly = True
        Me.RMaximumSpeed_TextBox.ReadOnly = True
        Me.RRotorInertia_TextBox.ReadOnly = True
        Me.RContinuousPower_TextBox.ReadOnly = True
        Me.RPeakPower_TextBox.ReadOnly = True
        Me.RMaximumAxialLoad_TextBox.ReadOnly = True
        Me.RMaximumMomentLoad_TextBox.ReadOnly = True
        Me.RAccuracy_TextBox.ReadOnly = True
        Me.RRepeatability_TextBox.ReadOnly = True
        Me.RRadialRunOut_TextBox.ReadOnly = True
        Me.RAxialRunOut_TextBox.ReadOnly = True
        Me.RMass_TextBox.ReadOnly = True
        Me.RDiameter_TextBox.ReadOnly = True
        Me.RHeight_TextBox.ReadOnly = True
        Me.RNumberOfPoles_TextBox.ReadOnly = True
        Me.RResolution_TextBox.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Discards unsaved edits: the boxes are locked again and refilled from the selected library on
    ''' disk, using the same mapping as the selection handler.
    ''' </summary>
    Private Sub Not_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Not_Save.Click

        Dim DataLength As Integer = 0

        Dim CurrentLibrary As String
        Dim DataStr(100) As String

        Disable_Text_Box()

        CurrentLibrary = ComboBox1.SelectedItem
        Dim FilePath As String = CurrentDirectory + "\Moters\" + CurrentLibrary + ".txt"


        If My.Computer.FileSystem.FileExists(FilePath) Then

            FileRead(FilePath, DataStr, DataLength)

            If DataLength > 24 Then
                Me.RContinuousTorque_TextBox.Text = DataStr(1)
                Me.RPeakTorque_TextBox.Text = DataStr(2)
                Me.RMotorConstant_TextBox.Text = DataStr(3)
                Me.RTorqueConstant_TextBox.Text = DataStr(4)
                Me.RBackEMFConstant_TextBox.Text = DataStr(5)
                Me.RContinuousCurrent_TextBox.Text = DataStr(6)
                Me.RPeakCurrent_TextBox.Text = DataStr(7)
                Me.RPhaseInductance_TextBox.Text = DataStr(8)
                Me.RPhaseResistance_TextBox.Text = DataStr(9)
                Me.RMaximumSpeed_TextBox.Text = DataStr(10)
                Me.RRotorInertia_TextBox.Text = DataStr(11)
                Me.RContinuousPower_TextBox.Text = DataStr(12)
                Me.RPeakPower_TextBox.Text = DataStr(13)
                Me.RMaximumAxialLoad_TextBox.Text = DataStr(14)
                Me.RMaximumMomentLoad_TextBox.Text = DataStr(15)
                Me.RAccuracy_TextBox.Text = DataStr(16)
                Me.RRepeatability_TextBox.Text = DataStr(17)
                Me.RRadialRunOut_TextBox.Text = DataStr(18)
                Me.RAxialRunOut_TextBox.Text = DataStr(19)
                Me.RMass_TextBox.Text = DataStr(20)
                Me.RDiameter_TextBox.Text = DataStr(21)
                Me.RHeight_TextBox.Text = DataStr(22)
                Me.RNumberOfPoles_TextBox.Text = DataStr(23)
                Me.RResolution_TextBox.Text = DataStr(24)
            Else
                MsgBox("The Library Selected does not have enough data!!!")
            End If
        Else
            MsgBox("ERROR FILENAME!!!")
        End If
    End Sub

    ''' <summary>
    ''' Writes the boxes to the selected library in the line order FileRead and the loaders expect,
    ''' then locks the boxes. It only replaces an existing file. With no selection or a missing
    ''' file, nothing is written and no message is shown, although the boxes are still locked.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click

        Dim CurrentLibrary As String
        Dim FilePath As String

        Disable_Text_Box()

        ' This first line puts "R" at value position 0, which is why every loader starts reading
        ' at DataStr(1).
        Dim str As String = "Motor Type = R" + vbCrLf
        str += "Continuous Torque = " + Me.RContinuousTorque_TextBox.Text + vbCrLf
        str += "Peak Torque = " + Me.RPeakTorque_TextBox.Text + vbCrLf
        str += "Motor Constant = " + Me.RMotorConstant_TextBox.Text + vbCrLf
        str += "Torque Constant = " + Me.RTorqueConstant_TextBox.Text + vbCrLf
        str += "Back EMF Constant = " + Me.RBackEMFConstant_TextBox.Text + vbCrLf
        str += "Continuous Current = " + Me.RContinuousCurrent_TextBox.Text + vbCrLf
        str += "Peak Current = " + Me.RPeakCurrent_TextBox.Text + vbCrLf
        str += "Phase Inductance = " + Me.RPhaseInductance_TextBox.Text + vbCrLf
        str += "Phase Resistance = " + Me.RPhaseResistance_TextBox.Text + vbCrLf
        str += "Maximum Speed = " + Me.RMaximumSpeed_TextBox.Text + vbCrLf
        str += "Rotor Inertia = " + Me.RRotorInertia_TextBox.Text + vbCrLf
        str += "Continuous Power = " + Me.RContinuousPower_TextBox.Text + vbCrLf
        str += "Peak Power = " + Me.RPeakPower_TextBox.Text + vbCrLf
        str += "Maximum Axial Load = " + Me.RMaximumAxialLoad_TextBox.Text + vbCrLf
        str += "Maximum Moment Load = " + Me.RMaximumMomentLoad_TextBox.Text + vbCrLf
        str += "Accuracy = " + Me.RAccuracy_TextBox.Text + vbCrLf
        str += "Repeatability = " + Me.RRepeatability_TextBox.Text + vbCrLf
        str += "Radial Run Out = " + Me.RRadialRunOut_TextBox.Text + vbCrLf
        str += "Axial Run Out = " + Me.RAxialRunOut_TextBox.Text + vbCrLf
        str += "Mass = " + Me.RMass_TextBox.Text + vbCrLf
        str += "Diameter = " + Me.RDiameter_TextBox.Text + vbCrLf
        str += "Height = " + Me.RHeight_TextBox.Text + vbCrLf
        str += "Number of Poles = " + Me.RNumberOfPoles_TextBox.Text + vbCrLf
        str += "Resolution = " + Me.RResolution_TextBox.Text + vbCrLf

        CurrentLibrary = ComboBox1.SelectedItem
        FilePath = CurrentDirectory + "\Moters\" + CurrentLibrary + ".txt"

        ' Append is False, so the whole file is replaced by the new text.
        If My.Computer.FileSystem.FileExists(FilePath) Then
            My.Computer.FileSystem.WriteAllText(FilePath, str, False)
        End If

    End Sub

    ''' <summary>
    ''' Imports a chosen library file. It loads the file's values into the boxes, adds its name to
    ''' ComboBox1 in sorted position, and writes the values into the Moters folder in the same
    ''' format Save uses, rather than copying the file byte for byte. RMotorList.txt itself is only
    ''' rewritten when the dialog closes or a delete happens.
    ''' </summary>
    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click

        Dim DataLength As Integer = 0
        Dim DataStr(100) As String
        Dim message As String
        Dim filename As String

        OpenFileDialog1.Filter = "PRIDELOR Moters Files (*.txt)|*.txt"
        OpenFileDialog1.InitialDirectory = CurrentDirectory

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            FileRead(OpenFileDialog1.FileName, DataStr, DataLength)

            If DataLength > 24 Then

                Me.RContinuousTorque_TextBox.Text = DataStr(1)
                Me.RPeakTorque_TextBox.Text = DataStr(2)
                Me.RMotorConstant_TextBox.Text = DataStr(3)
                Me.RTorqueConstant_TextBox.Text = DataStr(4)
                Me.RBackEMFConstant_TextBox.Text = DataStr(5)
                Me.RContinuousCurrent_TextBox.Text = DataStr(6)
                Me.RPeakCurrent_TextBox.Text = DataStr(7)
                Me.RPhaseInductance_TextBox.Text = DataStr(8)
                Me.RPhaseResistance_TextBox.Text = DataStr(9)
                Me.RMaximumSpeed_TextBox.Text = DataStr(10)
                Me.RRotorInertia_TextBox.Text = DataStr(11)
                Me.RContinuousPower_TextBox.Text = DataStr(12)
                Me.RPeakPower_TextBox.Text = DataStr(13)
                Me.RMaximumAxialLoad_TextBox.Text = DataStr(14)
                Me.RMaximumMomentLoad_TextBox.Text = DataStr(15)
                Me.RAccuracy_TextBox.Text = DataStr(16)
                Me.RRepeatability_TextBox.Text = DataStr(17)
                Me.RRadialRunOut_TextBox.Text = DataStr(18)
                Me.RAxialRunOut_TextBox.Text = DataStr(19)
                Me.RMass_TextBox.Text = DataStr(20)
                Me.RDiameter_TextBox.Text = DataStr(21)
                Me.RHeight_TextBox.Text = DataStr(22)
                Me.RNumberOfPoles_TextBox.Text = DataStr(23)
                Me.RResolution_TextBox.Text = DataStr(24)

                filename = OpenFileDialog1.FileName

                ' The file name is the text after the last folder separator or space. Example:
                ' "C:\data\R1234567.txt" gives "R1234567.txt". A name with a space keeps only its
                ' last word.
                filename = Replace(Path.GetFileName(filename), "\", " ")
                Dim s As String = filename
                Dim folderNames As String() = s.Split(New [Char]() {" "c})
                Dim n As Integer = folderNames.Length
                filename = folderNames(n - 1)
                ' The list entry is the text before the first dot. "R12.v2.txt" gives the entry
                ' "R12", while the file written below keeps the full name "R12.v2.txt".
                Dim words = filename.Split(New [Char]() {"."c})

                ' Forward slashes work as separators on Windows. An existing library with this
                ' name is overwritten without asking.
                filename = CurrentDirectory + "/Moters/" + filename

                ' Combolist_Update sets SelectedIndex repeatedly, so the gate stops each of those
                ' changes from loading a library over the boxes just filled.
                ComboBoxEnable = 0
                Combolist_Update(words(0))
                ComboBoxEnable = 1

                ' Same layout as Save, with "Motor Type = R" first, so FileRead puts the values
                ' back at positions 1 to 24.
                message = "Motor Type = R" + vbCrLf
                message += "Continuous Torque = " + Me.RContinuousTorque_TextBox.Text + vbCrLf
                message += "Peak Torque = " + Me.RPeakTorque_TextBox.Text + vbCrLf
                message += "Motor Constant = " + Me.RMotorConstant_TextBox.Text + vbCrLf
                message += "Torque Constant = " + Me.RTorqueConstant_TextBox.Text + vbCrLf
                message += "Back EMF Constant = " + Me.RBackEMFConstant_TextBox.Text + vbCrLf
                message += "Continuous Current = " + Me.RContinuousCurrent_TextBox.Text + vbCrLf
                message += "Peak Current = " + Me.RPeakCurrent_TextBox.Text + vbCrLf
                message += "Phase Inductance = " + Me.RPhaseInductance_TextBox.Text + vbCrLf
                message += "Phase Resistance = " + Me.RPhaseResistance_TextBox.Text + vbCrLf
                message += "Maximum Speed = " + Me.RMaximumSpeed_TextBox.Text + vbCrLf
                message += "Rotor Inertia = " + Me.RRotorInertia_TextBox.Text + vbCrLf
                message += "Continuous Power = " + Me.RContinuousPower_TextBox.Text + vbCrLf
                message += "Peak Power = " + Me.RPeakPower_TextBox.Text + vbCrLf
                message += "Maximum Axial Load = " + Me.RMaximumAxialLoad_TextBox.Text + vbCrLf
                message += "Maximum Moment Load = " + Me.RMaximumMomentLoad_TextBox.Text + vbCrLf
                message += "Accuracy = " + Me.RAccuracy_TextBox.Text + vbCrLf
                message += "Repeatability = " + Me.RRepeatability_TextBox.Text + vbCrLf
                message += "Radial Run Out = " + Me.RRadialRunOut_TextBox.Text + vbCrLf
                message += "Axial Run Out = " + Me.RAxialRunOut_TextBox.Text + vbCrLf
                message += "Mass = " + Me.RMass_TextBox.Text + vbCrLf
                message += "Diameter = " + Me.RDiameter_TextBox.Text + vbCrLf
                message += "Height = " + Me.RHeight_TextBox.Text + vbCrLf
                message += "Number of Poles = " + Me.RNumberOfPoles_TextBox.Text + vbCrLf
                message += "Resolution = " + Me.RResolution_TextBox.Text + vbCrLf

                My.Computer.FileSystem.WriteAllText(filename, message, False)
            Else
                MsgBox("The Library Selected does not have enough data!!!")
            End If
        Else
            MsgBox("You have not selected any file to add.")
        End If
    End Sub

    ''' <summary>
    ''' The boxes start locked and empty, and the list is filled without loading any library.
    ''' </summary>
    Private Sub Catalogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Disable_Text_Box()
        Clear_Text_Box()
        ComboBox_initialization()
    End Sub

    ''' <summary>
    ''' Fills ComboBox1 from RMotorList.txt. Its first line is the count n and the next n lines are
    ''' names. Example: "2\r\nA\r\nB\r\n" becomes "2*A*B*", which splits into "2", "A", "B", "" and
    ''' adds A and B. A count larger than the number of names, or a first line that is not a number,
    ''' throws.
    ''' </summary>
    Private Sub ComboBox_initialization()
        Dim ListStr As String
        Dim FilePath As String

        ComboBox1.Items.Clear()
        FilePath = CurrentDirectory + "/RMotorList.txt"


        If My.Computer.FileSystem.FileExists(FilePath) Then
            ListStr = My.Computer.FileSystem.ReadAllText(FilePath)
            ListStr = Replace(ListStr, vbCrLf, "*")
            Dim sepListStr As String() = ListStr.Split(New [Char]() {"*"c})
            Dim n As Integer = CInt(sepListStr(0))

            For i As Integer = 1 To n
                ComboBox1.Items.Add(sepListStr(i))
            Next
        Else
            MsgBox("Error!!! Can't find Combo Box list")
        End If

        ' With the gate at 0, selecting item 0 and then -1 leaves the box showing no selection,
        ' without loading any library.
        ComboBoxEnable = 0
        If ComboBox1.Items.Count <> 0 Then
            ComboBox1.SelectedIndex = 0
        End If

        ' This runs whether or not the list is empty, so the form always opens with nothing
        ' selected.
        ComboBox1.SelectedIndex = -1
        ComboBoxEnable = 1
    End Sub

    Private Sub Clear_Text_Box()
        Me.RContinuousTorque_TextBox.Text = ""
        Me.RPeakTorque_TextBox.Text = ""
        Me.RMotorConstant_TextBox.Text = ""
        Me.RTorqueConstant_TextBox.Text = ""
        Me.RBackEMFConstant_TextBox.Text = ""
        Me.RContinuousCurrent_TextBox.Text = ""
        Me.RPeakCurrent_TextBox.Text = ""
        Me.RPhaseResistance_TextBox.Text = ""
        Me.RPhaseInductance_TextBox.Text = ""
        Me.RMaximumSpeed_TextBox.Text = ""
        Me.RRotorInertia_TextBox.Text = ""
        Me.RContinuousPower_TextBox.Text = ""
        Me.RPeakPower_TextBox.Text = ""
        Me.RMaximumAxialLoad_TextBox.Text = ""
        Me.RMaximumMomentLoad_TextBox.Text = ""
        Me.RAccuracy_TextBox.Text = ""
        Me.RRepeatability_TextBox.Text = ""
        Me.RRadialRunOut_TextBox.Text = ""
        Me.RAxialRunOut_TextBox.Text = ""
        Me.RMass_TextBox.Text = ""
        Me.RDiameter_TextBox.Text = ""
        Me.RHeight_TextBox.Text = ""
        Me.RNumberOfPoles_TextBox.Text = ""
        Me.RResolution_TextBox.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the combo items as a count line followed by one name per line, the format
    ''' ComboBox_initialization reads. Items A and B give "2\r\nA\r\nB\r\n". An empty list gives
    ''' "0\r\n".
    ''' </summary>
    Private Sub Save_Combolist()
        Dim FilePath As String
        Dim Size As Integer = ComboBox1.Items.Count
        Dim str As String
        Dim i As Integer

        str = CStr(Size)
        ' Items are read by selecting each in turn while ComboBoxEnable stays 1. Each selection
        ' change therefore runs the selection handler and loads that library, and the boxes end up
        ' showing the last item's values.
        For i = 0 To Size - 1
            ComboBox1.SelectedIndex = i
            str = str + vbCrLf & ComboBox1.SelectedItem
        Next
        str = str + vbCrLf

        FilePath = CurrentDirectory + "/RMotorList.txt"
        My.Computer.FileSystem.WriteAllText(FilePath, str, False)

    End Sub

    ''' <summary>
    ''' Builds RMotorTorqueList.txt with one line per library in RMotorList.txt: the name, then
    ''' value positions 1 and 2 (Continuous Torque and Peak Torque in Save's order), separated by
    ''' spaces. Every listed name needs its file in Moters, because FileRead is called here with no
    ''' existence check.
    ''' </summary>
    Private Sub RSave_Motor_Force()

        Dim Size As Integer
        Dim DataLength As Integer = 0
        ' The array is shared by every iteration. If a library has fewer than three values,
        ' positions 1 and 2 keep the previous library's numbers.
        Dim DataStr(100) As String
        Dim ListStr As String
        Dim Motorstr As String
        Dim FilePath As String
        Dim SavePath As String
        Dim str As String = ""

        FilePath = CurrentDirectory + "/RMotorList.txt"
        SavePath = CurrentDirectory + "/Moters/"
        Motorstr = CurrentDirectory + "\RMotorTorqueList.txt"

        If My.Computer.FileSystem.FileExists(FilePath) Then

            ListStr = My.Computer.FileSystem.ReadAllText(FilePath)
            ListStr = Replace(ListStr, vbCrLf, "*")
            Dim sepListStr As String() = ListStr.Split(New [Char]() {"*"c})
            Size = CInt(sepListStr(0))

            For i As Integer = 1 To Size
                FilePath = SavePath + sepListStr(i) + ".txt"
                FileRead(FilePath, DataStr, DataLength)
                ' For library "A" holding "Continuous Torque = 5" and "Peak Torque = 12", this
                ' adds the line "A 5 12".
                str = str + sepListStr(i) + " " + DataStr(1) + " " + DataStr(2) + vbCrLf
            Next
            My.Computer.FileSystem.WriteAllText(Motorstr, str, False)
        Else
            MsgBox("Error!!! Can't find Combo Box list")
        End If

    End Sub

    ''' <summary>
    ''' Puts filename into ComboBox1 in order and selects it, assuming the items are already in
    ''' StrComp order. The first item that compares greater gets the new name inserted before it. An
    ''' equal item is selected with no insert. Otherwise the name is appended. Example: items A and
    ''' C, adding B: "A" compares -1, then "C" compares 1, so B is inserted at 1, giving A, B, C
    ''' with index 1 selected.
    ''' </summary>
    Private Sub Combolist_Update(ByVal filename As String)

        Dim size As Integer
        Dim match As Integer = 0
        Dim combo_str As String
        Dim k As Integer

        size = ComboBox1.Items.Count
        k = size
        Dim earlyindex As Integer = 0
        Dim index As Integer = 0

        While index < size

            ' The item is read through the selection. Callers need ComboBoxEnable at 0, or each
            ' step loads that library.
            ComboBox1.SelectedIndex = index
            combo_str = ComboBox1.SelectedItem

            If StrComp(combo_str, filename) = 1 Then
                ComboBox1.Items.Insert(index, filename)
                size = size + 1
                earlyindex = index
                ' Setting index to size, plus the increment below, ends the loop on the first
                ' insert or match.
                index = size
            ElseIf StrComp(combo_str, filename) = 0 Then
                earlyindex = index
                index = size
                match = 1
            End If

            index = index + 1

        End While


        ' An unchanged size with no match means nothing was greater or equal, including the
        ' empty-list case, so the name goes at the end.
        If k = size And match = 0 Then
            ComboBox1.Items.Add(filename)
            size = size + 1
            earlyindex = size - 1

        End If

        ' Under Mono, setting the index the loop left after an insert would keep the old text shown.
        ComboBox1.SelectedIndex = -1
        ComboBox1.SelectedIndex = earlyindex

    End Sub

    ''' <summary>
    ''' Deletes the selected library after a Yes/No prompt; 6 is the Yes result. The name is removed
    ''' from the list and RMotorList.txt is rewritten before the file is deleted. The file is only
    ''' deleted if it exists.
    ''' </summary>
    Private Sub Delete_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Button.Click

        Dim filename As String
        Dim tempname As String
        Dim Library_index As Integer = ComboBox1.SelectedIndex
        Dim response As Integer

        If Library_index >= 0 Then

            filename = ComboBox1.SelectedItem
            response = MsgBox("Are you sure you want to delete " + filename + " library?", MsgBoxStyle.YesNo, "File Delete")

            If response = 6 Then

                tempname = filename + " library"
                filename = CurrentDirectory + "\Moters\" + filename + ".txt"
                ComboBoxEnable = 0
                ' Removing the selected item can change SelectedIndex, so the gate keeps the
                ' handler from loading a library during the removal.
                ComboBox1.Items.RemoveAt(Library_index)
                ComboBoxEnable = 1
                ' This saves the list immediately, so the deleted name stays gone even if the file
                ' deletion is skipped. As in Save_Combolist, each remaining item is loaded into
                ' the boxes in turn.
                Save_Combolist()

                If System.IO.File.Exists(filename) = True Then
                    System.IO.File.Delete(filename)
                    MsgBox(tempname + " has been deleted!!")
                    ComboBoxEnable = 0
                    ' Clearing the selection happens only after a file was actually deleted, and
                    ' the gate keeps it from loading anything. The boxes keep their last loaded
                    ' values.
                    ComboBox1.SelectedIndex = -1
                    ComboBoxEnable = 1
                End If

            End If

        Else
            MsgBox("Please Select the file to delete")
        End If

    End Sub

End Class
