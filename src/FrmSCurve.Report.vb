' Builds a multi-page A4 PDF report of a motor sizing result with iTextSharp, reading every value
' straight from the form's controls and its two graph controls. genAdvReport drives the whole run:
' it opens a writer on the target path, then adds blocks in page order through small template
' helpers, each of which wraps its content in a borderless table and adds it to the open Document
' at once. The helpers share only the Document passed in and form-level values such as ChineseFont
' and picPath, so they work only between document.Open and document.Close, and content lands in
' the order of the calls. genCompanyDesc fills a cell supplied by the caller rather than adding to
' the document itself.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the report to filePath in three parts: a cover page (logo, title, customer details,
    ''' tagline), a page with the S-curve graphs and motor data, and a closing page with thank-you
    ''' text and a contact image. All text comes from the current contents of the form's controls,
    ''' so it must run after a motor has been sized and shown.
    ''' </summary>
    Private Sub genAdvReport(ByVal filePath As String)
        Dim document As New Document
        document.SetPageSize(iTextSharp.text.PageSize.A4)
        ' Margins are in points (1/72 inch), so 5 on each side leaves 585 of the 595-point A4
        ' width usable.
        document.SetMargins(5.0F, 5.0F, 5.0F, 5.0F) 'left, right, top, bottom

        Dim writer As iTextSharp.text.pdf.PdfWriter

        Try
            ' FileMode.Create overwrites an existing file at filePath. The writer must be bound to
            ' the document before Open, or nothing added later would reach the stream.
            writer = PdfWriter.GetInstance(document, New FileStream(filePath, FileMode.Create))
            document.Open()
        Catch
            ' A file that is open in another program, or a path that cannot be written, throws
            ' here; the report is then abandoned before anything is written.
            MsgBox("Unable to Open File. Check if file can be accessed.")
            Exit Sub
        End Try

        'add a blank to first page
        document.Add(New Chunk(" "))

        ' Fixed 5-point gray label placed right after the leading blank chunk on the cover page.
        Dim revision As New Chunk(" 1.0.", FontFactory.GetFont("Helvetica", 5, iTextSharp.text.Font.NORMAL, BaseColor.GRAY))
        document.Add(revision)

        ' Logo first, then the blank rows below push the title down the cover page; each " " call
        ' adds one 15-point text row as vertical spacing.
        template_header(document)

        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")

        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")

        ' Mid takes up to the first three characters of the selected motor label, e.g. "ABC123"
        ' gives "ABC Motor Sizer Scheme"; a shorter label is used whole.
        template_mainheader(document, "  " & Mid(lblSelectedMotor.Text, 1, 3) & " Motor Sizer Scheme")

        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")

        Dim CustomDet As New iTextSharp.text.pdf.PdfPCell

        ' genCompanyDesc returns False on every path, so this branch always runs and the customer
        ' details always appear, after the cell has been filled by the call itself.
        If Not genCompanyDesc(CustomDet) Then
            template_subheader(document, "Custom Details")
            template_OtherDescriptions(document, CustomDet)
        End If

        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")

        template_OtherDescriptions(document, "Melletra specializing in  high-performance and cost-effective direct-drive motor (Such as Linear, Rotary, Voice Motor) and precision stage !")
        ' Ends the cover page so the graphs section starts on a fresh page.
        document.NewPage()

        document.NewPage()


        template_subheader(document, "S Curve")

        Dim Specs As String = "    "

        '--------------------------------------------------- S Curve images -----------------------------------------------------------------
        Dim pic2 As Bitmap
        Dim pic1 As Bitmap
        ' GetImage renders each graph control to a new Bitmap; pic1 is the force graph and pic2
        ' the velocity graph, matching the ForcePlot and VelocityPlot parameter order of
        ' template_AllProfile.
        pic2 = ZedGraphControl_Vel.GetImage
        pic1 = ZedGraphControl_Force.GetImage
        ' Only specs, the two bitmaps, width and height are read inside template_AllProfile; width
        ' 590 gives its two columns equal shares of 295.
        template_AllProfile(document, Specs, pic1, pic2, 2, 2, 590, 1600, 2, 2)
        ' The bitmaps are disposed only after template_AllProfile returns, since that is where
        ' they are read and turned into PDF images.
        pic1.Dispose()
        pic2.Dispose()
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")

        '----// variables for the register part
        Dim Coil_Drive As String = ""
        Dim Mission As String = ""
        Dim IpIcVdc As String = ""

        template_subheader(document, "Selected Motor")

        'Register------------Coil Resistance, Motor Resistance and Torque Constant Voltage
        Coil_Drive += " Caculated Peak Force  : " + txtPeakForce.Text + Environment.NewLine
        Coil_Drive += " Caculated RMS Force  : " + txtRMSForce.Text + Environment.NewLine
        Coil_Drive += "Recommended Motor : " + lblSelectedMotor.Text + Environment.NewLine

        Coil_Drive += "Peak Force : " + PeakForce.Text + " N" + Environment.NewLine
        Coil_Drive += "RMS Force : " + ContinuousForce.Text + " N" + Environment.NewLine
        Coil_Drive += "Peak Power : " + PeakPower.Text + " W" + Environment.NewLine
        Coil_Drive += "RMS Power : " + ContinuousPower.Text + " W" + Environment.NewLine
        Coil_Drive += "Peak Current : " + PeakCurrent.Text + " A" + Environment.NewLine
        Coil_Drive += "RMS Current : " + ContinuousCurrent.Text + " A" + Environment.NewLine
        Coil_Drive += "Force Constant : " + ForceConstant.Text + " N/A" + Environment.NewLine
        Coil_Drive += "Back EMF Constant : " + BackEMFConstant.Text + " V/(m/s)" + Environment.NewLine
        Coil_Drive += "Resistance @ 25°C : " + PhaseResistance.Text + " Ohms" + Environment.NewLine
        Coil_Drive += "Inductance : " + PhaseInductance.Text + " mH" + Environment.NewLine

        ' Motor constant and coil data go in a separate string, passed to template_SizedMotor as
        ' its own block.
        Mission += "Motor Constant : " + MotorConstant.Text + " N/SqRt(W)" + Environment.NewLine
        Mission += "Coil Weight : " + CoilWeightB.Text + " kg" + Environment.NewLine
        Mission += "Coil Length : " + CoilLengthB.Text + " mm" + Environment.NewLine

        Coil_Drive += " Motor Actual Application Values : " + Environment.NewLine
        ' Application values entered by the user; the last line has no trailing newline, so this
        ' block ends without a blank line.
        IpIcVdc += "Peak Current : " + Ip_TextBox.Text + " A" + Environment.NewLine
        IpIcVdc += "RMS Current : " + Ic_TextBox.Text + " A" + Environment.NewLine
        IpIcVdc += "Coil temperature : " + CoilTemp_TextBox.Text + " °C" + Environment.NewLine
        IpIcVdc += "DC Bus Voltage  : " + VBus_TextBox.Text + " V" + Environment.NewLine
        IpIcVdc += "Safty Margin : " + txtSaftyMargin.Text

        ' The selected motor label text is what gets passed as the warnings argument.
        Dim warnings = lblSelectedMotor.Text

        template_SizedMotor(document, Coil_Drive, Mission, IpIcVdc, warnings)

        ' Starts the closing page; the blank row below gives a small top gap before the thank-you
        ' table.
        document.NewPage()
        template_OtherDescriptions(document, " ")

        '------------------------------------------------------------------Add "Thank You Page" ------------------------------------------------------------
        Dim subThankTable As New PdfPTable(3)
        Dim subThanksCell, subThanksCell1 As New PdfPCell
        Dim subThanksCell3 As Chunk
        subThankTable.DefaultCell.BorderWidth = 0
        subThanksCell.HasBorder(0)
        subThanksCell.BorderWidth = 0
        subThanksCell.BackgroundColor = BaseColor.WHITE
        subThanksCell.VerticalAlignment = Element.ALIGN_MIDDLE
        subThanksCell.HorizontalAlignment = Element.ALIGN_CENTER
        subThanksCell1.HasBorder(0)
        subThanksCell1.BorderWidth = 0
        subThanksCell1.BorderWidth = 0
        subThanksCell1.BackgroundColor = BaseColor.WHITE

        ' 35-point red text; the ChineseFont base font is used throughout so that the full-width
        ' exclamation mark at the end of the line can be drawn.
        Dim campkEyBlue As New Font(ChineseFont, 35, iTextSharp.text.Font.NORMAL, BaseColor.RED)
        subThanksCell3 = New Chunk("            Thank You" & ControlChars.NewLine & "Look Forward to Cooperating With You！", campkEyBlue)
        subThanksCell.AddElement(subThanksCell3)

        subThankTable.AddCell(subThanksCell1)  ' Free Cell
        subThankTable.AddCell(subThanksCell)
        subThankTable.AddCell(subThanksCell1)

        ' Widths are relative: the middle column gets 400/424 of the table. With iTextSharp's
        ' default table width of 80% of the 585-point usable width (468 points), that is about 441
        ' points.
        subThankTable.SetWidths(New Integer() {12, 400, 12})
        Dim revision0 As New Chunk
        ' A 3-point white space chunk, added before and after the table to give a thin gap without
        ' visible text.
        revision0 = New Chunk(" ", New Font(ChineseFont, 3, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))

        document.Add(revision0)
        document.Add(subThankTable)
        document.Add(revision0)

        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")
        template_OtherDescriptions(document, " ")

        ' Same three-column layout as the thank-you table, for a 20-point black "Contact Us" line.
        Dim subThankTable1 As New PdfPTable(3)
        Dim subThanksCell4, subThanksCell5 As New PdfPCell
        Dim subThanksCell7 As Chunk
        subThankTable1.DefaultCell.BorderWidth = 0
        subThanksCell4.HasBorder(0)
        subThanksCell4.BorderWidth = 0
        subThanksCell4.BackgroundColor = BaseColor.WHITE
        subThanksCell4.VerticalAlignment = Element.ALIGN_MIDDLE
        subThanksCell4.HorizontalAlignment = Element.ALIGN_CENTER

        subThanksCell5.HasBorder(0)
        subThanksCell5.BorderWidth = 0
        subThanksCell5.BorderWidth = 0
        subThanksCell5.BackgroundColor = BaseColor.WHITE

        Dim campkEyBlue1 As New Font(ChineseFont, 20, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        subThanksCell7 = New Chunk("Contact Us", campkEyBlue1)
        subThanksCell4.AddElement(subThanksCell7)

        subThankTable1.AddCell(subThanksCell5)  ' Free Cell
        subThankTable1.AddCell(subThanksCell4)
        subThankTable1.AddCell(subThanksCell5)

        subThankTable1.SetWidths(New Integer() {12, 400, 12})
        Dim revision2 As New Chunk

        revision2 = New Chunk(" ", New Font(ChineseFont, 3, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))

        document.Add(revision2)
        document.Add(subThankTable1)
        document.Add(revision2)

        ''------------------------------------------------------------------Add "Thank You Page" ----------------------------------------------------------

        Dim jpg As Image

        Dim FullAddress As String

        ' The contact image is loaded from the folder in picPath; Image.GetInstance throws if the
        ' file is missing, and nothing here catches it.
        FullAddress = picPath + "\contact-en.png"
        jpg = Image.GetInstance(FullAddress)

        ' ScaleToFit keeps the aspect ratio and fits the image within 500 by 260 points, e.g. a
        ' 1000 by 400 image becomes 500 by 200.
        jpg.ScaleToFit(500, 260)

        Dim LineTable5 As New PdfPTable(3)
        Dim LineTableCell11, LineTableCell12 As New PdfPCell

        LineTableCell11.HasBorder(0)
        LineTableCell11.BorderWidth = 0
        LineTableCell11.BorderWidth = 0
        LineTableCell11.BackgroundColor = BaseColor.WHITE
        LineTableCell12.HasBorder(0)
        LineTableCell12.BorderWidth = 0
        LineTableCell12.HorizontalAlignment = 1
        LineTableCell12.AddElement(jpg)
        LineTable5.AddCell(LineTableCell11)
        LineTable5.AddCell(LineTableCell12)
        LineTable5.AddCell(LineTableCell11)

        ' Relative widths 70/300/80 give the image cell two thirds of the table width, slightly
        ' left of centre because the right margin cell is wider.
        LineTable5.SetWidths(New Single() {70, 300, 80})

        document.Add(LineTable5)

        ' Close writes the last page and finishes the PDF file; until then the output is not a
        ' complete document.
        document.Close()

    End Sub

    ''' <summary>
    ''' Adds one paragraph of customer details to CustDesc and returns False on every path; the
    ''' caller treats False as "show the details". Each field is a bold label chunk followed by a
    ''' normal value chunk that ends in a newline, so the fields stack one per line.
    ''' </summary>
    Public Function genCompanyDesc(ByRef CustDesc As iTextSharp.text.pdf.PdfPCell) As Boolean

        Dim CompanyP As New iTextSharp.text.Paragraph

        ' All fonts here are 12-point ChineseFont, bold for labels and normal for values, so
        ' values in any script the font covers print the same way.
        Dim Company_Ct As New iTextSharp.text.Chunk("Company Name : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK))
        Dim Company_CN As New iTextSharp.text.Chunk(CompanyName_TextBox.Text & ControlChars.NewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        CompanyP.Add(Company_Ct)
        CompanyP.Add(Company_CN)
        Dim CountryName_Ct As New iTextSharp.text.Chunk("Country : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK))
        Dim CountryName_CN As New iTextSharp.text.Chunk(CompanyCountry_ComboBox.Text & ControlChars.NewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        CompanyP.Add(CountryName_Ct)
        CompanyP.Add(CountryName_CN)

        Dim EngineerName_Ct As New iTextSharp.text.Chunk("Engineer Name : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK))
        Dim EngineerName_CN As New iTextSharp.text.Chunk(CustName_TextBox.Text & ControlChars.NewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        CompanyP.Add(EngineerName_Ct)
        CompanyP.Add(EngineerName_CN)

        Dim Title_Ct As New iTextSharp.text.Chunk("Title : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK))
        Dim Title_CN As New iTextSharp.text.Chunk(CustTitle_TextBox.Text & ControlChars.NewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        CompanyP.Add(Title_Ct)
        CompanyP.Add(Title_CN)

        Dim ContactNo_Ct As New iTextSharp.text.Chunk("Contact NO. : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK))
        ' The phone value is built as "(+" area code ") " number, e.g. area "65" and number "1234"
        ' give "(+65) 1234"; an empty area code still prints "(+) ".
        Dim ContactNo_CN As New iTextSharp.text.Chunk("(+" & CustAreaCode_TextBox.Text & ") " & CustContact_TextBox.Text & ControlChars.NewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        CompanyP.Add(ContactNo_Ct)
        CompanyP.Add(ContactNo_CN)

        Dim EmailAddress_Ct As New iTextSharp.text.Chunk("Email Address : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK))
        Dim EmailAddress_CN As New iTextSharp.text.Chunk(CustEmail_TextBox.Text & ControlChars.NewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        CompanyP.Add(EmailAddress_Ct)
        CompanyP.Add(EmailAddress_CN)

        ' The paragraph goes into the cell the caller passed in; the caller's own reference sees
        ' the added content.
        CustDesc.AddElement(CompanyP)

        Return False
    End Function

    ''' <summary>
    ''' Places an already built cell in the middle column of a three-column 12/400/12 table, with
    ''' empty cells on each side. This overload is picked when a PdfPCell is passed; the String
    ''' overload handles plain text.
    ''' </summary>
    Private Sub template_OtherDescriptions(ByRef document As Document, ByVal OtherDescriptions As PdfPCell)

        '----Right Hand Side

        Dim MaintableRightCell1 As New iTextSharp.text.pdf.PdfPCell
        MaintableRightCell1.HasBorder(0)
        MaintableRightCell1.BorderWidth = 0
        MaintableRightCell1.BackgroundColor = BaseColor.WHITE
        Dim MainTableRightMID As iTextSharp.text.pdf.PdfPCell
        Dim MainTableRight As New iTextSharp.text.pdf.PdfPTable(3)
        MainTableRightMID = New iTextSharp.text.pdf.PdfPCell
        MainTableRightMID.HasBorder(0)
        MainTableRightMID.BorderWidth = 0
        MainTableRightMID.VerticalAlignment = Element.ALIGN_TOP
        MainTableRightMID.BackgroundColor = New BaseColor(237, 237, 237)
        MainTableRightMID.VerticalAlignment = Element.ALIGN_TOP

        ' Five cells fill the first row (empty, content, empty) and start a second row with two
        ' empty cells; iTextSharp does not render an incomplete last row unless CompleteRow is
        ' called.
        MainTableRight.AddCell(MaintableRightCell1)  ' Free Cell
        MainTableRight.AddCell(OtherDescriptions)
        MainTableRight.AddCell(MaintableRightCell1)
        MainTableRight.AddCell(MaintableRightCell1)  ' Free Cell
        MainTableRight.AddCell(MaintableRightCell1)


        MainTableRight.SetWidths(New Single() {12, 400, 12})
        MainTableRight.DefaultCell.VerticalAlignment = Element.ALIGN_TOP

        document.Add(MainTableRight)
    End Sub

    ''' <summary>
    ''' Adds the logo image from picPath as a single centred cell at the top of the page.
    ''' </summary>
    Private Sub template_header(ByRef document As Document)


        '------------------- sign --------------------------------------------------------------------------
        Dim jpg2 As Image = Image.GetInstance(picPath + "\pdf_header.png")
        ' Keeps the logo's aspect ratio within 260 by 55 points.
        jpg2.ScaleToFit(260, 55)
        Dim MainTable As New iTextSharp.text.pdf.PdfPTable(1)
        Dim mainTableCellLeft1 As New iTextSharp.text.pdf.PdfPCell
        mainTableCellLeft1.HasBorder(0)
        mainTableCellLeft1.BorderWidth = 0
        mainTableCellLeft1.HorizontalAlignment = 1

        mainTableCellLeft1.AddElement(jpg2)
        MainTable.AddCell(mainTableCellLeft1)
        ' In a one-column table the relative width has no effect; the single column takes the full
        ' table width.
        MainTable.SetWidths(New Single() {260})
        document.Add(MainTable)

    End Sub
    ''' <summary>
    ''' Writes one 15-point text line in the middle column of a 12/400/12 table. Callers pass " " to
    ''' add a blank row, which is how all the vertical spacing in the report is produced.
    ''' </summary>
    Private Sub template_OtherDescriptions(ByRef document As Document, ByVal OtherDescriptions As String)


        Dim MaintableLeftCell1 As New iTextSharp.text.pdf.PdfPCell
        MaintableLeftCell1.HasBorder(0)
        MaintableLeftCell1.BorderWidth = 0
        MaintableLeftCell1.BackgroundColor = BaseColor.WHITE
        Dim MainTableLeftMID As iTextSharp.text.pdf.PdfPCell

        Dim MainTableRight As New iTextSharp.text.pdf.PdfPTable(3)
        MainTableLeftMID = New iTextSharp.text.pdf.PdfPCell
        MainTableLeftMID.HasBorder(0)
        MainTableLeftMID.BorderWidth = 0
        MainTableLeftMID.VerticalAlignment = Element.ALIGN_TOP
        MainTableLeftMID.BackgroundColor = BaseColor.WHITE
        ' The text is wrapped in a Paragraph so it flows and wraps inside the cell's width.
        Dim RemarksHeader As New Paragraph(New Chunk(OtherDescriptions, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        RemarksHeader.Alignment = Element.ALIGN_TOP

        MainTableLeftMID.AddElement(RemarksHeader)
        MainTableLeftMID.VerticalAlignment = Element.ALIGN_TOP

        MainTableRight.AddCell(MaintableLeftCell1)
        MainTableRight.AddCell(MainTableLeftMID)
        MainTableRight.AddCell(MaintableLeftCell1)

        ' Same relative widths as the other helpers, so text blocks line up with the header and
        ' cell blocks above and below.
        MainTableRight.SetWidths(New Single() {12, 400, 12})
        MainTableRight.DefaultCell.VerticalAlignment = Element.ALIGN_TOP
        document.Add(MainTableRight)
    End Sub

    ''' <summary>
    ''' Adds a 30-point black title in the middle column of a 12/400/12 table, with a thin 3-point
    ''' spacer chunk before and after.
    ''' </summary>
    Private Sub template_mainheader(ByRef document As Document, ByVal subheader As String)

        Dim main_table As New iTextSharp.text.pdf.PdfPTable(3)
        Dim subLeftCell As PdfPCell
        subLeftCell = New PdfPCell
        main_table.DefaultCell.BorderWidth = 0

        subLeftCell.HasBorder(0)
        subLeftCell.BorderWidth = 0
        subLeftCell.BackgroundColor = BaseColor.WHITE
        subLeftCell.VerticalAlignment = Element.ALIGN_MIDDLE
        subLeftCell.HorizontalAlignment = Element.ALIGN_CENTER
        Dim subCenterCell As New PdfPCell
        subCenterCell.HasBorder(0)
        subCenterCell.BorderWidth = 0
        subCenterCell.BorderWidth = 0
        subCenterCell.BackgroundColor = BaseColor.WHITE
        Dim campkBlack As New Font(ChineseFont, 30, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
        ' Despite its name, subLeftCell holds the title and is placed in the middle column;
        ' subCenterCell is the empty side cell.
        subLeftCell.AddElement(New Chunk(subheader, campkBlack)) 'subject

        main_table.AddCell(subCenterCell)  ' Free Cell
        main_table.AddCell(subLeftCell)
        main_table.AddCell(subCenterCell)

        ' Integer relative widths, same proportions as the Single widths used elsewhere.
        main_table.SetWidths(New Integer() {12, 400, 12})

        Dim revision0 As New Chunk
        revision0 = New Chunk(" ", New Font(ChineseFont, 3, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))

        document.Add(revision0)
        document.Add(main_table)
        document.Add(revision0)
    End Sub
    ''' <summary>
    ''' Lays out the force and velocity graphs with their captions, then a grey box holding specs.
    ''' Only specs, the two bitmaps, width and height affect the output; the row and column
    ''' parameters are not read in this method.
    ''' </summary>
    Private Sub template_AllProfile(ByRef document As Document, ByVal specs As String, ByVal ForcePlot As Bitmap, ByVal VelocityPlot As Bitmap, Optional ByVal row As Integer = 0, Optional ByVal column As Integer = 0, Optional ByVal width As Integer = 590, Optional ByVal height As Integer = 1600, Optional ByVal totalRow As Integer = 2, Optional ByVal totalColumn As Integer = 2)
        Dim emptySpace As New PdfPCell
        emptySpace.HasBorder(0)
        emptySpace.BorderWidth = 0
        emptySpace.BackgroundColor = BaseColor.WHITE

        ' Each bitmap is turned into bytes with ImageBytes and then into a PDF image, so the PDF
        ' images no longer depend on the bitmaps.
        Dim jpgVelocity = Image.GetInstance(ImageBytes(VelocityPlot, Imaging.ImageFormat.Bmp))
        ' Scaled to fit 450 points wide by height points tall with the aspect ratio kept; with
        ' height 1600 the width usually limits, e.g. a 900 by 600 bitmap becomes 450 by 300.
        jpgVelocity.ScaleToFit(450, height)
        jpgVelocity.SetAbsolutePosition(0, 0)
        Dim jpgForce As Image = Image.GetInstance(ImageBytes(ForcePlot, Imaging.ImageFormat.Bmp))
        jpgForce.ScaleToFit(450, height)
        jpgForce.SetAbsolutePosition(0, 0)

        ' Two-column table for graphs and captions; the three-column table2 holds the specs box.
        Dim table = New PdfPTable(2)
        Dim table2 = New PdfPTable(3)
        ' An empty line before the graphs separates them from the subheader above.
        document.Add(New Paragraph(System.Environment.NewLine))
        Dim left As PdfPCell
        left = New PdfPCell
        left.AddElement(jpgForce)
        left.HasBorder(0)
        left.BorderWidth = 0
        left.HorizontalAlignment = Element.ALIGN_CENTER

        Dim right As New PdfPCell
        right.AddElement(jpgVelocity)
        right.HasBorder(0)
        right.BorderWidth = 0
        right.HorizontalAlignment = Element.ALIGN_CENTER
        Dim subTubeTitleCell1 As New PdfPCell

        subTubeTitleCell1.HasBorder(0)
        subTubeTitleCell1.BorderWidth = 0
        subTubeTitleCell1.MinimumHeight = 15
        subTubeTitleCell1.VerticalAlignment = Element.ALIGN_MIDDLE
        subTubeTitleCell1.HorizontalAlignment = Element.ALIGN_CENTER
        Dim Title1Paragraph As New Paragraph(New Chunk("Graph Of Force", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        Title1Paragraph.Alignment = 1
        subTubeTitleCell1.AddElement(Title1Paragraph)
        Dim subTubeTitleCell5 As New PdfPCell
        subTubeTitleCell5.HasBorder(0)
        subTubeTitleCell5.BorderWidth = 0
        subTubeTitleCell5.MinimumHeight = 15
        subTubeTitleCell5.VerticalAlignment = Element.ALIGN_MIDDLE
        subTubeTitleCell5.HorizontalAlignment = Element.ALIGN_CENTER
        Dim Title2Paragraph As New Paragraph(New Chunk("Graph Of Velocity", New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))
        Title2Paragraph.Alignment = 1
        subTubeTitleCell5.AddElement(Title2Paragraph)

        Dim subTubeTitleCell2 As New PdfPCell
        subTubeTitleCell2.HasBorder(0)
        subTubeTitleCell2.BorderWidth = 0
        subTubeTitleCell2.AddElement(New Paragraph(New Chunk(specs & ControlChars.NewLine, New Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))))

        subTubeTitleCell2.BackgroundColor = New BaseColor(237, 237, 237)

        Dim subTubeTitleCell3 As New PdfPCell
        subTubeTitleCell3.HasBorder(0)
        subTubeTitleCell3.BorderWidth = 0
        subTubeTitleCell3.AddElement(New Paragraph(""))

        ' Cells fill the two-column table row by row, so row one is the force graph with an empty
        ' cell, row two is its caption with an empty cell; both graphs stack in the left column.
        table.AddCell(left)
        table.AddCell(emptySpace)
        table.AddCell(subTubeTitleCell1)
        table.AddCell(emptySpace)

        ' Rows three and four repeat the pattern for the velocity graph and its caption, below the
        ' force graph.
        table.AddCell(right)
        table.AddCell(emptySpace)
        table.AddCell(subTubeTitleCell5)
        table.AddCell(emptySpace)

        ' Relative widths 110/200/110 give the specs box the middle 200/420 of the table.
        table2.SetWidths(New Single() {110, 200, 110})

        table2.AddCell(emptySpace)
        table2.AddCell(subTubeTitleCell2)
        table2.AddCell(emptySpace)
        ' The / operator gives floating division, so an odd width still splits into two equal
        ' halves, e.g. 590 becomes 295 and 295.
        table.SetWidths(New Single() {width / 2, width / 2})
        document.Add(table)
        document.Add(table2)
    End Sub


End Class
