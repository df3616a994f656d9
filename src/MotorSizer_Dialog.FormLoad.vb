' Holds the motor-sizer form's load-time setup and the rotary-load values exchanged with other
' code. On Load it fills unit lists, hides tab headers, sets default selections, prepares the
' motion plots, and records profile 0 as its saved-parameter text in saveInfoArr with a False
' entry in saveStateArr. It then applies the language text. Last, it opens an .akb file given on
' the command line. The five LoadType fields are read and written only through the two Transfer
' methods, which copy them as a set.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Bearing_Type_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Pre_Motor_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents cbAXD_all As System.Windows.Forms.CheckBox
    Friend WithEvents cbACD_all As System.Windows.Forms.CheckBox
    Friend WithEvents cbADR_all As System.Windows.Forms.CheckBox
    Friend WithEvents Label156 As System.Windows.Forms.Label

    Public LoadTypeMass As Double
    Public LoadType As Integer
    Public LoadTypeR As Double
    Public LoadTypesmallr As Double

    Public AxisName As String
    Public MachineName As String
    Public LoadTypeL As Double

    Public saveInfoArr As New ArrayList

    Public saveInfoLength As Integer
    Public notcommand3 As Boolean
    Public selectedMotor_bool As Boolean
    Private picPath As String = Application.StartupPath & "\Images"
    Private curMotor As Integer
    ' The program's version, as MainMenu shows it: the title shows versionNumber, and the .akb
    ' file stores currVersion.
    Private Const versionNumber As String = "V2.2"
    Private Const currVersion As String = "2.2"
    ' The created date in en-US order without "/", since it goes into the .akb file name.
    Public DateParam As String
    ''' <summary>
    ''' -1 stands for no motor picked yet.
    ''' </summary>
    Public selectedMotorAll_index As Integer = -1
    Private driveDB() As driveParam
    ' The drives SizeDrive lists, in the order of SelectedDrive_ComboBox.
    Private driveList As New List(Of drive)

    ''' <summary>
    ''' Copies the five stored rotary-load values out through the ByRef arguments, overwriting
    ''' whatever the caller passed in.
    ''' </summary>
    Public Sub TransferDataToLoadTypeRotary(ByRef Mass As Double, ByRef type As Integer, ByRef R As Double, ByRef smallr As Double, ByRef L As Double)
        Mass = LoadTypeMass
        type = LoadType
        R = LoadTypeR
        smallr = LoadTypesmallr
        L = LoadTypeL
    End Sub
    ''' <summary>
    ''' Stores the five arguments into the LoadType fields; TransferDataToLoadTypeRotary hands them
    ''' back in the same order.
    ''' </summary>
    Public Sub TransferDataFromLoadTypeRotary(ByRef Mass As Double, ByRef type As Integer, ByRef R As Double, ByRef smallr As Double, ByRef L As Double, ByVal str As String)
        LoadTypeMass = Mass
        LoadType = type
        LoadTypeR = R
        LoadTypesmallr = smallr
        LoadTypeL = L
    End Sub

    Private Sub MotorSizer_Dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Items.Clear()
        Label3.Items.Add("m/s")
        Label3.Items.Add("mm/s")

        Label5.Items.Clear()
        Label5.Items.Add("mm")
        Label5.Items.Add("m")

        cbACR.Visible = False
        cbDDR.Visible = False
        cbDDR_all.Visible = False
        cbACR_all.Visible = False


        ' Fixed size mode with a 1 px item height hides the tab headers, so these pages change
        ' only when code sets SelectedIndex.
        Prof_tab.SizeMode = TabSizeMode.Fixed
        Prof_tab.ItemSize = New Size(0, 1)
        TabControl2.SizeMode = TabSizeMode.Fixed
        TabControl2.ItemSize = New Size(0, 1)
        TabControl5.SizeMode = TabSizeMode.Fixed
        TabControl5.ItemSize = New Size(0, 1)

        selectedMotor_bool = False

        Motor_Type_ComboBox.Text = "ALL"


        ComboBox_initialization()
        ' Uses the same "ALL" filter just put in Motor_Type_ComboBox, and ALL.jpg below matches
        ' it.
        ComboBox2_initialization("ALL")

        ' SelectedIndex throws ArgumentOutOfRangeException if the list holds fewer than 38 items.
        CompanyCountry_ComboBox.SelectedIndex = 37

        Setup_Linear(sender, e)

        AxisName = AxisName_TextBox.Text
        MachineName = MachineName_TextBox.Text

        Bearing_Type_ComboBox.SelectedIndex = 0

        ' The mirror picker is set first, and the visible picker copies it, so both start on the
        ' same day.
        CreatedDateMirror_DateTimePicker.Value = DateTime.Today
        CreatedDate_DateTimePicker.Value = CreatedDateMirror_DateTimePicker.Value

        SaveFileDialog1 = New SaveFileDialog()
        SaveFileDialog1.RestoreDirectory = True

        SaveFileDialog2 = New SaveFileDialog()
        SaveFileDialog2.RestoreDirectory = True


        SaveFileDialog3 = New SaveFileDialog()
        SaveFileDialog3.RestoreDirectory = True

        ' saveInfoArr and saveStateArr are indexed by profile number; with currProf 0 this adds
        ' profile 0's slot, which saveParam then fills with the current parameters as text.
        saveInfoArr.Add("")
        saveInfoLength = 0

        currProf = 0


        saveStateArr.Add(False)


        Dim tempStr = ""
        saveParam(tempStr)
        saveInfoArr.Item(currProf) = tempStr
        saveStateArr.Item(currProf) = False

        ' Set after saveParam has run; _textbox returns True from here on while both flags stay
        ' set.
        notcommand = True
        notcommand2 = True
        notcommand3 = True
        updateProfileStatus()
        Dim ilsmall As New ImageList()  'for small icons
        Dim illarge As New ImageList()  'For large icons
        Call RFQrefresh_Button_Click(Nothing, Nothing)

        updateArrow()

        TabControl4.TabPages.Remove(TabPage9)

        ' Image.FromFile throws if the file is missing from the Images folder beside the
        ' executable.
        Pre_Motor_PictureBox.Image = Image.FromFile((picPath & "/" + "ALL.jpg").Replace("\", "/"))
        TabControl1.SelectedIndex = 1
        curMotor = 1
        InitializeComponent_EN()
        ' The button shows the other language, so text offering the Chinese version means the
        ' prompt is shown in English.
        If (LanguageToolStripBtn.Text = "Chinese Version") Then
            prompt.Text = "Please Enter any two of the following three." & vbCrLf & "1. Velocity" & vbCrLf & "2. Travel Distance" & vbCrLf & "3. Travel Time"
        Else
            prompt.Text = "请输入下列三个条件中的任意两项" & vbCrLf & "1. 速度" & vbCrLf & "2. 运动距离" & vbCrLf & "3. 运动时间"
        End If
        ' Opened last, so that InitializeComponent_EN does not reset what the file sets. Only the
        ' last argument is taken, quoted or not. The extension test ignores case.
        Dim str() As String = System.Environment.GetCommandLineArgs()
        If str.Length > 1 AndAlso str(str.Length - 1).ToLower.Contains(".akb") Then
            openfile(str(str.Length - 1))
        End If
    End Sub

    ''' <summary>
    ''' And on Booleans evaluates both flags; the result is True only when notcommand and
    ''' notcommand2 are both True.
    ''' </summary>
    Public Function _textbox() As Boolean
        Return notcommand And notcommand2
    End Function

    Private Sub Setup_Linear(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each plot gets a blank bitmap of its box's current size to draw on; a later resize of
        ' the box does not resize the bitmap.
        PictureBox1.Image = New Bitmap(PictureBox1.Size.Width, PictureBox1.Size.Height)
        PictureBox2.Image = New Bitmap(PictureBox2.Size.Width, PictureBox2.Size.Height)
        ' The plot corners leave room for the axis captions: 70 px left of the axes, the time
        ' caption 30 px below the zero line and the time axis 80 px past the right corner.
        start_boundary = New Point(80, PictureBox1.Height - 50)
        end_boundary = New Point(PictureBox1.Width - 90, 20)
        ' Clearing the data sets the plots to their empty state before a default profile shape is
        ' chosen.
        ClearData_Button_Click(sender, e)
        Trapezoid_RadioButton.Checked = True
    End Sub

End Class
