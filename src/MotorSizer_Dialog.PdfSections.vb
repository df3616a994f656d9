' Builds the sections of a quotation-style PDF report from the dialog's controls using iTextSharp.
' Each gen* function reads text boxes, check boxes and combo boxes, wraps the values in
' title/value Chunk pairs inside one Paragraph or builds an image, and adds the result to the
' PdfPCell the caller passes in. Most labels switch between Chinese and English: when
' LanguageToolStripBtn.Text equals "English Version" the Chinese label is used, otherwise the
' English one. Every chunk uses the shared ChineseFont. The check-box handler keeps panels and
' preview pictures in step with the ticked products, and the image functions reload those same
' PictureBoxes from picPath before embedding them. template_dateheader writes a centred,
' borderless subheader row straight into the Document.
Imports ZedGraph
Imports System.Security.AccessControl
Imports System.Security.Permissions
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the application section with the description, the machine status and the quantity. The
    ''' description is user text and is printed as typed. The flag is set back to False before the
    ''' append check, so the paragraph is added to the cell on every call and the function returns
    ''' False.
    ''' </summary>
    Public Function genAppDesc(ByRef AppDesc As pdf.PdfPCell) As Boolean
        Dim ChunkAppDescTitle As Chunk
        Dim ChunkAppDesc As Chunk
        Dim ChunkMachineStatusTitle As Chunk
        Dim ChunkMachineStatus As Chunk
        Dim ChunkAmountTitle As Chunk
        Dim ChunkAmount As Chunk

        Dim ParagraphChunk As Paragraph

        Dim AppDesc_OK As Boolean

        Dim QuantityAmount As Decimal

        If LanguageToolStripBtn.Text = "English Version" Then

            ChunkAppDescTitle = New Chunk("应用描述" & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        Else

            ChunkAppDescTitle = New Chunk("Application Description" & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        End If

        ' The description chunk is built even when the text box is empty; it then prints as a bare
        ' line break under the title.
        ChunkAppDesc = New Chunk(DescApplication_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        If LanguageToolStripBtn.Text = "English Version" Then
            ChunkMachineStatusTitle = New Chunk("机器状态 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        Else
            ChunkMachineStatusTitle = New Chunk("Machine Status : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        End If


        ParagraphChunk = New Paragraph()
        AppDesc_OK = True

        If LanguageToolStripBtn.Text = "English Version" Then


            If New_RadioButton.Checked = True Then

                ChunkMachineStatus = New Chunk("组装新机器:" & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

            Else

                ChunkMachineStatus = New Chunk("升级现有机器：" & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

            End If

        Else


            If New_RadioButton.Checked = True Then

                ChunkMachineStatus = New Chunk("New Machine:" & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

            Else

                ChunkMachineStatus = New Chunk("Old Upgraded ：" & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

            End If

        End If



        If LanguageToolStripBtn.Text = "English Version" Then
            ChunkAmountTitle = New Chunk("数量: ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        Else
            ChunkAmountTitle = New Chunk("Amounts: ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        End If

        ' NumericUpDown.Value is a Decimal, and ToString formats it with the current culture's
        ' decimal separator.
        QuantityAmount = Quantity_NumericUpDown.Value

        ChunkAmount = New Chunk(QuantityAmount.ToString & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))



        ' The order of these Add calls fixes the printed order: title, then description, then the
        ' optional status, then the optional quantity.
        ParagraphChunk.Add(ChunkAppDescTitle)
        ParagraphChunk.Add(ChunkAppDesc)

        AppDesc_OK = False

        ' The status lines appear only when one of the two machine radio buttons is checked. With
        ' neither checked, the whole status block is left out. Or does not short-circuit, so both
        ' Checked properties are read.
        If New_RadioButton.Checked = True Or Existing_RadioButton.Checked = True Then
            ParagraphChunk.Add(ChunkMachineStatusTitle)
            ParagraphChunk.Add(ChunkMachineStatus)
            AppDesc_OK = False
        End If


        ' The quantity is left out when the control holds 0 or less, so a zero quantity leaves no
        ' amount line at all.
        If Quantity_NumericUpDown.Value > 0 Then
            ParagraphChunk.Add(ChunkAmountTitle)
            ParagraphChunk.Add(ChunkAmount)
        End If

        If AppDesc_OK = False Then
            AppDesc.AddElement(ParagraphChunk)
        End If



        Return AppDesc_OK

    End Function

    ''' <summary>
    ''' Fills the mechanical-requirements section, using Chinese labels whatever the language button
    ''' says. Each non-empty measurement box adds a title/value pair with the unit appended. For
    ''' example, an accuracy of "5" with the microns radio checked prints "5 um", and otherwise
    ''' prints "5 mils". Returns True only when no field added anything. The possibly empty
    ''' paragraph is still added to the cell, so the result is the only sign that the section is
    ''' empty.
    ''' </summary>
    Public Function genMechDesc(ByRef MechDesc As pdf.PdfPCell) As Boolean
        Dim ParagraphChunk As New Paragraph
        Dim MechAccuracy_Title As Chunk
        Dim MechAccuracy As Chunk
        Dim MechFlatNess_Title As Chunk
        Dim MechFlatNess As Chunk
        Dim MechStraightness_Title As Chunk
        Dim MechStraightness As Chunk
        Dim MechRepeatability_Title As Chunk
        Dim MechRepeatability As Chunk
        Dim MechUnit As String = ""

        Dim BearingType_Title As Chunk
        Dim BearingType As Chunk
        Dim NumberBearing_Title As Chunk
        Dim NumberBearings As Chunk
        Dim QtyBearing As Decimal
        Dim MechAddInfoTitle As Chunk
        Dim MechAddInfo As Chunk

        Dim MechsDescNULL As Boolean = True

        ' One unit is shared by all four measurements. Any state other than the microns radio
        ' being checked means mils.
        If MechMicrons_RadioButton.Checked = True Then
            MechUnit = "um"
        Else
            MechUnit = "mils"
        End If

        ' The test is Length > 0, so text made only of spaces still counts as filled and is
        ' printed.
        If MechAccuracy_TextBox.Text.Length > 0 Then
            MechAccuracy_Title = New Chunk("精确度 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            MechAccuracy = New Chunk(MechAccuracy_TextBox.Text & " " & MechUnit & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(MechAccuracy_Title)
            ParagraphChunk.Add(MechAccuracy)
            MechsDescNULL = False
        End If

        If MechFlatness_TextBox.Text.Length > 0 Then
            MechFlatNess_Title = New Chunk("平整度 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            MechFlatNess = New Chunk(MechFlatness_TextBox.Text & " " & MechUnit & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(MechFlatNess_Title)
            ParagraphChunk.Add(MechFlatNess)
            MechsDescNULL = False
        End If

        If MechStraightness_TextBox.Text.Length > 0 Then
            MechStraightness_Title = New Chunk("直度 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            MechStraightness = New Chunk(MechStraightness_TextBox.Text & " " & MechUnit & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(MechStraightness_Title)
            ParagraphChunk.Add(MechStraightness)
            MechsDescNULL = False
        End If

        If MechRepeatability_TextBox.Text.Length > 0 Then
            MechRepeatability_Title = New Chunk("重复精度 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            MechRepeatability = New Chunk(MechRepeatability_TextBox.Text & " " & MechUnit & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(MechRepeatability_Title)
            ParagraphChunk.Add(MechRepeatability)
            MechsDescNULL = False
        End If

        ' The bearing type and the number of linear guides print only when the combo box shows
        ' something other than its Chinese "not selected" entry. The count is tied to the type, so
        ' with no type chosen it is skipped even if the numeric box is non-zero.
        If Not Bearing_Type_ComboBox.Text = "未选择" Then

            BearingType_Title = New Chunk("轴承类型 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            BearingType = New Chunk(Bearing_Type_ComboBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(BearingType_Title)
            ParagraphChunk.Add(BearingType)
            MechsDescNULL = False

            NumberBearing_Title = New Chunk("直线导轨数量 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            QtyBearing = noBearings_NumericUpDown.Value
            NumberBearings = New Chunk(QtyBearing.ToString() & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(NumberBearing_Title)
            ParagraphChunk.Add(NumberBearings)
            MechsDescNULL = False

        End If

        ' The extra-information title ends with a line break, so the free text starts on its own
        ' line, unlike the other pairs.
        If MechDetails_TextBox.Text.Length > 0 Then

            MechAddInfoTitle = New Chunk("其他机器信息 : " & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            MechAddInfo = New Chunk(MechDetails_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(MechAddInfoTitle)
            ParagraphChunk.Add(MechAddInfo)
            MechsDescNULL = False

        End If

        MechDesc.AddElement(ParagraphChunk)
        Return MechsDescNULL


    End Function

    ''' <summary>
    ''' Fills the electrical section with the selected drive, the encoder and their manual links,
    ''' all under Chinese labels. Returns True when none of the four entries applied. The paragraph
    ''' is added to the cell in every case.
    ''' </summary>
    Public Function genElectDesc(ByRef ElectDesc As pdf.PdfPCell) As Boolean

        Dim ElectDescNULL As Boolean = True
        Dim ParagraphChunk As New Paragraph

        Dim ServoSizing_Title As Chunk
        Dim ServoSizing As Chunk
        Dim ServoSizingURL_Title As Chunk
        Dim ServoSizingURL As Chunk
        Dim EncoderSizing_Title As Chunk
        Dim EncoderSizing As Chunk
        Dim EncoderSizingURL_Title As Chunk
        Dim EncoderSizingURL As Chunk

        ' Each of the four entries is tested on its own, so a manual URL can print without the
        ' matching product name, and the other way round.
        If ServoDrive_TextBox.Text.Length > 0 Then

            ServoSizing_Title = New Chunk("入选控制器 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            ServoSizing = New Chunk(ServoDrive_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(ServoSizing_Title)
            ParagraphChunk.Add(ServoSizing)
            ElectDescNULL = False
        End If

        ' A URL line prints only when the box differs from the built-in default address and holds
        ' more than one character. An untouched default or a single-character entry is skipped.
        ' And does not short-circuit, so both sides are evaluated.
        If ServoDriveURL_TextBox.Text <> "http://www.motion-vendor.example" And ServoDriveURL_TextBox.Text.Length > 1 Then

            ServoSizingURL_Title = New Chunk("控制器使用手册 URL : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            ' The link is printed smaller (8 pt), underlined and blue. SetAnchor makes the chunk a
            ' clickable link in the PDF that targets the same text it shows.
            ServoSizingURL = New Chunk(ServoDriveURL_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 8, iTextSharp.text.Font.UNDERLINE, iTextSharp.text.BaseColor.BLUE))
            ServoSizingURL.SetAnchor(ServoDriveURL_TextBox.Text)
            ParagraphChunk.Add(ServoSizingURL_Title)
            ParagraphChunk.Add(ServoSizingURL)
            ElectDescNULL = False
        End If


        If Encoder_TextBox.Text.Length > 0 Then

            EncoderSizing_Title = New Chunk("编码器 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            EncoderSizing = New Chunk(Encoder_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
            ParagraphChunk.Add(EncoderSizing_Title)
            ParagraphChunk.Add(EncoderSizing)
            ElectDescNULL = False
        End If

        ' This uses the same default-address and length test as the drive URL, applied to the
        ' encoder's box.
        If EncoderURL_TextBox.Text <> "http://www.motion-vendor.example" And EncoderURL_TextBox.Text.Length > 1 Then

            EncoderSizingURL_Title = New Chunk("编码器使用手册 URL : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
            EncoderSizingURL = New Chunk(EncoderURL_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 8, iTextSharp.text.Font.UNDERLINE, iTextSharp.text.BaseColor.BLUE))
            EncoderSizingURL.SetAnchor(EncoderURL_TextBox.Text)
            ParagraphChunk.Add(EncoderSizingURL_Title)
            ParagraphChunk.Add(EncoderSizingURL)
            ElectDescNULL = False
        End If

        ElectDesc.AddElement(ParagraphChunk)
        Return ElectDescNULL
    End Function

    ''' <summary>
    ''' Shows the panel of each product ticked for the quotation and hides the others, and sets
    ''' the pictures the report takes. Called at Load and for each overall pick with Nothing, so it
    ''' ignores its arguments.
    ''' </summary>
    Private Sub RFQrefresh_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFQMotor_CheckBox.CheckedChanged, RFQServodrive_CheckBox.CheckedChanged, RFQEncoder_CheckBox.CheckedChanged, RFQMC_CheckBox.CheckedChanged, RFQres2_RadioButton.CheckedChanged
        ' Panel visibility follows the check boxes directly, so unticking a product hides its
        ' panel without clearing what is in it. The encoder box controls both Panel6 and Panel10.
        Panel6.Visible = RFQEncoder_CheckBox.Checked
        Panel10.Visible = RFQEncoder_CheckBox.Checked
        Panel9.Visible = RFQServodrive_CheckBox.Checked
        Panel8.Visible = RFQMC_CheckBox.Checked
        RFQres2_TextBox.Enabled = RFQres2_RadioButton.Checked
        ' The motor name prefers ComboBox2 when it has any text and falls back to ComboBox1
        ' otherwise. An unticked motor empties the box.
        TextBox1.Text = If(RFQMotor_CheckBox.Checked, If(ComboBox2.Text <> "", ComboBox2.Text, ComboBox1.Text), "")
        ' The report picture is given the same Image object as the preview rather than a newly
        ' loaded file.
        Re_Motor_PictureBox.Image = If(RFQMotor_CheckBox.Checked, Pre_Motor_PictureBox.Image, Nothing)
        ' Each picture is read from picPath, with null.png used when the product is unticked.
        ' Backslashes are turned into forward slashes, which Windows path handling accepts.
        ' Image.FromFile keeps the file open for as long as the Image lives.
        Drive_PictureBox.Image = System.Drawing.Image.FromFile((picPath & If(RFQServodrive_CheckBox.Checked, "\Control.png", "\null.png")).Replace("\", "/"))
        Encoder_PictureBox.Image = System.Drawing.Image.FromFile((picPath & If(RFQEncoder_CheckBox.Checked, "\encoder.png", "\null.png")).Replace("\", "/"))
        Controler_PictureBox.Image = System.Drawing.Image.FromFile((picPath & If(RFQMC_CheckBox.Checked, "\CI.png", "\null.png")).Replace("\", "/"))
    End Sub

    ''' <summary>
    ''' Reloads Drive_PictureBox from disk according to the servodrive check box, then embeds that
    ''' picture in the given cell. Disposing the old Image first releases the file and GDI memory it
    ''' held before the reference is replaced. Always returns True.
    ''' </summary>
    Public Function genServodriveImage(ByRef ServodriveImage As pdf.PdfPCell) As Boolean

        Dim image As iTextSharp.text.Image = Nothing

        If Drive_PictureBox.Image IsNot Nothing Then Drive_PictureBox.Image.Dispose()
        If RFQServodrive_CheckBox.Checked = True Then
            Drive_PictureBox.Image = System.Drawing.Image.FromFile((picPath & "\Control.png").Replace("\", "/"))
        Else
            Drive_PictureBox.Image = System.Drawing.Image.FromFile((picPath & "\null.png").Replace("\", "/"))
        End If


        ' iTextSharp builds its PDF image from the byte array that ImageBytes returns for the
        ' picture in BMP format.
        image = iTextSharp.text.Image.GetInstance(ImageBytes(Drive_PictureBox.Image, System.Drawing.Imaging.ImageFormat.Bmp))

        ' ScaleToFit keeps the aspect ratio and fits the image inside 540 x 305 points. A 1080 x
        ' 610 image becomes 540 x 305. A 1000 x 250 image becomes 540 x 135, because the width is
        ' the tighter bound (0.54 against 1.22).
        image.ScaleToFit(540, 305)

        Dim table As New PdfPTable(4)

        ServodriveImage.AddElement(image)

        Return True

    End Function

    ''' <summary>
    ''' Follows the same steps as genServodriveImage for Encoder_PictureBox, using encoder.png when
    ''' the encoder box is ticked and null.png otherwise. Always returns True.
    ''' </summary>
    Public Function genEncoderImage(ByRef ServodriveImage As pdf.PdfPCell) As Boolean

        Dim image As iTextSharp.text.Image = Nothing

        If Encoder_PictureBox.Image IsNot Nothing Then Encoder_PictureBox.Image.Dispose()
        If RFQEncoder_CheckBox.Checked = True Then
            Encoder_PictureBox.Image = System.Drawing.Image.FromFile((picPath & "\encoder.png").Replace("\", "/"))
        Else
            Encoder_PictureBox.Image = System.Drawing.Image.FromFile((picPath & "\null.png").Replace("\", "/"))
        End If

        image = iTextSharp.text.Image.GetInstance(ImageBytes(Encoder_PictureBox.Image, System.Drawing.Imaging.ImageFormat.Bmp))

        image.ScaleToFit(540, 305)

        Dim table As New PdfPTable(4)
        ServodriveImage.AddElement(image)


        Return True

    End Function

    ''' <summary>
    ''' Follows the same steps for Controler_PictureBox, using CI.png when RFQMC_CheckBox is ticked
    ''' and null.png otherwise. Always returns True.
    ''' </summary>
    Public Function genControlerImage(ByRef ServodriveImage As pdf.PdfPCell) As Boolean

        Dim image As iTextSharp.text.Image = Nothing

        If Controler_PictureBox.Image IsNot Nothing Then Controler_PictureBox.Image.Dispose()
        If RFQMC_CheckBox.Checked = True Then
            Controler_PictureBox.Image = System.Drawing.Image.FromFile((picPath & "\CI.png").Replace("\", "/"))
        Else
            Controler_PictureBox.Image = System.Drawing.Image.FromFile((picPath & "\null.png").Replace("\", "/"))
        End If

        image = iTextSharp.text.Image.GetInstance(ImageBytes(Controler_PictureBox.Image, System.Drawing.Imaging.ImageFormat.Bmp))

        image.ScaleToFit(540, 305)

        Dim table As New PdfPTable(4)
        ServodriveImage.AddElement(image)


        Return True

    End Function

    ''' <summary>
    ''' Writes the drive recommendation, its application remarks and the manual reference, with
    ''' labels chosen by language. All three lines print even when their boxes are empty. Returns
    ''' False on every call.
    ''' </summary>
    Public Function genServodrive(ByRef CustDesc As pdf.PdfPCell) As Boolean


        Dim DriveRecommendtitle As Chunk
        Dim DriveRecommend As Chunk

        Dim Driveremarktitle As Chunk
        Dim Driveremark As Chunk

        Dim UserManualURLtitle As Chunk
        Dim UserManualURL As Chunk

        Dim ParagraphTable As New Paragraph

        If LanguageToolStripBtn.Text = "English Version" Then

            DriveRecommendtitle = New Chunk("驱动器推荐 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        Else
            DriveRecommendtitle = New Chunk("Driver Recommend : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        End If


        DriveRecommend = New Chunk(txtDriveer.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(DriveRecommendtitle)
        ParagraphTable.Add(DriveRecommend)

        If LanguageToolStripBtn.Text = "English Version" Then
            Driveremarktitle = New Chunk("应用描述 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        Else

            Driveremarktitle = New Chunk("Application Description : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        End If

        Driveremark = New Chunk(rtxtDriver.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(Driveremarktitle)
        ParagraphTable.Add(Driveremark)

        If LanguageToolStripBtn.Text = "English Version" Then

            UserManualURLtitle = New Chunk("用户手册 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        Else
            UserManualURLtitle = New Chunk("User's Manual : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        End If


        ' The manual entry is the label's visible text, printed in normal black type without
        ' SetAnchor. Here, unlike in genElectDesc, it is not a clickable link.
        UserManualURL = New Chunk(LinkLabelDriver.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(UserManualURLtitle)
        ParagraphTable.Add(UserManualURL)
        CustDesc.AddElement(ParagraphTable)

        Return False


    End Function

    ''' <summary>
    ''' The encoder counterpart reads Encoder_TextBox, rtxtEncoder and EncoderURL_TextBox. Since
    ''' there is no default-address test here, the URL prints even when it still holds the address
    ''' that genElectDesc skips. Returns False.
    ''' </summary>
    Public Function genEncoder(ByRef CustDesc As pdf.PdfPCell) As Boolean


        Dim EncoderRecommendtitle As Chunk
        Dim EncoderRecommend As Chunk

        Dim Encoderremarktitle As Chunk
        Dim Encoderremark As Chunk

        Dim UserManualURLtitle As Chunk
        Dim UserManualURL As Chunk

        Dim ParagraphTable As New Paragraph

        If LanguageToolStripBtn.Text = "English Version" Then

            EncoderRecommendtitle = New Chunk("编码器推荐 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        Else
            EncoderRecommendtitle = New Chunk("Encoder Recommend : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        End If


        EncoderRecommend = New Chunk(Encoder_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(EncoderRecommendtitle)
        ParagraphTable.Add(EncoderRecommend)

        If LanguageToolStripBtn.Text = "English Version" Then
            Encoderremarktitle = New Chunk("应用描述 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        Else

            Encoderremarktitle = New Chunk("Application Description : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        End If

        Encoderremark = New Chunk(rtxtEncoder.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(Encoderremarktitle)
        ParagraphTable.Add(Encoderremark)

        If LanguageToolStripBtn.Text = "English Version" Then

            UserManualURLtitle = New Chunk("用户手册 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        Else
            UserManualURLtitle = New Chunk("User's Manual : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        End If


        UserManualURL = New Chunk(EncoderURL_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(UserManualURLtitle)
        ParagraphTable.Add(UserManualURL)
        CustDesc.AddElement(ParagraphTable)

        Return False


    End Function


    ''' <summary>
    ''' The controller block takes its name and manual from ServoDrive_TextBox and
    ''' ServoDriveURL_TextBox, the same boxes genElectDesc prints as the selected controller. Its
    ''' remarks come from rtxtControler. All three lines always print, and the function returns
    ''' False.
    ''' </summary>
    Public Function genControler(ByRef CustDesc As pdf.PdfPCell) As Boolean


        Dim ControlerRecommendtitle As Chunk
        Dim ControlerRecommend As Chunk

        Dim Controlerremarktitle As Chunk
        Dim Controlerremark As Chunk

        Dim UserManualURLtitle As Chunk
        Dim UserManualURL As Chunk

        Dim ParagraphTable As New Paragraph

        If LanguageToolStripBtn.Text = "English Version" Then

            ControlerRecommendtitle = New Chunk("控制器推荐 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        Else
            ControlerRecommendtitle = New Chunk("Controller Recommend : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        End If


        ControlerRecommend = New Chunk(ServoDrive_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(ControlerRecommendtitle)
        ParagraphTable.Add(ControlerRecommend)

        If LanguageToolStripBtn.Text = "English Version" Then
            Controlerremarktitle = New Chunk("应用描述 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        Else

            Controlerremarktitle = New Chunk("Application Description : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        End If

        Controlerremark = New Chunk(rtxtControler.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(Controlerremarktitle)
        ParagraphTable.Add(Controlerremark)

        If LanguageToolStripBtn.Text = "English Version" Then

            UserManualURLtitle = New Chunk("用户手册 : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        Else
            UserManualURLtitle = New Chunk("User's Manual : ", New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        End If


        UserManualURL = New Chunk(ServoDriveURL_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(UserManualURLtitle)
        ParagraphTable.Add(UserManualURL)
        CustDesc.AddElement(ParagraphTable)

        Return False


    End Function

    ''' <summary>
    ''' Builds the customer block at 12 pt: company, country, engineer name, job title, phone and
    ''' email, with labels switched by language. Every line prints even when its box is empty,
    ''' giving a bold title followed by a blank value. Returns False.
    ''' </summary>
    Public Function genCompanyDesc(ByRef CustDesc As pdf.PdfPCell) As Boolean


        Dim CompanyNameTitle As Chunk
        Dim CompanyName As Chunk

        Dim CustomerNameTitle As Chunk
        Dim CustomerName As Chunk

        Dim CompanyCountryTitle As Chunk
        Dim CompanyCountry As Chunk

        Dim CustTitleTitle As Chunk
        Dim CustTitle As Chunk

        Dim CustContactTitle As Chunk
        Dim CustContact As Chunk

        Dim CustEmailtitle As Chunk
        Dim CustEmail As Chunk

        Dim ParagraphTable As New Paragraph

        If LanguageToolStripBtn.Text = "English Version" Then

            CompanyNameTitle = New Chunk("公司名称 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        Else
            CompanyNameTitle = New Chunk("Company Name : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        End If


        CompanyName = New Chunk(CompanyName_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(CompanyNameTitle)
        ParagraphTable.Add(CompanyName)

        If LanguageToolStripBtn.Text = "English Version" Then
            CompanyCountryTitle = New Chunk("国家 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        Else

            CompanyCountryTitle = New Chunk("Country : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        End If

        CompanyCountry = New Chunk(CompanyCountry_ComboBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(CompanyCountryTitle)
        ParagraphTable.Add(CompanyCountry)

        If LanguageToolStripBtn.Text = "English Version" Then

            CustomerNameTitle = New Chunk("工程师姓名 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        Else
            CustomerNameTitle = New Chunk("Engineer Name : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        End If


        CustomerName = New Chunk(CustName_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(CustomerNameTitle)
        ParagraphTable.Add(CustomerName)

        If LanguageToolStripBtn.Text = "English Version" Then
            CustTitleTitle = New Chunk("职务 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        Else

            CustTitleTitle = New Chunk("Title : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        End If

        CustTitle = New Chunk(CustTitle_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(CustTitleTitle)
        ParagraphTable.Add(CustTitle)

        If LanguageToolStripBtn.Text = "English Version" Then
            CustContactTitle = New Chunk("联系电话 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        Else

            CustContactTitle = New Chunk("Contact NO. : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))

        End If

        ' The phone is assembled as "(+" area code ") " number. An area code of "49" and a number
        ' of "1234567" print "(+49) 1234567". An empty area code still leaves "(+) " in front of
        ' the number.
        CustContact = New Chunk("(+" & CustAreaCode_TextBox.Text & ") " & CustContact_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(CustContactTitle)
        ParagraphTable.Add(CustContact)


        If LanguageToolStripBtn.Text = "English Version" Then

            CustEmailtitle = New Chunk("邮箱地址 : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        Else
            CustEmailtitle = New Chunk("Email Address : ", New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK))
        End If

        CustEmail = New Chunk(CustEmail_TextBox.Text & vbNewLine, New iTextSharp.text.Font(ChineseFont, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))

        ParagraphTable.Add(CustEmailtitle)
        ParagraphTable.Add(CustEmail)

        CustDesc.AddElement(ParagraphTable)
        Return False

    End Function

    ''' <summary>
    ''' Writes a one-row, three-column borderless table whose centre cell holds the subheader in
    ''' Helvetica 10. A 3 pt white space is written before and after it for vertical spacing. Unlike
    ''' the gen* functions it adds straight to the Document, which iTextSharp accepts only while the
    ''' document is open. Where the call is made therefore fixes where the header appears.
    ''' </summary>
    Private Sub template_dateheader(ByRef document As iTextSharp.text.Document, ByVal subheader As String)

        Dim mDefaultCell As iTextSharp.text.pdf.PdfPCell

        Dim tableTitle As New iTextSharp.text.pdf.PdfPTable(3)
        Dim PDFcellTitle As pdf.PdfPCell

        PDFcellTitle = New pdf.PdfPCell

        tableTitle.DefaultCell.BorderWidth = 0.0!

        PDFcellTitle.HasBorder(0)
        PDFcellTitle.BorderWidth = 0.0!
        PDFcellTitle.BackgroundColor = BaseColor.WHITE
        PDFcellTitle.VerticalAlignment = Element.ALIGN_MIDDLE
        PDFcellTitle.HorizontalAlignment = Element.ALIGN_CENTER

        mDefaultCell = New pdf.PdfPCell

        mDefaultCell.HasBorder(0)
        mDefaultCell.BorderWidth = 0.0!
        mDefaultCell.BorderWidth = 0.0!
        mDefaultCell.BackgroundColor = BaseColor.WHITE

        Dim chunk1 As iTextSharp.text.Chunk

        chunk1 = New Chunk(subheader, iTextSharp.text.FontFactory.GetFont("Helvetica", 10, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK))
        ' Elements added with AddElement follow their own alignment, not the cell's, so the
        ' subheader sits right-aligned within the centre cell despite the cell's centre setting.
        Dim paragraph1 As New Paragraph(chunk1) With {.Alignment = Element.ALIGN_RIGHT}

        PDFcellTitle.AddElement(paragraph1)

        ' The same blank cell object fills both outer columns. With no border and a white
        ' background, these show only as side margins.
        tableTitle.AddCell(mDefaultCell)
        tableTitle.AddCell(PDFcellTitle)
        tableTitle.AddCell(mDefaultCell)

        ' SetWidths takes relative widths. The centre column gets 400 of 424 parts, about 94% of
        ' the table width, leaving about 3% on each side.
        Dim icolumn As Int32() = {12, 400, 12}

        tableTitle.SetWidths(icolumn)
        Dim Newchunk1 As New Chunk


        ' White 3 pt text is invisible, so this chunk only adds a small gap. The same instance is
        ' added before and after the table.
        Newchunk1 = New Chunk(" ", FontFactory.GetFont("Helvetica", 3, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.WHITE))

        document.Add(Newchunk1)

        document.Add(tableTitle)

        document.Add(Newchunk1)

    End Sub
End Class
