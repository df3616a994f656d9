''' <summary>
''' The sizer's files and reports, from its toolbar: Save As and Open (.akb), PDF, screenshot and
''' the language switch. File dialogs are answered by clicking their Save button in a temp folder.
''' </summary>
Public Class SizerFilesTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so every test gets its own sizer
    ''' window and random temp folder. Dispose closes the window and deletes the folder.
    ''' </summary>
    Private ReadOnly sizer As New MotorSizer_Dialog()
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        sizer.Show()
        ' DoEvents lets the window's pending show events run before a test touches its controls.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        sizer.Close()
        Directory.Delete(folder, True)
    End Sub

    Private Sub OpenFile(ByVal f As MotorSizer_Dialog, ByVal file As String)
        ' The private openfile method is called by reflection with a path, which bypasses the Open
        ' dialog.
        GetType(MotorSizer_Dialog).GetMethod("openfile", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {file})
    End Sub

    ''' <summary>Clicks a toolbar button; a file dialog it opens saves into the temp folder.</summary>
    Private Function Click(ByVal button As ToolStripItem, ByVal dialog As FileDialog) As List(Of String)
        ' Because the "Save" answer clicks the dialog's Save button with its default file name,
        ' the file lands in the temp folder.
        dialog.InitialDirectory = folder
        Return DismissDialogs(AddressOf button.PerformClick, "Save")
    End Function

    ''' <summary>Enters and saves a profile: mass, distance, travel time, dwell, friction.</summary>
    Private Sub SaveProfile(ParamArray values() As String)
        ' The order of the values follows this array, so at least five values must be passed.
        Dim boxes = {sizer.Mass_TextBox, sizer.Distance_TextBox, sizer.TravelTime_TextBox, sizer.DwellTime_TextBox, sizer.Friction_TextBox}
        For i = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
        sizer.save_Button.PerformClick()
    End Sub

    Private Function SaveProject() As String
        Click(sizer.ToolStripButton6, sizer.SaveFileDialog1)
        ' Single fails if Save As wrote no .akb file or more than one.
        Return Directory.GetFiles(folder, "*.akb").Single()
    End Function

    Private Function Profiles(ByVal f As MotorSizer_Dialog) As String()
        Return f.saveInfoArr.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub SaveAsThenOpenGivesTheSameProfilesAndDetails()
        SaveProfile("5", "0.5", "1", "0.5", "10")
        ' new_Button starts a second profile, so the project holds two saved profiles.
        sizer.new_Button.PerformClick()
        SaveProfile("7", "0.8", "2", "1", "3")
        sizer.DescApplication_TextBox.Text = "Pick and place"
        sizer.CompanyName_TextBox.Text = "ACME"
        sizer.Quantity_NumericUpDown.Value = 4
        sizer.CompanyCountry_ComboBox.SelectedIndex = 12
        Dim file = SaveProject()

        Dim opened As New MotorSizer_Dialog()
        opened.Show()
        OpenFile(opened, file)
        Assert.Equal(Profiles(sizer), Profiles(opened))
        ' Mass shows 7, the value from the second profile, so the last profile is the one
        ' displayed after opening.
        Assert.Equal({"Pick and place", "ACME", "7"}, {opened.DescApplication_TextBox.Text, opened.CompanyName_TextBox.Text, opened.Mass_TextBox.Text})
        Assert.Equal(4D, opened.Quantity_NumericUpDown.Value)
        Assert.Equal(12, opened.CompanyCountry_ComboBox.SelectedIndex)
        opened.Close()
    End Sub

    <Fact>
    Public Sub ProjectFileKeepsTheFieldOrderWithTheDateInEnglishOrder()
        SaveProfile("5", "0.5", "1", "0.5", "10")
        sizer.MachineName_TextBox.Text = "Gantry"
        sizer.CreatedDate_DateTimePicker.Value = New Date(2025, 3, 9)
        Dim fields = File.ReadAllText(SaveProject()).Split("|"c)

        ' Fields 1 to 6 hold the version, machine name, axis name, the date written month first
        ' with zero padding, "False" and "-1".
        Assert.Equal({"Version=2.2", "Gantry", "Axis 1", "03-09-2025", "False", "-1"}, fields.Skip(1).Take(6).ToArray())
        Assert.Equal(23, fields(7).Split(";"c).Length - 1)
        ' Profiles lie between the 8 leading fields and the 5 trailing ones, hence Take(Length -
        ' 13). For example, one profile gives 14 fields, and this takes field 8 alone.
        Assert.Equal(Profiles(sizer), fields.Skip(8).Take(fields.Length - 13).ToArray())
        Assert.Equal({"True;", "0"}, fields.Skip(fields.Length - 5).Take(2).ToArray())
        Assert.Equal(22, fields(fields.Length - 3).Split(";"c).Length)
        Assert.Equal("0", fields(fields.Length - 2))
    End Sub

    <Fact>
    Public Sub AnOlderFileOpensWithItsVersionAndDate()
        SaveProfile("5", "0.5", "1", "0.5", "10")
        Dim file = SaveProject()
        Dim fields = IO.File.ReadAllText(file).Split("|"c)
        fields(1) = "Version=2.1"
        ' A day above 12 parses only month first, so the read date shows which order the reader
        ' uses.
        fields(4) = "11-30-2024"
        IO.File.WriteAllText(file, String.Join("|", fields))

        OpenFile(sizer, file)
        ' Version takes the opened file's value rather than the window's own.
        Assert.Equal("2.1", sizer.Version)
        Assert.Equal(New Date(2024, 11, 30), sizer.CreatedDate_DateTimePicker.Value.Date)
        Assert.Equal(fields(8), Profiles(sizer).Single())
    End Sub

    <Fact>
    Public Sub SaveAsIsRefusedWhileAProfileIsUnsaved()
        ' No profile has been saved yet, so Save As shows the prompt and writes nothing.
        Dim messages = Click(sizer.ToolStripButton6, sizer.SaveFileDialog1)
        Assert.Contains(messages, Function(m) m.Contains("Please Save All Profiles first"))
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub PdfReportHoldsTheOverallMotor()
        SaveProfile("5", "0.5", "1", "0.5", "10")
        ' Without the customer details, the PDF button shows a prompt instead of saving.
        Assert.Contains(Click(sizer.ToolStripButton8, sizer.SaveFileDialog2), Function(m) m.Contains("Please Entry Custom Informatins"))
        sizer.CompanyName_TextBox.Text = "ACME"
        sizer.CustName_TextBox.Text = "Li"
        sizer.CustTitle_TextBox.Text = "Engineer"
        DismissDialogs(Sub()
                           ' Labels have no PerformClick, so the protected OnClick is invoked
                           ' directly. Any message box the clicks raise is dismissed.
                           GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(sizer.Label143, {EventArgs.Empty})
                           sizer.cbIron_all.Checked = True
                           sizer.ListBox_RecommendAll.SelectedIndex = 0
                       End Sub)
        Click(sizer.ToolStripButton8, sizer.SaveFileDialog2)

        Dim text = PdfText(Directory.GetFiles(folder, "*.pdf").Single())
        Assert.Contains(sizer.ComboBox2.Text, text)
        Assert.Contains("Peak Force : " & sizer.PeakForceAll.Text & " N", text)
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
            ' Streams with a Subtype, such as font programs or images, are skipped. Streams
            ' without one, such as ToUnicode maps, are scanned.
            If stream Is Nothing OrElse stream.Contains(PdfName.Subtype) Then Continue For
            ' This matches only single-code bfrange entries of four hex digits, where start equals
            ' end. For example, "<0041><0041><0050>" maps glyph 0x41 to U+0050. Maps from all
            ' fonts share one dictionary, and later entries overwrite earlier ones.
            For Each m As Match In Regex.Matches(System.Text.Encoding.ASCII.GetString(PdfReader.GetStreamBytes(stream)), "<(\w{4})><\1><(\w{4})>")
                glyphs(Convert.ToInt32(m.Groups(1).Value, 16)) = ChrW(Convert.ToInt32(m.Groups(2).Value, 16))
            Next
        Next
        Dim found As New System.Text.StringBuilder
        For page = 1 To reader.NumberOfPages
            Dim parser As New PdfContentParser(New PrTokeniser(reader.GetPageContent(page)))
            Dim operands As New List(Of PdfObject)
            ' Each Parse fills operands with one operator and its operands, and it returns an
            ' empty list at the end of the content.
            While parser.Parse(operands).Count > 0
                For Each bytes In operands.OfType(Of PdfString)().Select(Function(o) o.GetOriginalBytes())
                    ' Each glyph id is two bytes, high byte first; for example, 0x00 0x41 gives
                    ' 65. A trailing odd byte and ids without a mapping are dropped.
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
        Click(sizer.ToolStripButton10, sizer.SaveFileDialog3)
        ' The Using block releases the PNG before Dispose deletes the folder.
        Using shot As New System.Drawing.Bitmap(Directory.GetFiles(folder, "*.png").Single())
            Dim colours As New HashSet(Of Integer)
            For x = 0 To shot.Width - 1 Step 7
                For y = 0 To shot.Height - 1 Step 7
                    colours.Add(shot.GetPixel(x, y).ToArgb())
                Next
            Next
            ' Every seventh pixel on both axes is sampled. More than 10 distinct colours shows
            ' that the image has real contents rather than a blank fill.
            Assert.True(colours.Count > 10, colours.Count & " colours")
        End Using
    End Sub

    <Fact>
    Public Sub LanguageSwitchChangesCaptionsAndKeepsInputs()
        sizer.MachineName_TextBox.Text = "Gantry"
        sizer.Mass_TextBox.Text = "7"
        Dim countries = sizer.CompanyCountry_ComboBox.Items.Count

        ' The first click switches the captions. Typed values and the number of country items must
        ' survive the switch.
        sizer.LanguageToolStripBtn.PerformClick()
        Assert.Equal("保存曲线", sizer.save_Button.Text)
        ' The title's version matches the "Version=2.2" written into the project file.
        Assert.EndsWith("V2.2", sizer.Text)
        Assert.Equal({"Gantry", "7"}, {sizer.MachineName_TextBox.Text, sizer.Mass_TextBox.Text})
        Assert.Equal(countries, sizer.CompanyCountry_ComboBox.Items.Count)
        sizer.LanguageToolStripBtn.PerformClick()
        Assert.Equal("Save Profile", sizer.save_Button.Text)
        ' The second click restores the English captions, including the prompt label.
        Assert.StartsWith("Please Enter", sizer.prompt.Text)
    End Sub
End Class
