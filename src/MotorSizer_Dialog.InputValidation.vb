' Collects helper routines for the motor sizing dialog: saving a screenshot of the client area,
' solving quadratics, parsing "name = value" and drive text files, building and searching tree
' nodes, and filtering keystrokes in the numeric input boxes. Input values reach the sizing code
' through two Get_TextBox_Data overloads. One reads the text boxes and converts them to SI units.
' The other reads fixed positions of a parameter ArrayList. Check_TextBox calls either one and
' turns which of distance, travel time and velocity are non-zero into a code from 0 to 7.
' SetAllTextBoxToZero and ClearData_Button_Click reset the boxes and redraw the charts.
Imports ZedGraph
Imports System.IO
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves the window's client area as PNG or JPEG to the file picked in SaveFileDialog3. The
    ''' image is taken before the dialog opens, so the dialog is not in it.
    ''' </summary>
    Private Sub SaveScreen_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Dim screen_bm As Bitmap = GetFormImage(False)
        SaveFileDialog3.FileName = MachineName & "_" & AxisName & "_" & DateParam & ".png"
        SaveFileDialog3.Filter = "PNG Image (*.png)|*.png|JPEG Image (*.jpg)|*.jpg"
        If SaveFileDialog3.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' FilterIndex is 1-based, so 2 is the JPEG entry of the filter string. The format is
            ' chosen from the filter, not from the extension of the name the user types.
            screen_bm.Save(SaveFileDialog3.FileName, If(SaveFileDialog3.FilterIndex = 2, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png))
        End If
    End Sub

    ''' <summary>
    ''' Copies the window as the screen shows it, including the title bar and borders; the client
    ''' area is then cut out of that image. (DrawToBitmap of a whole form draws no child controls
    ''' under Mono.)
    ''' </summary>
    Private Function GetFormImage(ByVal include_borders As Boolean) As Bitmap
        ' Make a Bitmap to copy the entire screen into.
        Dim wid As Integer = Me.Width
        Dim hgt As Integer = Me.Height
        ' The bitmap covers the whole window, borders included. A new Bitmap starts fully
        ' transparent, so any part of the window that is off the screen stays blank.
        Dim full_bm As New Bitmap(wid, hgt)
        ' Only the part of the window that is on the screen can be copied.
        Dim shown As Rectangle = Rectangle.Intersect(Me.Bounds, Screen.FromControl(Me).Bounds)
        ' The source is the screen corner of the visible part. The destination is that corner made
        ' relative to the window, so pixels land where they belong. Example: with Left = -50 on a
        ' screen starting at 0, shown.X is 0 and the copy starts at column 50, leaving columns 0
        ' to 49 empty.
        Graphics.FromImage(full_bm).CopyFromScreen(shown.X, shown.Y, shown.X - Me.Left, shown.Y - Me.Top, shown.Size)
        If include_borders Then Return full_bm

        ' We want to cut off the borders.
        wid = Me.ClientSize.Width
        hgt = Me.ClientSize.Height
        Dim client_bm As New Bitmap(wid, hgt)

        ' Find the corner.
        Dim corner As New Point(0, 0)
        ' PointToScreen turns the client area's top-left (0,0) into screen coordinates, which is
        ' the offset needed to crop the borders away.
        corner = Me.PointToScreen(corner)

        ' Set dx and dy to the width of the left
        ' border and the height of the title bar.
        Dim dx As Integer = corner.X - Me.Left
        ' Example: a window at Left = 100 whose client area starts at screen X = 108 gives dx = 8.
        ' The same subtraction on Y gives the title bar height.
        Dim dy As Integer = corner.Y - Me.Top

        ' Copy the image into client_bm.
        Dim client_gr As Graphics = Graphics.FromImage(client_bm)
        ' This overload copies the source rectangle (dx, dy, wid, hgt) of full_bm to point (0,0)
        ' of client_bm at its pixel size. No scaling is done.
        client_gr.DrawImage(full_bm, 0, 0, _
            New Rectangle(dx, dy, wid, hgt), _
            GraphicsUnit.Pixel)

        Return client_bm


    End Function
    ''' <summary>
    ''' Returns the real roots of a·x² + b·x + c = 0 through x1 and x2, and x1 always takes the +√D
    ''' root. Example: a=1, b=-3, c=2 gives D=1, x1=2, x2=1. A discriminant within 0.001 of zero
    ''' counts as a double root. A negative one sets both roots to 0, which looks the same as a true
    ''' pair of zero roots. a must be non-zero: Double division by 0 gives infinity or NaN, not an
    ''' exception.
    ''' </summary>
    Private Sub Quadratic_Solver(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByRef x1 As Double, ByRef x2 As Double)
        Dim D As Double = b * b - 4 * a * c
        If Math.Abs(D) < 0.001 Then ' Calculate whether D is zero
            x2 = (-b) / (2 * a)
            x1 = x2
        ElseIf (D > 0) Then
            x1 = (-b + Math.Sqrt(D)) / (2 * a) ' Solving the equation (-b +- root D)/2a 
            x2 = (-b - Math.Sqrt(D)) / (2 * a)
        Else
            x1 = 0
            x2 = 0
        End If
    End Sub
    Private Sub Instructions_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Show opens the instructions window modelessly, so the sizing dialog stays usable while
        ' it is open.
        Instructions_Dialog.Show()

    End Sub

    ''' <summary>
    ''' Fills DataStr with the file's lines, replacing each line longer than three characters by its
    ''' trimmed text after the first "=". Example: "Mass = 12.5" becomes "12.5", and "a=b=c" becomes
    ''' "b". Shorter lines stay in place unchanged, so DataLength counts only the converted lines
    ''' and can be less than DataStr.Length. Every line longer than three characters must contain
    ''' "=", or indexing (1) throws.
    ''' </summary>
    Private Sub FileRead(ByVal FileName As String, _
                         ByRef DataStr() As String, _
                         ByRef DataLength As Integer)

        Dim inStr As String
        Dim i As Integer

        DataLength = 0

        inStr = My.Computer.FileSystem.ReadAllText(FileName)

        DataStr = inStr.Split(vbCrLf)

        For i = 0 To DataStr.Length - 1
            'Processing for read data
            If DataStr(i).Length > 3 Then
                DataLength = DataLength + 1
                DataStr(i) = DataStr(i).Split("=")(1)
                DataStr(i) = DataStr(i).Trim(" ")
            End If

        Next
    End Sub

    ''' <summary>
    ''' Linear scan of one collection only, with no recursion. It matches Text exactly and
    ''' case-sensitively, and returns the first match's index within Branch or -1.
    ''' </summary>
    Private Function SearchNodes(ByRef Branch As TreeNodeCollection, ByVal searchString As String) As Integer
        For Each T As TreeNode In Branch
            If T.Text = searchString Then Return T.Index
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Adds NodeValue as a child of every node at depth Level-1 (TreeNode.Level is zero-based),
    ''' descending recursively through shallower nodes. Example: with Level = 2 and a root-level
    ''' Branch, each root is recursed into and each of its children gets NodeValue. A node deeper
    ''' than Level-1 makes the current collection return 0 at once. The recursive results are not
    ''' checked.
    ''' </summary>
    Private Function AddNodetoLevel(ByRef Branch As TreeNodeCollection, _
                                    ByVal NodeValue As String, _
                                    ByVal Level As Integer) As Integer

        For Each T As TreeNode In Branch
            If T.Level < Level - 1 Then
                AddNodetoLevel(T.Nodes, NodeValue, Level)
            ElseIf T.Level = Level - 1 Then
                ' Skips empty values and values already present among the children, so repeated
                ' calls add a given value once per parent.
                If SearchNodes(T.Nodes, NodeValue) = -1 And NodeValue <> "" Then
                    T.Nodes.Add(NodeValue)
                End If
            ElseIf T.Level > Level - 1 Then
                Return 0
            End If
        Next
        Return -1
    End Function
    Private Function popDrive() As Integer
        'populate drives from drvFiles
        loadDrvPath(CurrentDirectory & "\lib\drv")
    End Function
    ''' <summary>
    ''' Lists only the .txt files directly in FileDirectory and passes each to addDrive with its
    ''' position. ReDim takes an upper bound and drops earlier contents, so 3 files give a fresh
    ''' driveDB with indices 0 to 3. GetFiles throws if the folder does not exist.
    ''' </summary>
    Private Function loadDrvPath(ByVal FileDirectory As String) As Integer
        Dim i As Integer = 0
        Dim the_directory_to_search = FileDirectory
        Dim file_names As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        file_names = My.Computer.FileSystem.GetFiles( _
        the_directory_to_search, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.txt")

        ReDim driveDB(file_names.Count)
        For i = 0 To file_names.Count - 1

            addDrive(file_names(i), i)

        Next
    End Function

    Private Function getLevel(ByVal Word As String) As Integer
        ' Returns the text between the first "(" and the first ")", converted implicitly to
        ' Integer. Example: "Speed(2)=5" gives 2. A word without "(" or with non-numeric text
        ' there throws.
        Return Word.Split(")")(0).Split("(")(1)
    End Function
    Private Function getParamName(ByVal Word As String) As String
        ' Example: "Peak Force (1) = 3" gives "PeakForce(1)". All spaces are removed, not just
        ' outer ones.
        Return Word.Split("=")(0).Replace(" ", "")
    End Function
    Private Sub getParamVal(ByVal Word As String, ByRef ParamVal() As String)
        ' Splits everything after the first ")" on ";". Example: "X(1)=a;b" gives {"=a", "b"}, so
        ' the "=" stays on the first element, and text after a second ")" is dropped.
        ParamVal = Word.Split(")")(1).Split(";")
    End Sub

    ''' <summary>
    ''' Looks only at the nodes directly in Branch. For each node exactly at Level that has
    ''' children, it adds to RootNodeName the Text of that node and its ancestors below depth 0,
    ''' joined root-side first with no separator. Example: for the first such node C under B under
    ''' root A, this gives "BC". A childless node at or below Level ends the scan with 0. Otherwise
    ''' the function returns -1.
    ''' </summary>
    Private Function AddTreeParamtoGrid(ByRef Branch As TreeNodeCollection, ByVal Word As String, ByVal Level As Integer, ByRef RootNodeName As ArrayList) As Integer
        Dim RN As String


        For Each T As TreeNode In Branch
            ' Nodes with children at any other depth, and childless nodes shallower than Level,
            ' are passed over.
            If T.Nodes.Count > 0 And T.Level <> Level Then
            ElseIf T.Level = Level And T.Nodes.Count > 0 Then

                While T.Level > 0
                    RN = T.Text & RN
                    T = T.Parent
                End While
                RootNodeName.Add(RN)
            ElseIf T.Level > Level - 1 Then
                Return 0
            End If
        Next

        Return -1
    End Function
    ''' <summary>
    ''' On success no value is assigned, so the Integer function returns its default of 0.
    ''' </summary>
    Private Function addDrive(ByVal FilePath As String, ByVal driveIdx As Integer) As Integer
        'return 1: no such file
        '-1: wrong config format 1
        '-2: wrong config format 2

        Dim mHeader(), mInfo(), DriveInfo(), data(), DriveInfoLines() As String
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim l As Integer = 0
        Dim DriveInfoRaw As String

        If My.Computer.FileSystem.FileExists(FilePath) = True Then
            DriveInfoRaw = My.Computer.FileSystem.ReadAllText(FilePath)
        Else
            addDrive = 1
            Exit Function
        End If

        ' The file needs at least three lines, or the indexing below throws.
        DriveInfoLines = DriveInfoRaw.Split(vbCrLf)
        mHeader = DriveInfoLines(0).Split(" ")
        mInfo = DriveInfoLines(1).Split(" ")

        If mHeader(0) <> "Brand" Then
            addDrive = -1
            Exit Function
        End If
        ' The first character of the second line is dropped before comparing, so the check expects
        ' exactly one leading character, such as a separator left by the split above, before
        ' "Model".
        If mInfo(0).Remove(0, 1) <> "Model" Then
            addDrive = -2
            Exit Function
        End If

        ' Takes the third line's text after the first "=", splits it on "<" and cuts each piece at
        ' ">". Example: "x=<a><b>" gives {"", "a", "b"}.
        DriveInfo = DriveInfoLines(2).Split("=")(1).Split("<")

        For i = 0 To DriveInfo.Length - 1
            DriveInfo(i) = DriveInfo(i).Split(">")(0)
        Next
        l = DriveInfoLines.Length

    End Function

    Private Sub TabChanged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Velocity_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Velocity_TextBox.KeyPress


        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        ' Digits and "." are accepted until the text holds a ".". From then on only digits
        ' are accepted, so a second decimal point cannot be typed.
        If Velocity_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        ' Ascci holds the key code as text, and comparing it with 8 converts it back, so Backspace
        ' is the only key allowed besides the listed characters. Since "-" is never listed, only
        ' non-negative numbers can be typed.
        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both boxes, so the "." test reads the sender's text rather than a named
    ''' box.
    ''' </summary>
    Private Sub TravelTime_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TravelTime_TextBox.KeyPress, Mass_TextBox.KeyPress


        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        If CType(sender, TextBox).Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub

    Private Sub Distance_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Distance_TextBox.KeyPress


        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        ' Same filter as the velocity box: once the distance text holds a ".", only digits and
        ' Backspace pass.
        If Distance_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If
        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub

    Private Sub Acceleration_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Acceleration_TextBox.KeyPress


        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        ' A second decimal point is refused here in the same way, by removing "." from the
        ' accepted set.
        If Acceleration_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub
    Private Sub Deceleration_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim tCharacter As String = "0123456789."

        Dim Ascci As String

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub


    Private Sub DwellTime_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DwellTime_TextBox.KeyPress


        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        ' Dwell time follows the same one-decimal-point rule.
        If DwellTime_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub
    Private Sub Mass_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress


        Dim tCharacter As String = "0123456789."
        Dim Ascci As String
        TextBox5.Text = "0"

        If Mass_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub

    Private Sub Friction_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Friction_TextBox.KeyPress

        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        ' Friction input follows the same one-decimal-point rule.
        If Friction_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If

    End Sub

    Private Sub Ambient_TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Ambient_TextBox.KeyPress

        Dim tCharacter As String = "0123456789."
        Dim Ascci As String

        ' Ambient input follows the same one-decimal-point rule.
        If Ambient_TextBox.Text.Contains(".") Then
            tCharacter = "0123456789"
        End If

        Ascci = Asc(e.KeyChar)

        If tCharacter.IndexOf(e.KeyChar) = -1 And Ascci <> 8 Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Encodes which of Distance, TravelTime and Velocity are non-zero as bits worth 4, 2 and 1.
    ''' Example: distance 0.5, time 0, velocity 2 gives 4+0+1 = 5. The test is exact, so "0.000"
    ''' counts as zero, and unit conversion never turns a zero into a non-zero value.
    ''' </summary>
    Private Sub Check_TextBox(ByRef condition As Integer)


        Dim Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime As Double
        Dim Mass, Friction, Opposing As Double
        Dim Ambient As Double
        Dim MountingAngle As Double

        Get_TextBox_Data(Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime, Mass, Friction, Ambient, MountingAngle, Opposing)

        If Distance = 0 And TravelTime = 0 And Velocity = 0 Then
            condition = 0
        ElseIf Distance = 0 And TravelTime = 0 And Velocity <> 0 Then
            condition = 1
        ElseIf Distance = 0 And TravelTime <> 0 And Velocity = 0 Then
            condition = 2
        ElseIf Distance = 0 And TravelTime <> 0 And Velocity <> 0 Then
            condition = 3
        ElseIf Distance <> 0 And TravelTime = 0 And Velocity = 0 Then
            condition = 4
        ElseIf Distance <> 0 And TravelTime = 0 And Velocity <> 0 Then
            condition = 5
        ElseIf Distance <> 0 And TravelTime <> 0 And Velocity = 0 Then
            condition = 6
        ElseIf Distance <> 0 And TravelTime <> 0 And Velocity <> 0 Then
            condition = 7
        End If

    End Sub
    ''' <summary>
    ''' Same coding as the overload above, but the values come from param instead of the text boxes.
    ''' </summary>
    Private Sub Check_TextBox(ByRef condition As Integer, ByVal param As ArrayList)


        Dim Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime As Double
        Dim Mass, Friction, Opposing As Double
        Dim Ambient As Double
        Dim MountingAngle As Double
        Dim Ratio As Double, MotorType As Double
        Dim MotorTypeIdx As Integer
        Dim Direction, Custom, Trapezoid, Triangle, PTP As Boolean


        Get_TextBox_Data(Velocity, TravelTime, Distance, Acceleration, Deceleration, DwellTime, Mass, Friction, Ambient, MotorTypeIdx, Trapezoid, Triangle, MountingAngle, Ratio, MotorType, Direction, Custom, PTP, Opposing, param)

        If Distance = 0 And TravelTime = 0 And Velocity = 0 Then
            condition = 0
        ElseIf Distance = 0 And TravelTime = 0 And Velocity <> 0 Then
            condition = 1
        ElseIf Distance = 0 And TravelTime <> 0 And Velocity = 0 Then
            condition = 2
        ElseIf Distance = 0 And TravelTime <> 0 And Velocity <> 0 Then
            condition = 3
        ElseIf Distance <> 0 And TravelTime = 0 And Velocity = 0 Then
            condition = 4
        ElseIf Distance <> 0 And TravelTime = 0 And Velocity <> 0 Then
            condition = 5
        ElseIf Distance <> 0 And TravelTime <> 0 And Velocity = 0 Then
            condition = 6
        ElseIf Distance <> 0 And TravelTime <> 0 And Velocity <> 0 Then
            condition = 7
        End If


    End Sub


    Private Sub Get_TextBox_Data(ByRef Velocity As Double, ByRef TravelTime As Double, ByRef Distance As Double, ByRef Acceleration As Double, ByRef Deceleration As Double, ByRef DwellTime As Double, ByRef Mass As Double, ByRef Friction As Double, ByRef Ambient As Double, ByRef MountingAngle As Double, ByRef Opposing As Double)

        ' Prefixing "0" turns an empty box into 0 and ".5" into "0.5" before the implicit
        ' String-to-Double conversion. Text that still is not a number throws
        ' InvalidCastException.
        Velocity = "0" & Velocity_TextBox.Text

        If Label3.Text = "RPM" Then
            ' RPM becomes rad/s (60 RPM gives 2π·60/60 ≈ 6.283) and mm/s becomes m/s (500 gives
            ' 0.5). Any other unit label leaves the value as typed.
            Velocity = PI * 2 * Velocity / 60
        ElseIf Label3.Text = "mm/s" Then
            Velocity = Velocity / 1000
        End If

        If Motor_Type_ComboBox.Text = "DDR" Then
            ' For the DDR motor type, distance is taken as degrees and made radians (180 gives π).
            ' Otherwise "mm" is scaled to metres and any other label is used as typed.
            Distance = ("0" & Distance_TextBox.Text) / 180 * PI
        ElseIf Label5.Text = "mm" Then
            Distance = ("0" & Distance_TextBox.Text) * 0.001
        Else
            Distance = "0" & Distance_TextBox.Text
        End If

        TravelTime = "0" & TravelTime_TextBox.Text
        Acceleration = "0" & Acceleration_TextBox.Text
        DwellTime = "0" & DwellTime_TextBox.Text
        Mass = "0" & Mass_TextBox.Text
        Friction = "0" & Friction_TextBox.Text
        Ambient = "0" & Ambient_TextBox.Text
        MountingAngle = "0" & MountingAngle_TextBox.Text

        Try
            ' A negative value such as "-5" becomes "0-5", which does not convert. The inner Try
            ' then parses the text as typed, so negatives are accepted. If both fail, Opposing
            ' keeps the value the caller passed in.
            Opposing = "0" & Opposing_TextBox.Text
        Catch ex As Exception
            Try
                Opposing = Opposing_TextBox.Text

            Catch ex2 As Exception

            End Try

        End Try


    End Sub
    Private Sub Get_TextBox_Data(ByRef Velocity As Double, ByRef TravelTime As Double, ByRef Distance As Double, ByRef Acceleration As Double, ByRef Deceleration As Double, ByRef DwellTime As Double, ByRef Mass As Double, ByRef Friction As Double, ByRef Ambient As Double, ByRef MotorTypeIdx As Integer, ByRef Trapezoid As Boolean, ByRef Triangle As Boolean, ByRef MountingAngle As Double, ByRef Ratio As Double, ByRef MotorType As Double, ByRef Direction As Boolean, ByRef Custom As Boolean, ByRef Ptp As Boolean, ByRef Opposing As Double, ByVal param As ArrayList)

        ' Reads fixed positions of param, converting each Object implicitly. Deceleration takes
        ' the same entry (4) as Acceleration. Entries 9, 12 and 13 are not read here.
        DwellTime = param(0)
        Velocity = param(1)
        TravelTime = param(2)
        Distance = param(3)
        Acceleration = param(4)
        Deceleration = param(4)
        Mass = param(5)
        Friction = param(6)
        Ambient = param(7)
        MotorTypeIdx = param(8)
        Trapezoid = param(10)
        Triangle = param(11)
        MountingAngle = param(14)
        Ratio = param(15)
        Direction = param(16)
        Custom = param(17)
        Ptp = param(18)
        ' An empty opposing force counts as 0.
        Opposing = Val(param(19))


    End Sub
    ''' <summary>
    ''' Fills ComboBox2 from the list file Combolist_&lt;type&gt;.txt in CurrentDirectory\Combolist.
    ''' An unrecognised type leaves filePath empty, FileExists fails and the not-found message is
    ''' shown. Items are cleared first, so repeated calls do not pile up entries, and no item is
    ''' left selected either way.
    ''' </summary>
    Private Sub ComboBox2_initialization(ByVal MotorType As String)
        Dim filePath As String
        Dim DriveInfoRaw As String
        ComboBox2.Items.Clear()
        Dim drives() As String
        Dim i, l As Integer
        Dim chr() As Char
        Dim k As Integer = 0
        filePath = ""

        If MotorType = "ALL" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_ALL.txt"
        ElseIf MotorType = "AUM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_AUM.txt"
        ElseIf MotorType = "AHM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_AHM.txt"
        ElseIf MotorType = "AWM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_AWM.txt"
        ElseIf MotorType = "IRONLESS" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_IRONLESS.txt"
        ElseIf MotorType = "IRON" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_IRON.txt"
        ElseIf MotorType = "ACM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_ACM.txt"
        ElseIf MotorType = "AJM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_AJM.txt"
        ElseIf MotorType = "AKM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_AKM.txt"
        ElseIf MotorType = "AQM" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_AQM.txt"
        ElseIf MotorType = "VOICE" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_VOICE.txt"
        ElseIf MotorType = "DDR" Then
            filePath = CurrentDirectory & "\Combolist\Combolist_DDR.txt"
        End If

        If My.Computer.FileSystem.FileExists(filePath) = True Then
            DriveInfoRaw = My.Computer.FileSystem.ReadAllText(filePath)
            drives = DriveInfoRaw.Split(vbCrLf)


            For i = 0 To drives.Length - 1
                ' Lines of three characters or fewer, including blank ones, are skipped. Each kept
                ' line loses its first character before it is listed.
                If drives(i).Length > 3 Then
                    k = k + 1
                    drives(i) = drives(i).Remove(0, 1)
                    ComboBox2.Items.Add(drives(i))
                End If
            Next
        Else
            ' The message language follows LanguageToolStripBtn's caption: while it reads "English
            ' Version" the non-English message is shown, otherwise the English one.
            If LanguageToolStripBtn.Text = "English Version" Then
                MsgBox("找不到下拉列表数据")
            Else
                MsgBox("Unable to find Combo Box list")
            End If
        End If

        ComboBox2.SelectedIndex = -1

    End Sub

    Private Sub SetAllTextBoxToZero()
        ' notcommand stays False while every box, Clear_Text_Box and the lists are reset, and
        ' becomes True only after the last step. Any handler fired by these writes therefore sees
        ' False.
        notcommand = False
        Distance_TextBox.Text = "0"
        Velocity_TextBox.Text = "0"
        TravelTime_TextBox.Text = "0"

        Acceleration_TextBox.Text = "0"
        DwellTime_TextBox.Text = "0"


        Mass_TextBox.Text = "0"
        Friction_TextBox.Text = "0"
        Opposing_TextBox.Text = "0"
        ' Both ambient boxes go back to 22 rather than 0, and the Ic, Ip and VBus boxes are
        ' emptied instead of set to "0".
        Ambient_TextBox.Text = "22"
        MountingAngle_TextBox.Text = "0"
        Stroke_TextBox.Text = "0"

        CalDistance_TextBox.Text = "0"
        CalVelocity_TextBox.Text = "0"
        CalTravelTime_TextBox.Text = "0"

        CalAcceleration_TextBox.Text = "0"
        CalDwellTime_TextBox.Text = "0"
        CalMaxVeloTime_TextBox.Text = "0"
        CalAccTime_TextBox.Text = "0"
        CalDecTime_TextBox.Text = "0"
        CalTotalTime_TextBox.Text = "0"
        CalMass_TextBox.Text = "0"
        CalFriction_TextBox.Text = "0"
        CalAmbient_TextBox.Text = "22"
        CalPeakForce_TextBox.Text = "0"
        CalRMSForce_TextBox.Text = "0"
        CalMountingAngle_TextBox.Text = "0"
        CalStroke_TextBox.Text = "0"
        Ic_TextBox.Text = ""
        Ip_TextBox.Text = ""
        VBus_TextBox.Text = ""
        Clear_Text_Box()
        ComboBox1.SelectedIndex = -1
        ListBox_Recommend.Items.Clear()
        notcommand = True
    End Sub
    Private Sub ClearData_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearData_Button.Click
        SetAllTextBoxToZero()
        clrTBColor()
        ' Clear PictureBox
        Dim Clear_Graphics, Clear_Graphics1 As Graphics
        ' PictureBox1.Image and PictureBox2.Image must already hold images, because
        ' Graphics.FromImage throws on Nothing.
        Clear_Graphics = Graphics.FromImage(PictureBox1.Image)
        Clear_Graphics1 = Graphics.FromImage(PictureBox2.Image)
        Clear_Graphics.Clear(PictureBox1.BackColor)
        Clear_Graphics1.Clear(PictureBox1.BackColor)
        ' Both images are wiped before DrawPic and Draw_ForceDefault redraw their zero-state
        ' content. The Graphics objects are disposed only afterwards, and Refresh then repaints
        ' the form.
        DrawPic(0, 0, 0, 0, 0)
        Draw_ForceDefault()
        Clear_Graphics.Dispose()
        Clear_Graphics1.Dispose()
        Me.Refresh()
    End Sub

End Class
