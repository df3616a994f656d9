' Builds the motor-sizing PDF report with iTextSharp from the dialog's current results. The
' toolbar handler checks the customer fields, asks for a path and calls genAdvReport, which
' collects spec text through genSimpleReport, draws the overall and per-profile graphs onto
' bitmaps, then adds sections to the document in a fixed order through the template_ helpers.
' Every helper that sets text uses the shared ChineseFont field, so genAdvReport must create it
' before any helper runs. Most sections are three-column tables with thin white side cells around
' a wide middle cell, and each bitmap reaches iTextSharp as BMP bytes from ImageBytes.
Imports ZedGraph
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports Microsoft.Win32

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    '2014-02-17 record number of saved loads for PDF

    '=================================================
    '2014.04.02 create ChineseFont for PDF
    '=================================================
    Dim ChineseFont As iTextSharp.text.pdf.BaseFont

    ''' <summary>
    ''' The toolbar's PDF button. The customer fields must be filled before a file name is asked
    ''' for; the report is written only when the dialog returns OK.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' Or does not short-circuit, so all four fields are read; any one empty shows the message
        ' and returns before the save dialog opens.
        If CompanyName_TextBox.Text = "" Or CompanyCountry_ComboBox.Text = "" Or CustName_TextBox.Text = "" Or CustTitle_TextBox.Text = "" Then
            MessageBox.Show("Please Entry Custom Informatins !")
            Exit Sub
        End If

        ' Suggested name joins company, machine, axis and date with underscores, e.g. company
        ' "ABC", machine "M1", axis "X", date "D" gives "ABC_M1_X_D.pdf".
        SaveFileDialog2.FileName = CompanyName_TextBox.Text & "_" & MachineName & "_" & AxisName & "_" & DateParam & ".pdf"
        SaveFileDialog2.Filter = "PDF Document (*.pdf)|*.pdf|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so this preselects the PDF filter.
        SaveFileDialog2.FilterIndex = 1
        ' Cancelling the dialog writes nothing.
        If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            genAdvReport(SaveFileDialog2.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Writes the report: header and date, customer, the overall profile and each profile with
    ''' their graphs, the overall selected motor (ComboBox2) and the descriptions. ChineseFont is
    ''' made here the way FrmSCurve makes its own.
    ''' </summary>
    Private Sub genAdvReport(ByVal filePath As String)
        ' Identity-H with embedding lets the same font draw both the English text and the Chinese
        ' strings below; the file is read from the Fonts folder under CurrentDirectory, so a
        ' missing font throws here, before the output file is created.
        ChineseFont = BaseFont.CreateFont(CurrentDirectory + "\\Fonts\\Calibri.ttf", "Identity-H", True)

        Dim overallSpecs As String = ""
        Dim OtherDescriptions As String = ""
        Dim SingleSpecs() As String = Nothing
        Dim head() As ArrayList = Nothing
        ' The later steps index head and SingleSpecs, so they rely on this call filling them.
        genSimpleReport("", overallSpecs, OtherDescriptions, SingleSpecs, head)

        ' The graphs are drawn on bitmaps of the picture boxes' size, as the live ones.
        Dim allVelocityPlot As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim allForcePlot As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        ' calcAll draws the combined graphs for all profiles in head into the two bitmaps.
        calcAll(head, allVelocityPlot, allForcePlot)
        ' VB array bounds are inclusive, so this holds saveInfoLength + 1 images; with
        ' saveInfoLength = 2 the loop below draws profiles 0, 1 and 2.
        Dim SingleVelocityImage(saveInfoLength) As Bitmap
        Dim SingleForceImage(saveInfoLength) As Bitmap
        For i = 0 To saveInfoLength
            SingleVelocityImage(i) = New Bitmap(PictureBox1.Width, PictureBox1.Height)
            SingleForceImage(i) = New Bitmap(PictureBox1.Width, PictureBox1.Height)
            ' White as calcAll fills its own; a new bitmap is transparent, which BMP makes black.
            Graphics.FromImage(SingleVelocityImage(i)).Clear(Color.White)
            Graphics.FromImage(SingleForceImage(i)).Clear(Color.White)
            ' calcSingle takes the force bitmap before the velocity bitmap; keep that order when
            ' changing either side.
            calcSingle(head(i), SingleForceImage(i), SingleVelocityImage(i))
        Next

        ' A4 page with 5-point margins on every side, so the tables below span almost the full
        ' sheet.
        Dim document As New Document(PageSize.A4, 5.0F, 5.0F, 5.0F, 5.0F)
        ' FileMode.Create replaces any existing file at that path; the stream stays open until
        ' document.Close finishes the PDF.
        PdfWriter.GetInstance(document, New System.IO.FileStream(filePath, System.IO.FileMode.Create))
        ' Open must come before any Add, or iTextSharp rejects the content.
        document.Open()

        ' Sections appear in the PDF in exactly the order of these calls.
        template_header(document)
        template_dateheader(document, MachineName & " / " & AxisName & "   " & DateParam)
        template_mainheader(document, "  Motor Sizer Scheme")
        Dim CustomDet As New PdfPCell
        ' genCompanyDesc fills the cell, which then goes through the PdfPCell overload of
        ' template_OtherDescriptions.
        genCompanyDesc(CustomDet)
        template_OtherDescriptions(document, CustomDet)

        template_subheader(document, "Overall Profile")
        ' template_AllProfile takes the force plot before the velocity plot, the reverse of the
        ' order calcAll received them.
        template_AllProfile(document, overallSpecs, allForcePlot, allVelocityPlot)
        template_subheader(document, "Profiles")
        template_IndividualProfile(document, SingleSpecs, SingleVelocityImage, SingleForceImage)

        Dim Coil_Drive As String = ""
        Dim Mission As String = ""
        Dim IpIcVdc As String = ""
        ' Each line ends in a newline so the block prints as one item per row inside its cell.
        Coil_Drive += " Caculated Peak Force  : " + PeakForceAll_TextBox.Text + Environment.NewLine
        Coil_Drive += " Caculated RMS Force  : " + ContForceAll_TextBox.Text + Environment.NewLine
        Coil_Drive += "Recommended Motor : " + ComboBox2.Text + Environment.NewLine
        Coil_Drive += "Peak Force : " + PeakForceAll.Text + " N" + Environment.NewLine
        Coil_Drive += "RMS Force : " + ContinuousForceAll.Text + " N" + Environment.NewLine
        Coil_Drive += "Peak Power : " + PeakPowerAll.Text + " W" + Environment.NewLine
        Coil_Drive += "RMS Power : " + ContinuousPowerAll.Text + " W" + Environment.NewLine
        Coil_Drive += "Peak Current : " + PeakCurrentAll.Text + " A" + Environment.NewLine
        Coil_Drive += "RMS Current : " + ContinuousCurrentAll.Text + " A" + Environment.NewLine
        Coil_Drive += "Force Constant : " + ForceConstantAll.Text + " N/A" + Environment.NewLine
        Coil_Drive += "Back EMF Constant : " + BackEMFConstantAll.Text + " V/(m/s)" + Environment.NewLine
        Coil_Drive += "Resistance @ 25°C : " + PhaseResistanceAll.Text + " Ohms" + Environment.NewLine
        Coil_Drive += "Inductance : " + PhaseInductanceAll.Text + " mH" + Environment.NewLine
        ' This text becomes spec2 in template_SizedMotor, where it is searched for the warning
        ' markers.
        Mission += "Motor Constant : " + MotorConstantAll.Text + " N/SqRt(W)" + Environment.NewLine
        Mission += "Coil Weight : " + CoilWeightBAll.Text + " kg" + Environment.NewLine
        Mission += "Coil Length : " + CoilLengthBAll.Text + " mm" + Environment.NewLine
        Mission += "Stroke : " + CoilLengthAAll.Text + " mm" + Environment.NewLine
        IpIcVdc += "Peak Current : " + IpAll_TextBox.Text + " A" + Environment.NewLine
        IpIcVdc += "RMS Current : " + IcAll_TextBox.Text + " A" + Environment.NewLine
        IpIcVdc += "Coil temperature : " + CoilTempAll_TextBox.Text + " °C" + Environment.NewLine
        IpIcVdc += "DC Bus Voltage  : " + VBusAll_TextBox.Text + " V" + Environment.NewLine
        ' The last line has no trailing newline, so nothing follows it in the cell.
        IpIcVdc += "Safty Margin : " + TextBox15.Text
        template_subheader(document, "Selected Motor")
        ' ComboBox2.Text also picks the motor picture by its prefix.
        template_SizedMotor(document, Coil_Drive, Mission, IpIcVdc, ComboBox2.Text)

        Dim AppDesc As New PdfPCell
        Dim MechDesc As New PdfPCell
        Dim ElectDesc As New PdfPCell
        genAppDesc(AppDesc)
        template_OtherDescriptions(document, AppDesc)
        ' The mechanical and electrical sections are added only when their builder returns False.
        If Not genMechDesc(MechDesc) Then template_OtherDescriptions(document, MechDesc)
        If Not genElectDesc(ElectDesc) Then template_OtherDescriptions(document, ElectDesc)

        template_footer(document)
        ' Close flushes the pages and completes the file; without it the PDF is left unreadable.
        document.Close()
    End Sub

    ''' <summary>
    ''' Centers a 30-point title in a borderless middle cell between two blank white cells, with
    ''' tiny spacer chunks above and below.
    ''' </summary>
    Private Sub template_mainheader(ByRef document As Document, ByVal subheader As String) 'create main table

        Dim Table As New PdfPTable(3)
        Dim headerCell As New PdfPCell
        Table.DefaultCell.BorderWidth = 0
        headerCell.HasBorder(0)
        headerCell.BorderWidth = 0
        headerCell.BackgroundColor = BaseColor.WHITE
        headerCell.VerticalAlignment = Element.ALIGN_MIDDLE
        headerCell.HorizontalAlignment = Element.ALIGN_CENTER

        Dim nospacecell As New PdfPCell
        nospacecell.HasBorder(0)
        nospacecell.BorderWidth = 0
        nospacecell.BorderWidth = 0
        nospacecell.BackgroundColor = BaseColor.WHITE

        Dim chunk As New Chunk(subheader, New Font(ChineseFont, 30, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        headerCell.AddElement(chunk)
        Table.AddCell(nospacecell)
        Table.AddCell(headerCell)
        Table.AddCell(nospacecell)

        ' Widths are relative, so the middle column takes 400 of 424 parts of the row.
        Dim widths = New Integer() {12, 400, 12}
        Table.SetWidths(widths)

        Dim Emptychunk As New Chunk

        ' A 3-point space adds only a thin gap around the title table.
        Emptychunk = New Chunk(" ", New Font(ChineseFont, 3, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        document.Add(Emptychunk)
        document.Add(Table)
        document.Add(Emptychunk)

    End Sub

    ''' <summary>
    ''' Draws a gray band with white 15-point text across the middle column, followed by blank white
    ''' rows for spacing.
    ''' </summary>
    Private Sub template_subheader(ByRef document As Document, ByVal subheader As String) 'create main table
        'for header of main force and velo
        Dim Table As New PdfPTable(3)
        Dim headerCell As New PdfPCell
        Table.DefaultCell.BorderWidth = 0
        headerCell.HasBorder(0)
        headerCell.BorderWidth = 0
        headerCell.BackgroundColor = BaseColor.GRAY
        headerCell.VerticalAlignment = Element.ALIGN_MIDDLE
        headerCell.HorizontalAlignment = Element.ALIGN_CENTER

        Dim nospacecell As New PdfPCell
        nospacecell.HasBorder(0)
        nospacecell.BorderWidth = 0
        nospacecell.BorderWidth = 0
        nospacecell.BackgroundColor = BaseColor.WHITE

        Dim chunk As New Chunk(subheader, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))
        headerCell.AddElement(chunk)
        Table.AddCell(nospacecell)
        Table.AddCell(headerCell)
        Table.AddCell(nospacecell)

        'next row
        Table.AddCell(nospacecell)
        ' These blank cells fill the following rows, giving the band empty space beneath it before
        ' the next content.
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)
        Table.AddCell(nospacecell)


        Dim widths = New Integer() {12, 400, 12}
        Table.SetWidths(widths)

        Dim Emptychunk As New Chunk

        ' White 15-point spaces act as invisible spacers above and below the band.
        Emptychunk = New Chunk(" ", New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))
        document.Add(Emptychunk)
        document.Add(Table)
        document.Add(Emptychunk)

    End Sub

    ''' <summary>
    ''' For each saved profile adds a three-column table of two rows: velocity graph beside the
    ''' first half of its specs, then force graph beside the second half, with a narrow blank column
    ''' on the right.
    ''' </summary>
    Private Sub template_IndividualProfile(ByRef document As Document, ByVal SingleSpecs() As String, ByRef SingleVelocityImage() As Bitmap, ByRef SingleForceImage() As Bitmap)

        '2014-02-17 record number of saved loads for PDF
        For c = 0 To saveInfoLength

            'this is for individual velocity graph
            Dim imageP1 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance( _
                ImageBytes(SingleVelocityImage(c), System.Drawing.Imaging.ImageFormat.Bmp))
            '                                                            ^ add bmp image into jpg image
            Dim imageP2 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance( _
                ImageBytes(SingleForceImage(c), System.Drawing.Imaging.ImageFormat.Bmp))
            ' Both graphs are forced to 200 by 100 points whatever the bitmap's aspect ratio.
            imageP1.ScaleAbsoluteWidth(200)
            imageP1.ScaleAbsoluteHeight(100)
            imageP2.ScaleAbsoluteWidth(200)
            imageP2.ScaleAbsoluteHeight(100)

            Dim velocell As New PdfPCell
            Dim forcecell As New PdfPCell
            velocell.HasBorder(0)
            velocell.BorderWidth = 0
            ' Top padding of 80 points pushes each graph toward the bottom of its row, next to the
            ' spec text.
            velocell.PaddingTop = 80
            velocell.HorizontalAlignment = Element.ALIGN_RIGHT
            velocell.VerticalAlignment = Element.ALIGN_BOTTOM
            forcecell.HasBorder(0)
            forcecell.BorderWidth = 0
            forcecell.PaddingTop = 80
            forcecell.VerticalAlignment = Element.ALIGN_BOTTOM
            forcecell.HorizontalAlignment = Element.ALIGN_RIGHT

            ' The image chunk is offset 30 points to the right on its text line.
            velocell.AddElement(New Paragraph(New Chunk(imageP1, 30, 0)))
            forcecell.AddElement(New Paragraph(New Chunk(imageP2, 30, 0)))


            Dim tabley1 As New PdfPTable(3)

            Dim nocell As New PdfPCell
            nocell.HasBorder(0)
            nocell.BorderWidth = 0
            nocell.BackgroundColor = BaseColor.WHITE

            Dim leftspecs As String = ""
            Dim rightspecs As String = ""

            ' A Nothing entry for this profile would make Split throw, so SingleSpecs needs one
            ' string per index up to saveInfoLength.
            Dim indiv_Specs = SingleSpecs(c)

            Dim SpecsArray() As String = indiv_Specs.Split(Environment.NewLine)
            Dim SpecsArrayLength As Integer = SpecsArray.Length


            ' Integer division splits the pieces in half with any extra going right, e.g. 7 pieces
            ' put 0 to 2 on the left and 3 to 6 on the right.
            For z As Integer = 0 To SpecsArrayLength \ 2 - 1
                leftspecs = leftspecs & SpecsArray(z)
            Next

            For z As Integer = SpecsArrayLength \ 2 To SpecsArrayLength - 1
                rightspecs = rightspecs & SpecsArray(z)
            Next


            Dim leftspecscell As New PdfPCell
            leftspecscell.HasBorder(0)
            leftspecscell.BorderWidth = 0
            leftspecscell.BackgroundColor = New BaseColor(237, 237, 237)
            Dim leftchunk As New Chunk(leftspecs, New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
            ' Profiles are labelled from 0, matching the array index, in underlined 8-point
            ' Helvetica above the left specs.
            leftspecscell.AddElement(New Paragraph(New Chunk("Profile  " & c.ToString & Environment.NewLine & Environment.NewLine, iTextSharp.text.FontFactory.GetFont("Helvetica", 8, iTextSharp.text.Font.UNDERLINE, BaseColor.BLACK))))

            leftspecscell.AddElement(New Paragraph(leftchunk))
            leftspecscell.VerticalAlignment = Element.ALIGN_TOP

            Dim rightspecscell As New PdfPCell
            rightspecscell.HasBorder(0)
            rightspecscell.BorderWidth = 0
            rightspecscell.BackgroundColor = New BaseColor(237, 237, 237)
            Dim rightchunk As New Chunk(rightspecs, New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
            rightspecscell.AddElement(New Paragraph(rightchunk))
            rightspecscell.VerticalAlignment = Element.ALIGN_TOP

            tabley1.AddCell(velocell)
            tabley1.AddCell(leftspecscell)
            tabley1.AddCell(nocell)

            tabley1.AddCell(forcecell)
            tabley1.AddCell(rightspecscell)
            tabley1.AddCell(nocell)

            ' Relative widths 300:180:30 give the graphs most of the row and leave a thin blank
            ' margin on the right.
            Dim widths1 As Single() = New Single() {300, 180, 30}
            tabley1.SetWidths(widths1)

            Dim emptychunk As New Chunk
            emptychunk = New Chunk(" ", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))

            ' A 12-point space separates each profile table from the previous content.
            document.Add(emptychunk)
            document.Add(tabley1)

            '2014-02-17 record number of saved loads for PDF
        Next

    End Sub

    ''' <summary>
    ''' Builds the selected-motor row: motor picture, specification block, application values block
    ''' and a narrow blank column.
    ''' </summary>
    Private Sub template_SizedMotor(ByRef document As Document, ByVal spec1 As String, ByVal spec2 As String, ByVal spec2b As String, ByVal MotorType As String)

        Dim Motor3D_logo As iTextSharp.text.Image = Nothing

        ' The first matching prefix wins; AUM, AWM and AHM share one picture, and ADR names pick
        ' theirs by the eighth character (Mid is 1-based), e.g. an ADR name whose eighth character
        ' is "B" gets ADR-B.png, while one with any other eighth character falls through to
        ' ALL.jpg.
        If (MotorType.StartsWith("AUM")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AUM.png")
        ElseIf (MotorType.StartsWith("AWM")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AUM.png")
        ElseIf (MotorType.StartsWith("AHM")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AUM.png")
        ElseIf (MotorType.StartsWith("AXD")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AXD.jpg")
        ElseIf (MotorType.StartsWith("ACM")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ACM.png")
        ElseIf (MotorType.StartsWith("AVA")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AVA.png")
        ElseIf (MotorType.StartsWith("AVM")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AVM.png")
        ElseIf (MotorType.StartsWith("ADR") And Mid(MotorType, 8, 1) = "A") Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ADR-A.png")
        ElseIf (MotorType.StartsWith("ADR") And Mid(MotorType, 8, 1) = "B") Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ADR-B.png")
        ElseIf (MotorType.StartsWith("ADR") And Mid(MotorType, 8, 1) = "P") Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ADR-P.png")
        ElseIf (MotorType.StartsWith("AXD")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\AXD.jpg")
        ElseIf (MotorType.StartsWith("ATR")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ATR.png")
        ElseIf (MotorType.StartsWith("ACD")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ACD.png")
        ElseIf (MotorType.StartsWith("ACW")) Then
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ACW.png")
        Else
            Motor3D_logo = iTextSharp.text.Image.GetInstance(picPath & "\ALL.jpg")
        End If

        ' ScaleToFit keeps the picture's aspect ratio within 140 by 105 points.
        Motor3D_logo.ScaleToFit(140, 105)

        Dim headert As New PdfPTable(4)

        ' area for title and logo
        Dim mainheadercell As New PdfPCell()
        mainheadercell.HasBorder(0)
        mainheadercell.BorderWidth = 0
        mainheadercell.AddElement(Motor3D_logo)

        Dim schunk As Chunk
        Dim bchunk As Chunk

        Dim background_color As BaseColor = BaseColor.BLACK
        ' The markers are those Cal_Motor_Appl puts into the result boxes, searched for in both
        ' spec2 and spec2b. Each match puts its own warning line in front of spec1, so when both
        ' match, the 太短 warning ends up above the 型号过低 one.
        If spec2.Contains("<undersized>") Or spec2b.Contains("<undersized>") Then
            spec1 = "警告: 电机型号过低" & Environment.NewLine & spec1
            background_color = BaseColor.BLACK
        End If

        If spec2.Contains("<too short>") Or spec2b.Contains("<too short>") Then
            spec1 = "警告: 行程太短!" & Environment.NewLine & spec1
            background_color = BaseColor.BLACK
        End If

        ' The Chinese heading is used when the language button's text is "English Version", the
        ' English one otherwise; the same test picks the second heading below.
        If (LanguageToolStripBtn.Text = "English Version") Then
            schunk = New Chunk("电机参数" & Environment.NewLine, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        Else
            schunk = New Chunk("Motor Specifications" & Environment.NewLine, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        End If
        'specification area of the motor
        Dim spec_mcell As New PdfPCell()
        spec_mcell.HasBorder(0)
        spec_mcell.BorderWidth = 0
        spec_mcell.BackgroundColor = New BaseColor(237, 237, 237)
        ' spec1 may now begin with the warning lines added above.
        Dim achunk As New Chunk(spec1, New Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        spec_mcell.AddElement(New Paragraph(schunk))
        spec_mcell.AddElement(New Paragraph(achunk))

        If (LanguageToolStripBtn.Text = "English Version") Then
            bchunk = New Chunk(Environment.NewLine & "电机实际应用值" & Environment.NewLine, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        Else
            bchunk = New Chunk(Environment.NewLine & "Motor Actual Application Values" & Environment.NewLine, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        End If

        'motor information
        Dim motor As New PdfPCell()
        motor.HasBorder(0)
        motor.BorderWidth = 0
        motor.BackgroundColor = New BaseColor(237, 237, 237)
        Dim bichunk As New Chunk(spec2, New Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        Dim b2ichunk As New Chunk(spec2b, New Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        ' The cell reads spec2, then the second heading, then spec2b.
        motor.AddElement(New Paragraph(bichunk))
        motor.AddElement(New Paragraph(bchunk))
        motor.AddElement(New Paragraph(b2ichunk))

        Dim emptycell As New PdfPCell()
        emptycell.HasBorder(0)
        emptycell.BorderWidth = 0
        emptycell.BackgroundColor = BaseColor.WHITE
        emptycell.AddElement(New Chunk(" ", New Font(ChineseFont, 8, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))

        headert.AddCell(mainheadercell)
        headert.AddCell(spec_mcell)
        headert.AddCell(motor)
        headert.AddCell(emptycell)

        ' Relative widths for picture, specs, values and the blank edge column.
        Dim w = New Single() {160, 158, 178, 16}
        headert.SetWidths(w)

        document.Add(headert)

    End Sub


    ''' <summary>
    ''' Puts plain text at 15 points into the white middle cell of a 12:400:12 table.
    ''' </summary>
    Private Sub template_OtherDescriptions(ByRef document As Document, OtherDescriptions As String)

        'stand for otherdescription area: empty cell default at the left and the right is the main area
        Dim emptycell = New PdfPCell()
        emptycell.HasBorder(0)
        emptycell.BorderWidth = 0
        emptycell.BackgroundColor = BaseColor.WHITE


        'create main table
        Dim Table = New PdfPTable(3)
        Dim SidesCell = New PdfPCell()
        SidesCell.HasBorder(0)
        SidesCell.BorderWidth = 0
        SidesCell.VerticalAlignment = Element.ALIGN_TOP
        SidesCell.BackgroundColor = BaseColor.WHITE
        ' ChineseFont must already be created, as with every helper here.
        Dim par = New Paragraph(New Chunk(OtherDescriptions, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        par.Alignment = Element.ALIGN_TOP
        SidesCell.AddElement(par)
        SidesCell.VerticalAlignment = Element.ALIGN_TOP
        Table.AddCell(emptycell)
        Table.AddCell(SidesCell)
        Table.AddCell(emptycell)

        Dim w = New Single() {12, 400, 12}
        Table.SetWidths(w)

        Table.DefaultCell.VerticalAlignment = Element.ALIGN_TOP
        document.Add(Table)

    End Sub

    ''' <summary>
    ''' Places the caller's prepared cell unchanged in the middle column, so it keeps its own
    ''' content and formatting.
    ''' </summary>
    Private Sub template_OtherDescriptions(ByRef document As Document, OtherDescriptions As PdfPCell)

        'stand for otherdescription area: empty cell default at the left and the right is the main area
        Dim emptycell = New PdfPCell()
        emptycell.HasBorder(0)
        emptycell.BorderWidth = 0
        emptycell.BackgroundColor = BaseColor.WHITE


        'create main table
        Dim Table = New PdfPTable(3)
        Dim SidesCell = New PdfPCell()
        SidesCell.HasBorder(0)
        SidesCell.BorderWidth = 0
        SidesCell.VerticalAlignment = Element.ALIGN_TOP
        SidesCell.BackgroundColor = New BaseColor(237, 237, 237)
        SidesCell.VerticalAlignment = Element.ALIGN_TOP
        Table.AddCell(emptycell)
        Table.AddCell(OtherDescriptions)
        Table.AddCell(emptycell)

        'next row
        Table.AddCell(emptycell)
        Table.AddCell(emptycell)
        Table.AddCell(emptycell)

        Dim w = New Single() {12, 400, 12}
        Table.SetWidths(w)

        Table.DefaultCell.VerticalAlignment = Element.ALIGN_TOP
        document.Add(Table)

    End Sub

    ''' <summary>
    ''' Adds the header picture from picPath, scaled to fit 260 by 55 points with its aspect ratio
    ''' kept, centered in a one-column table.
    ''' </summary>
    Private Sub template_header(ByRef document As Document)

        'create for header
        Dim header As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance( _
                           picPath & "\pdf_header.png")
        header.ScaleToFit(260, 55)

        'create main table
        Dim Table = New PdfPTable(1)
        Dim SidesCell = New PdfPCell()
        SidesCell.HasBorder(0)
        SidesCell.BorderWidth = 0
        SidesCell.HorizontalAlignment = Element.ALIGN_CENTER
        SidesCell.AddElement(header)
        Table.AddCell(SidesCell)
        Dim w = New Single() {260}
        Table.SetWidths(w)
        document.Add(Table)

    End Sub

    ''' <summary>
    ''' Adds the footer picture, scaled to fit 780 by 105 points; the chunk offsets of -10 and -105
    ''' shift it left and down from the text line.
    ''' </summary>
    Private Sub template_footer(ByRef document As Document)

        'create for footer
        Dim footer As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(picPath & "\pdf_footer.png")
        footer.ScaleToFit(780, 105)

        'create main table
        Dim Table = New PdfPTable(1)
        Dim SidesCell = New PdfPCell()
        SidesCell.HasBorder(0)
        SidesCell.BorderWidth = 0
        SidesCell.HorizontalAlignment = Element.ALIGN_CENTER
        SidesCell.AddElement(New Paragraph(New Chunk(footer, -10, -105)))
        Table.AddCell(SidesCell)
        Dim w = New Single() {780}
        Table.SetWidths(w)

        Dim Emptychunk As New Chunk

        Emptychunk = New Chunk(" ", FontFactory.GetFont("Helvetica", 3, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))
        document.Add(Table)

    End Sub

    ''' <summary>
    ''' Same one-cell table and footer picture as template_footer.
    ''' </summary>
    Private Sub template_encoder(ByRef document As Document)

        'create for footer
        Dim footer As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(picPath & "\pdf_footer.png")
        footer.ScaleToFit(780, 105)

        'create main table
        Dim Table = New PdfPTable(1)
        Dim SidesCell = New PdfPCell()
        SidesCell.HasBorder(0)
        SidesCell.BorderWidth = 0
        SidesCell.HorizontalAlignment = Element.ALIGN_CENTER
        SidesCell.AddElement(New Paragraph(New Chunk(footer, -10, -105)))
        Table.AddCell(SidesCell)
        Dim w = New Single() {780}
        Table.SetWidths(w)

        Dim Emptychunk As New Chunk

        Emptychunk = New Chunk(" ", FontFactory.GetFont("Helvetica", 3, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))
        document.Add(Table)

    End Sub

    ''' <summary>
    ''' The width default of 590 is split equally between the two graph columns, and height bounds
    ''' the graph scaling; each graph fits within 200 points wide.
    ''' </summary>
    Private Sub template_AllProfile(ByRef document As Document, specs As String, ForcePlot As Bitmap, VelocityPlot As Bitmap, Optional row As Integer = 0, Optional column As Integer = 0, Optional width As Integer = 590, Optional height As Integer = 820, Optional totalRow As Integer = 2, Optional totalColumn As Integer = 2)
        Dim emptycell As New PdfPCell()
        emptycell.HasBorder(0)
        emptycell.BorderWidth = 0
        emptycell.BackgroundColor = BaseColor.WHITE

        Dim image1 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ImageBytes(VelocityPlot, System.Drawing.Imaging.ImageFormat.Bmp))
        '                                                            ^ add bmp image into jpg image
        image1.ScaleToFit(200, height)
        image1.SetAbsolutePosition(0, 0)


        Dim image2 As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ImageBytes(ForcePlot, System.Drawing.Imaging.ImageFormat.Bmp))
        image2.ScaleToFit(200, height)
        image2.SetAbsolutePosition(0, 0)

        ' A two-column table holds graphs and captions; a separate three-column table centers the
        ' overall specs.
        Dim Table = New PdfPTable(2)
        Dim Table_specs = New PdfPTable(3)
        'create a space between addplot and previous table
        document.Add(New Paragraph(Environment.NewLine))

        'creating the profile of the first load
        Dim cell1 As New PdfPCell
        ' Force goes on the left and velocity on the right, and the captions in the next row
        ' follow the same order.
        cell1.AddElement(image2)
        cell1.HasBorder(0)
        cell1.BorderWidth = 0
        cell1.HorizontalAlignment = 1

        Dim cell2 As New PdfPCell
        cell2.AddElement(image1)
        cell2.HasBorder(0)
        cell2.BorderWidth = 0
        cell2.HorizontalAlignment = 1

        Dim celltext1 As New PdfPCell
        celltext1.HasBorder(0)
        celltext1.BorderWidth = 0
        celltext1.MinimumHeight = 15
        celltext1.VerticalAlignment = Element.ALIGN_MIDDLE
        celltext1.HorizontalAlignment = 1
        Dim par1 As Paragraph
        ' Captions follow the same language test as the motor section.
        If (LanguageToolStripBtn.Text = "English Version") Then
            par1 = New Paragraph(New Chunk("推力图", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        Else
            par1 = New Paragraph(New Chunk("Graph Of Force", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        End If
        par1.Alignment = 1
        celltext1.AddElement(par1)

        Dim celltext2 As New PdfPCell
        celltext2.HasBorder(0)
        celltext2.BorderWidth = 0
        celltext2.MinimumHeight = 15
        celltext2.VerticalAlignment = Element.ALIGN_MIDDLE
        celltext2.HorizontalAlignment = 1
        Dim par2 As Paragraph
        If (LanguageToolStripBtn.Text = "English Version") Then
            par2 = New Paragraph(New Chunk("速度图", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        Else
            par2 = New Paragraph(New Chunk("Graph Of Velo", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        End If
        par2.Alignment = Element.ALIGN_CENTER

        celltext2.AddElement(par2)

        Dim celldescription As New PdfPCell
        celldescription.HasBorder(0)
        celldescription.BorderWidth = 0
        celldescription.AddElement(New Paragraph(New Chunk(specs & Environment.NewLine, New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))))
        celldescription.BackgroundColor = New BaseColor(237, 237, 237)


        Dim cellempty As New PdfPCell
        cellempty.HasBorder(0)
        cellempty.BorderWidth = 0
        cellempty.AddElement(New Paragraph(""))

        Table.AddCell(cell1)
        Table.AddCell(cell2)
        Table.AddCell(celltext1)
        Table.AddCell(celltext2)

        ' Four blank cells add two empty rows under the captions.
        Table.AddCell(emptycell)
        Table.AddCell(emptycell)
        Table.AddCell(emptycell)
        Table.AddCell(emptycell)
        Dim w1 = New Single() {110, 200, 110}
        Table_specs.SetWidths(w1)
        Table_specs.AddCell(emptycell)
        Table_specs.AddCell(celldescription)
        Table_specs.AddCell(emptycell)

        ' With the default width of 590 each column gets 295 parts, an equal split.
        Dim w = New Single() {width / 2, width / 2}
        Table.SetWidths(w)
        document.Add(Table)
        ' The specs table is added after the graphs, so it prints beneath them.
        document.Add(Table_specs)
    End Sub


End Class
