Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports GarbeNor
Imports iTextSharp.text.pdf

''' <summary>
''' The sizer's files and reports, from its toolbar: Save As and Open (.akb), PDF, screenshot and
''' the language switch. File dialogs are answered by clicking their Save button in a temp folder.
''' </summary>
Public Class SizerFilesTests
    Implements IDisposable

    Private ReadOnly sizer As New MotorSizer_Dialog()
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        sizer.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        sizer.Close()
        Directory.Delete(folder, True)
    End Sub

    Private Function Ctl(Of T As Control)(ByVal name As String) As T
        Return CType(sizer.Controls.Find(name, True)(0), T)
    End Function

    Private Function Member(ByVal name As String) As Object
        Return sizer.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(sizer)
    End Function

    Private Function Invoke(ByVal name As String, ParamArray args() As Object) As Object
        Return sizer.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(sizer, args)
    End Function

    ''' <summary>Clicks a toolbar button; a file dialog it opens saves into the temp folder.</summary>
    Private Function Click(ByVal button As String, ByVal dialog As String) As List(Of String)
        CType(Member(dialog), FileDialog).InitialDirectory = folder
        Return DismissDialogs(Sub() Ctl(Of ToolStrip)("ToolStrip1").Items(button).PerformClick(), "Save")
    End Function

    ''' <summary>Enters and saves a profile: velocity, distance, dwell, mass, friction.</summary>
    Private Sub SaveProfile(ParamArray values() As String)
        Dim boxes = {"Velocity_TextBox", "Distance_TextBox", "DwellTime_TextBox", "Mass_TextBox", "Friction_TextBox"}
        For i = 0 To boxes.Length - 1
            Ctl(Of TextBox)(boxes(i)).Text = values(i)
        Next
        Ctl(Of Button)("save_Button").PerformClick()
    End Sub

    Private Function SaveProject() As String
        Click("ToolStripButton6", "SaveFileDialog1")
        Return Directory.GetFiles(folder, "*.akb").Single()
    End Function

    Private Function Profiles() As String()
        Return sizer.saveInfoArr.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub SaveAsThenOpenGivesTheSameProfilesAndDetails()
        SaveProfile("1", "0.5", "0.5", "5", "10")
        Ctl(Of Button)("new_Button").PerformClick()
        SaveProfile("2", "0.8", "1", "7", "3")
        Ctl(Of TextBox)("DescApplication_TextBox").Text = "Pick and place"
        Ctl(Of TextBox)("CompanyName_TextBox").Text = "ACME"
        Ctl(Of NumericUpDown)("Quantity_NumericUpDown").Value = 4
        Ctl(Of ComboBox)("CompanyCountry_ComboBox").SelectedIndex = 12
        Dim file = SaveProject()

        Dim opened As New MotorSizer_Dialog()
        opened.Show()
        opened.GetType().GetMethod("openfile", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(opened, {file})
        Assert.Equal(Profiles(), CType(opened.saveInfoArr, ArrayList).Cast(Of String)().ToArray())
        Assert.Equal("Pick and place", opened.Controls.Find("DescApplication_TextBox", True)(0).Text)
        Assert.Equal("ACME", opened.Controls.Find("CompanyName_TextBox", True)(0).Text)
        Assert.Equal(4D, CType(opened.Controls.Find("Quantity_NumericUpDown", True)(0), NumericUpDown).Value)
        Assert.Equal(12, CType(opened.Controls.Find("CompanyCountry_ComboBox", True)(0), ComboBox).SelectedIndex)
        Assert.Equal("2", opened.Controls.Find("Velocity_TextBox", True)(0).Text)
        opened.Close()
    End Sub

    <Fact>
    Public Sub ProjectFileKeepsTheFieldOrderWithTheDateInEnglishOrder()
        SaveProfile("1", "0.5", "0.5", "5", "10")
        Ctl(Of TextBox)("MachineName_TextBox").Text = "Gantry"
        Ctl(Of DateTimePicker)("CreatedDate_DateTimePicker").Value = New Date(2025, 3, 9)
        Dim fields = File.ReadAllText(SaveProject()).Split("|"c)

        Assert.Equal({"Version=2.2", "Gantry", "Axis 1", "03-09-2025", "False", "-1"}, fields.Skip(1).Take(6).ToArray())
        Assert.Equal(23, fields(7).Split(";"c).Length - 1)
        Assert.Equal(Profiles(), fields.Skip(8).Take(fields.Length - 13).ToArray())
        Assert.Equal({"True;", "0"}, fields.Skip(fields.Length - 5).Take(2).ToArray())
        Assert.Equal(22, fields(fields.Length - 3).Split(";"c).Length)
        Assert.Equal("0", fields(fields.Length - 2))
    End Sub

    <Fact>
    Public Sub AnOlderFileOpensWithItsVersionAndDate()
        SaveProfile("1", "0.5", "0.5", "5", "10")
        Dim file = SaveProject()
        Dim fields = IO.File.ReadAllText(file).Split("|"c)
        fields(1) = "Version=2.1"
        fields(4) = "11-30-2024"
        IO.File.WriteAllText(file, String.Join("|", fields))

        Invoke("openfile", file)
        Assert.Equal("2.1", sizer.Version)
        Assert.Equal(New Date(2024, 11, 30), Ctl(Of DateTimePicker)("CreatedDate_DateTimePicker").Value.Date)
        Assert.Equal(fields(8), Profiles().Single())
    End Sub

    <Fact>
    Public Sub SaveAsIsRefusedWhileAProfileIsUnsaved()
        Dim messages = Click("ToolStripButton6", "SaveFileDialog1")
        Assert.Contains(messages, Function(m) m.Contains("Please Save All Profiles first"))
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub PdfReportHoldsTheSelectedMotor()
        SaveProfile("1", "0.5", "0.5", "5", "10")
        Assert.Contains(Click("ToolStripButton8", "SaveFileDialog2"), Function(m) m.Contains("Please Entry Custom Informatins"))
        Ctl(Of TextBox)("CompanyName_TextBox").Text = "ACME"
        Ctl(Of TextBox)("CustName_TextBox").Text = "Li"
        Ctl(Of TextBox)("CustTitle_TextBox").Text = "Engineer"
        Ctl(Of ComboBox)("ComboBox2").SelectedItem = "AJM1SN040"
        Click("ToolStripButton8", "SaveFileDialog2")

        Dim text = PdfText(Directory.GetFiles(folder, "*.pdf").Single())
        Assert.Contains("AJM1SN040", text)
        Assert.Contains("ACME", text)
    End Sub

    ''' <summary>
    ''' The text of a PDF whose fonts are Identity-H: the glyph ids of each string read back
    ''' through the fonts' ToUnicode maps.
    ''' </summary>
    Private Function PdfText(ByVal file As String) As String
        Dim reader As New PdfReader(file)
        Dim glyphs As New Dictionary(Of Integer, Char)
        For i = 1 To reader.XrefSize - 1
            Dim stream = TryCast(reader.GetPdfObject(i), PrStream)
            If stream Is Nothing OrElse stream.Contains(PdfName.Subtype) Then Continue For
            For Each m As Match In Regex.Matches(System.Text.Encoding.ASCII.GetString(PdfReader.GetStreamBytes(stream)), "<(\w{4})><\1><(\w{4})>")
                glyphs(Convert.ToInt32(m.Groups(1).Value, 16)) = ChrW(Convert.ToInt32(m.Groups(2).Value, 16))
            Next
        Next
        Dim found As New System.Text.StringBuilder
        For page = 1 To reader.NumberOfPages
            Dim parser As New PdfContentParser(New PrTokeniser(reader.GetPageContent(page)))
            Dim operands As New List(Of PdfObject)
            While parser.Parse(operands).Count > 0
                For Each bytes In operands.OfType(Of PdfString)().Select(Function(o) o.GetOriginalBytes())
                    For c = 0 To bytes.Length - 2 Step 2
                        If glyphs.ContainsKey(bytes(c) * 256 + bytes(c + 1)) Then found.Append(glyphs(bytes(c) * 256 + bytes(c + 1)))
                    Next
                Next
            End While
        Next
        Return found.ToString()
    End Function

    <Fact>
    Public Sub ScreenshotSavesTheWindowsContents()
        Click("ToolStripButton10", "SaveFileDialog3")
        Using shot As New System.Drawing.Bitmap(Directory.GetFiles(folder, "*.png").Single())
            Dim colours As New HashSet(Of Integer)
            For x = 0 To shot.Width - 1 Step 7
                For y = 0 To shot.Height - 1 Step 7
                    colours.Add(shot.GetPixel(x, y).ToArgb())
                Next
            Next
            Assert.True(colours.Count > 10, colours.Count & " colours")
        End Using
    End Sub

    <Fact>
    Public Sub LanguageSwitchChangesCaptionsAndKeepsInputs()
        Ctl(Of TextBox)("MachineName_TextBox").Text = "Gantry"
        Ctl(Of TextBox)("Mass_TextBox").Text = "7"
        Dim countries = Ctl(Of ComboBox)("CompanyCountry_ComboBox").Items.Count
        Dim language = Ctl(Of ToolStrip)("ToolStrip1").Items("LanguageToolStripBtn")

        language.PerformClick()
        Assert.Equal("保存曲线", Ctl(Of Button)("save_Button").Text)
        Assert.EndsWith("V2.2", sizer.Text)
        Assert.Equal({"Gantry", "7"}, {Ctl(Of TextBox)("MachineName_TextBox").Text, Ctl(Of TextBox)("Mass_TextBox").Text})
        Assert.Equal(countries, Ctl(Of ComboBox)("CompanyCountry_ComboBox").Items.Count)
        language.PerformClick()
        Assert.Equal("Save Profile", Ctl(Of Button)("save_Button").Text)
        Assert.StartsWith("Please Enter", Ctl(Of Label)("prompt").Text)
    End Sub
End Class
