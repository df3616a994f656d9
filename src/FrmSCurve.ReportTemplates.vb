' Builds sections of a PDF report with iTextSharp and flags the form's customer-entry fields while
' they are empty. template_SizedMotor writes one four-column table row holding a motor picture
' picked by type prefix, the specification text and the actual application values.
' template_subheader writes a gray banner table with blank space around it. Both append straight
' to the Document passed in, so the caller must have opened it and decides the order in which
' sections appear. The TextChanged and SelectedIndexChanged handlers recolor their own control
' yellow or white on each change, and closing the form disposes it.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports ZedGraph

Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the load and motion values of one move as plain Doubles; no units are fixed here, so
    ''' any code that fills or reads it must agree on them.
    ''' </summary>
    Private Structure loadParam
        Public loadMass As Double
        Public loadFriction As Double
        Public loadAPPAngle As Double
        Public loadVelocity As Double
        Public loadDistance As Double
        Public loadTravelTime As Double 'Total travel time
        Public loadAcc As Double
        Public loadDec As Double
        Public loadAccTime As Double
        Public loadDecTime As Double
        Public loadDwellTime As Double

        Public loadJerk As Double
        Public loadFrms As Double
        Public loadFpeak As Double
    End Structure

    ''' <summary>
    ''' Lays out the sized-motor block: spec1 goes in the left text cell, while spec2, a second
    ''' heading and spec2b stack in the right cell; warning lines may be prepended to spec1 first.
    ''' </summary>
    Private Sub template_SizedMotor(ByRef document As iTextSharp.text.Document, ByVal spec1 As String, ByVal spec2 As String, ByVal spec2b As String, ByVal MotorType As String)

        'Write cells
        Dim pcell As PdfPCell
        Dim pcellLeft, pcellRight, pcellGap As PdfPCell
        Dim motorPic As iTextSharp.text.Image = Nothing

        'Get Picture based upon MotorType
        If MotorType.StartsWith("AUM") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AUM.png")
        ElseIf MotorType.StartsWith("AWM") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AUM.png")
        ElseIf MotorType.StartsWith("AHM") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AUM.png")
        ElseIf MotorType.StartsWith("AXD") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AXD.jpg")
        ElseIf MotorType.StartsWith("ACM") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ACM.png")
        ElseIf MotorType.StartsWith("AVA") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AVA.png")
        ElseIf MotorType.StartsWith("AVM") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AVM.png")
        ElseIf MotorType.StartsWith("ADR") And Mid(MotorType, 8, 1) = "A" Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ADR-A.png")
        ElseIf MotorType.StartsWith("ADR") And Mid(MotorType, 8, 1) = "B" Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ADR-B.png")
        ElseIf MotorType.StartsWith("ADR") And Mid(MotorType, 8, 1) = "P" Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ADR-P.png")
        ElseIf MotorType.StartsWith("AXD") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\AXD.jpg")
        ElseIf MotorType.StartsWith("ATR") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ATR.png")
        ElseIf MotorType.StartsWith("ACD") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ACD.png")
        ElseIf MotorType.StartsWith("ACW") Then
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\ACW.png")
        Else
            motorPic = iTextSharp.text.Image.GetInstance(picPath & "\null.png")
        End If
        ' ScaleToFit keeps the aspect ratio inside a 140 by 105 box, so pictures of any size fit
        ' the first column.
        motorPic.ScaleToFit(140, 105)

        'Start a table @ Postion 1
        Dim myTable As PdfPTable
        myTable = New PdfPTable(4)

        'Write cells
        pcell = New PdfPCell()
        pcell.HasBorder(0)
        pcell.BorderWidth = 0

        pcell.AddElement(motorPic)

        Dim bcolor As BaseColor
        bcolor = BaseColor.BLACK
        ' Each marker found in either values string prepends its own warning; when both are
        ' present the short-travel warning ends up on top because it is prepended last.
        If spec2.Contains("型号过低") Or spec2b.Contains("型号过低") Then
            spec1 = "警告: 电机型号过低" & Environment.NewLine & spec1
            bcolor = BaseColor.BLACK
        End If
        If spec2.Contains("太短") Or spec2b.Contains("太短") Then
            spec1 = "警告: 行程太短!" & Environment.NewLine & spec1
            bcolor = BaseColor.BLACK
        End If

        ' The heading is its own Chunk in a separate paragraph, so its larger font does not carry
        ' into the spec text below it.
        Dim tagline As New Chunk("Motor Specifications" & Environment.NewLine, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))


        pcellLeft = New PdfPCell()
        pcellLeft.HasBorder(0)
        pcellLeft.BorderWidth = 0
        pcellLeft.BackgroundColor = New iTextSharp.text.BaseColor(237, 237, 237)
        Dim line1 As New Chunk(spec1, New Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        pcellLeft.AddElement(New Paragraph(tagline))
        pcellLeft.AddElement(New Paragraph(line1))


        Dim tagline2 As New Chunk(Environment.NewLine & "Motor Actual Application Values" & Environment.NewLine, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))


        pcellRight = New PdfPCell()
        pcellRight.HasBorder(0)
        pcellRight.BorderWidth = 0
        pcellRight.BackgroundColor = New iTextSharp.text.BaseColor(237, 237, 237)
        Dim line2 As New Chunk(spec2, New Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        Dim line2b As New Chunk(spec2b, New Font(ChineseFont, 10, iTextSharp.text.Font.NORMAL, BaseColor.BLACK))
        ' Order inside the right cell is spec2, then the second heading, then spec2b, which is why
        ' tagline2 starts with a line break.
        pcellRight.AddElement(New Paragraph(line2))
        pcellRight.AddElement(New Paragraph(tagline2))
        pcellRight.AddElement(New Paragraph(line2b))


        'white gap
        pcellGap = New PdfPCell()
        pcellGap.HasBorder(0)
        pcellGap.BorderWidth = 0
        pcellGap.BackgroundColor = BaseColor.WHITE
        pcellGap.AddElement(New Chunk(" ", New Font(ChineseFont, 8, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)))

        ' Exactly four cells are added in column order so they fill the table's single row; adding
        ' or removing a cell without changing the column count breaks the row.
        myTable.AddCell(pcell)

        myTable.AddCell(pcellLeft)
        myTable.AddCell(pcellRight)

        myTable.AddCell(pcellGap)

        ' These are relative widths scaled to the table width, out of 512 in all: picture about
        ' 31%, left text 31%, right text 35% and the gap 3%; the array length must match the four
        ' columns.
        myTable.SetWidths(New Single() {160, 158, 178, 16})
        'Add table to page
        document.Add(myTable)

    End Sub

    ''' <summary>
    ''' Writes a centered gray banner with white subheader text, padded on both sides by narrow
    ''' white cells, with a blank line above and below the table.
    ''' </summary>
    Private Sub template_subheader(ByRef document As iTextSharp.text.Document, ByVal subheader As String)

        'Start a table
        Dim myTable As PdfPTable
        myTable = New PdfPTable(3)

        'Write cells
        Dim pcell As PdfPCell
        Dim pcell2 As PdfPCell

        pcell = New PdfPCell()
        myTable.DefaultCell.BorderWidth = 0
        pcell.HasBorder(0)
        pcell.BorderWidth = 0
        pcell.BackgroundColor = BaseColor.GRAY
        pcell.VerticalAlignment = PdfCell.ALIGN_MIDDLE
        pcell.HorizontalAlignment = PdfCell.ALIGN_CENTER

        pcell2 = New PdfPCell()
        pcell2.HasBorder(0)
        pcell2.BorderWidth = 0
        pcell2.BorderWidth = 0
        pcell2.BackgroundColor = BaseColor.WHITE

        Dim chk As Chunk
        chk = New Chunk(subheader, New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))
        pcell.AddElement(chk)

        ' Thirteen cells go into three columns: the first row is white, banner, white, the next
        ' nine make three blank white rows below the banner, and one cell is left over.
        myTable.AddCell(pcell2)

        myTable.AddCell(pcell)

        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)
        myTable.AddCell(pcell2)

        ' Relative widths 12:400:12 give the banner column about 94% of the table width (400 of
        ' 424).
        myTable.SetWidths(New Integer() {12, 400, 12})

        'Add table to page
        Dim chk2 As Chunk
        chk2 = New Chunk()

        ' A single white space chunk adds vertical spacing without visible text; the same instance
        ' is added before and after the table.
        chk2 = New Chunk(" ", New Font(ChineseFont, 15, iTextSharp.text.Font.NORMAL, BaseColor.WHITE))
        document.Add(chk2)
        document.Add(myTable)
        document.Add(chk2)


    End Sub

    Private Sub CustmerInfo()

    End Sub

    ''' <summary>
    ''' Disposing on close frees the form and its controls, so this instance cannot be shown again
    ''' afterward.
    ''' </summary>
    Private Sub FrmSCurve_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Yellow marks the field as still empty; the check runs on every text change, so it turns
    ''' white as soon as one character is typed.
    ''' </summary>
    Private Sub CompanyName_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyName_TextBox.TextChanged
        If CompanyName_TextBox.Text.Length <= 0 Then
            CompanyName_TextBox.BackColor = Drawing.Color.Yellow
        Else
            CompanyName_TextBox.BackColor = Drawing.Color.White
        End If

    End Sub

    Private Sub CustName_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustName_TextBox.TextChanged
        If CustName_TextBox.Text.Length <= 0 Then
            CustName_TextBox.BackColor = Drawing.Color.Yellow
        Else
            CustName_TextBox.BackColor = Drawing.Color.White
        End If
    End Sub
    Private Sub CustTitle_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustTitle_TextBox.TextChanged
        If CustTitle_TextBox.Text.Length <= 0 Then
            CustTitle_TextBox.BackColor = Drawing.Color.Yellow
        Else
            CustTitle_TextBox.BackColor = Drawing.Color.White
        End If
    End Sub
    ''' <summary>
    ''' SelectedIndex -1 (nothing chosen) and 0 (the first item) both turn yellow, so the first
    ''' entry is not counted as a choice; index 2, for example, turns the box white.
    ''' </summary>
    Private Sub CompanyCountry_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyCountry_ComboBox.SelectedIndexChanged
        If CompanyCountry_ComboBox.SelectedIndex <= 0 Then
            CompanyCountry_ComboBox.BackColor = Drawing.Color.Yellow
        Else
            CompanyCountry_ComboBox.BackColor = Drawing.Color.White
        End If
    End Sub

End Class
