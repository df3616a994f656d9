''' <summary>
''' Adds a motor to the sizer's library: each page writes Motors\&lt;Model&gt;.txt
''' in the Key = Value line layout that the sizer, the S-curve tool and the linear catalogue read,
''' and the model's lines in the Combolist and Forcelist files of its families.
''' </summary>
Public Class FormAddMotor
    Dim CurrentDirectory As String = Application.StartupPath

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormAddMotor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = Image.FromFile(CurrentDirectory & "/Images/112-en.png")
        TreeView1.ExpandAll()
        ' Fixed 1x1 tab headers hide the tabs, so the tree is the only way to switch pages.
        TabControl1.SizeMode = TabSizeMode.Fixed
        TabControl1.ItemSize = New Size(1, 1)
    End Sub

    Private Sub TreeView1_NodeMouseClick(sender As System.Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        Select Case e.Node.Text
            Case "Linear Motor"
                TabControl1.SelectedIndex = 0
            Case "DDR Motor"
                TabControl1.SelectedIndex = 1
            Case "Voice Coil Motor"
                TabControl1.SelectedIndex = 2
        End Select
    End Sub

    ''' <summary>
    ''' Lines 0 to 16 in the catalogue's keys; Peak Power is not asked for and is Continuous Power
    ''' times (Peak Current / Continuous Current)^2. The form asks for the thermal conductance in
    ''' W/°C, the sheet holds the thermal resistance in °C/W. The inputs no reader uses follow.
    ''' </summary>
    Private Sub btnLinearAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnLinearAdd.Click
        Dim Model As String = txtModelName.Text
        If Not CheckInput(Model, PeakForce, ContinuousForce, TextBox11, PeakCurrent, ContinuousCurrent, ForceConstant, BackEMFConstant, PhaseResistance, PhaseInductance, TextBox13) Then Exit Sub
        Dim LIB_TEXT As String

        LIB_TEXT = "Motor Type = L" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Force = " & PeakForce.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Force = " & ContinuousForce.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Power = " & PeakPower(TextBox11, PeakCurrent, ContinuousCurrent) & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Power = " & TextBox11.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Current = " & PeakCurrent.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Current = " & ContinuousCurrent.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Force Constant = " & ForceConstant.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Back EMF Constant = " & BackEMFConstant.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Resistance = " & PhaseResistance.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Inductance = " & PhaseInductance.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Motor Constant = " & MotorConstant.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil WeightB = " & CoilWeightB.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil LengthB = " & CoilLengthB.Text & vbNewLine
        ' No box: the A coil is shown only for voice coil motors.
        LIB_TEXT = LIB_TEXT & "Coil WeightA = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil LengthA = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Thermal Resistance = " & Inverse(TextBox13) & vbNewLine
        LIB_TEXT = LIB_TEXT & "Electrical Time Constant = " & TextBox8.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "MaxCoil Temperature = " & TextBox12.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Max Bus Voltage = " & TextBox14.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Magnetic Period = " & TextBox15.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Attraction Force = " & TextBox16.Text & vbNewLine

        My.Computer.FileSystem.WriteAllText(CurrentDirectory & "\Motors\" & Model & ".txt", LIB_TEXT, False)
        ' The linear catalogue lists the models of Combolist_EX.txt and reads their copies in lib.
        My.Computer.FileSystem.WriteAllText(CurrentDirectory & "\lib\" & Model & ".txt", LIB_TEXT, False)
        UpdateList(CurrentDirectory & "\Combolist_EX.txt", Model, Model, True)
        UpdateLists(LinearFamilies(Model), Model, Model & " " & PeakForce.Text & " " & ContinuousForce.Text)
    End Sub

    ''' <summary>
    ''' The standard layout with torques in Nm. No box: Peak Power (computed as for a linear
    ''' motor), the rotor inertia on line 12, which the sizer adds to the moving mass (0 adds
    ''' nothing), and the coil sizes on lines 13 to 15.
    ''' </summary>
    Private Sub btnDDRAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnDDRAdd.Click
        Dim Model As String = Txb_DDRModel.Text
        If Not CheckInput(Model, TextBox18, TextBox17, TextBox27, TextBox26, TextBox25, TextBox19, TextBox20, TextBox22, TextBox23, TextBox29) Then Exit Sub
        Dim LIB_TEXT As String

        LIB_TEXT = "Motor Type = R" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Force = " & TextBox18.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Force = " & TextBox17.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Power = " & PeakPower(TextBox27, TextBox26, TextBox25) & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Power = " & TextBox27.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Current = " & TextBox26.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Current = " & TextBox25.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Force Constant = " & TextBox19.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Back EMF Constant = " & TextBox20.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Resistance = " & TextBox22.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Inductance = " & TextBox23.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Motor Constant = " & TextBox21.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil WeightB = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil LengthB = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil WeightA = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil LengthA = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Thermal Resistance = " & Inverse(TextBox29) & vbNewLine
        LIB_TEXT = LIB_TEXT & "Electrical Time Constant = " & TextBox24.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "MaxCoil Temperature = " & TextBox28.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Max Bus Voltage = " & TextBox30.Text & vbNewLine

        My.Computer.FileSystem.WriteAllText(CurrentDirectory & "\Motors\" & Model & ".txt", LIB_TEXT, False)
        UpdateLists(New String() {"DDR"}, Model, Model & " " & TextBox18.Text & " " & TextBox17.Text)
    End Sub

    ''' <summary>
    ''' The voice coil layout, lines 0 to 20. No box: Peak Power (computed as for a linear motor),
    ''' the voice coil inner diameter (16) and height (18), shown by the sizer, and the unread
    ''' stator sizes (12, 14), outer diameter (17) and total mass (19).
    ''' </summary>
    Private Sub btnVoiceAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnVoiceAdd.Click
        Dim Model As String = Txb_VCModel.Text
        If Not CheckInput(Model, TextBox35, TextBox34, TextBox44, TextBox43, TextBox42, TextBox36, TextBox37, TextBox39, TextBox40, TextBox46, TextBox33) Then Exit Sub
        Dim LIB_TEXT As String

        LIB_TEXT = "Motor Type = V" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Force = " & TextBox35.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Force = " & TextBox34.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Power = " & PeakPower(TextBox44, TextBox43, TextBox42) & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Power = " & TextBox44.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Peak Current = " & TextBox43.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Continuous Current = " & TextBox42.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Force Constant = " & TextBox36.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Back EMF Constant = " & TextBox37.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Resistance = " & TextBox39.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Phase Inductance = " & TextBox40.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Motor Constant = " & TextBox38.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Stator Diameter = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Coil Weight = " & TextBox1.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Stator Height = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Stroke = " & TextBox33.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Voicecoil ID = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Voicecoil OD = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Voicecoil H = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Total Mass = 0" & vbNewLine
        LIB_TEXT = LIB_TEXT & "Thermal Resistance = " & Inverse(TextBox46) & vbNewLine
        LIB_TEXT = LIB_TEXT & "Electrical Time Constant = " & TextBox41.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "MaxCoil Temperature = " & TextBox45.Text & vbNewLine
        LIB_TEXT = LIB_TEXT & "Max Voltage = " & TextBox47.Text & vbNewLine

        My.Computer.FileSystem.WriteAllText(CurrentDirectory & "\Motors\" & Model & ".txt", LIB_TEXT, False)
        ' A voice coil record carries its stroke in mm as a fourth word.
        UpdateLists(New String() {"VOICE"}, Model, Model & " " & TextBox35.Text & " " & TextBox34.Text & " " & TextBox33.Text)
    End Sub

    ''' <summary>
    ''' A linear motor is listed under ALL, its series (the first three letters) and the series'
    ''' group, as the sizer groups them; a model of another series only under ALL.
    ''' </summary>
    Private Function LinearFamilies(ByVal Model As String) As String()
        Select Case Mid(Model, 1, 3)
            Case "AUM", "AHM", "AWM"
                Return New String() {"ALL", Mid(Model, 1, 3), "IRONLESS"}
            Case "ACM", "AJM", "AKM", "AQM"
                Return New String() {"ALL", Mid(Model, 1, 3), "IRON"}
        End Select
        Return New String() {"ALL"}
    End Function

    ''' <summary>
    ''' The model must not hold the characters the list readers split on (a space splits a record,
    ''' "*" the model lists); every box a reader converts must hold a number.
    ''' </summary>
    Private Function CheckInput(ByVal Model As String, ByVal ParamArray Boxes() As TextBox) As Boolean
        If Model.IndexOfAny(" *".ToCharArray) >= 0 Then
            MsgBox("Please input a model name without "" *""")
            Return False
        End If
        For Each Box As TextBox In Boxes
            If Not IsNumeric(Box.Text) Then
                MsgBox("Please input a number")
                Box.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    Private Function PeakPower(ByVal ContinuousPower As TextBox, ByVal PeakCurrent As TextBox, ByVal ContinuousCurrent As TextBox) As String
        Return (CDbl(ContinuousPower.Text) * (CDbl(PeakCurrent.Text) / CDbl(ContinuousCurrent.Text)) ^ 2).ToString("0.####")
    End Function

    Private Function Inverse(ByVal Box As TextBox) As String
        Return (1 / CDbl(Box.Text)).ToString("0.####")
    End Function

    ''' <summary>
    ''' Adds ForceLine to the force list and Model to the model list of each family, in place of
    ''' the model's old lines. A model list starts with its count.
    ''' </summary>
    Private Sub UpdateLists(ByVal Families() As String, ByVal Model As String, ByVal ForceLine As String)
        For Each T As String In Families
            UpdateList(CurrentDirectory & "\Forcelist\MotorForceList_" & T & ".txt", Model, ForceLine, False)
            UpdateList(CurrentDirectory & "\Combolist\Combolist_" & T & ".txt", Model, Model, True)
        Next
        MsgBox(Model & " added")
    End Sub

    Private Sub UpdateList(ByVal ListName As String, ByVal Model As String, ByVal Line As String, ByVal Counted As Boolean)
        Dim Lines As New List(Of String)(My.Computer.FileSystem.ReadAllText(ListName).Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
        ' A record's first word is its model.
        Lines.RemoveAll(Function(L) L.Split(" "c)(0) = Model)
        Lines.Add(Line)
        If Counted Then Lines(0) = (Lines.Count - 1).ToString
        ' CR LF after every line, no byte order mark.
        IO.File.WriteAllText(ListName, String.Join(vbCrLf, Lines) & vbCrLf)
    End Sub
End Class
