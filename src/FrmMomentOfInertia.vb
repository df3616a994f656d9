''' <summary>
''' Computes mass and moment of inertia for three solid parts (a disc turning about its own axis, a
''' rectangular block and a tube) from sizes typed in mm, using 7800 kg/m^3 when rdbSteel is checked
''' and 2700 otherwise. Clicking a tree node picks the shape's hidden tab and diagram, and
''' TextChanged handlers recompute the current part into the m1/J1 labels; the block and tube
''' handlers also keep their results in module-level structs. btnAdd appends a 14-cell grid row, and
''' the RowsAdded and RowsRemoved handlers sum cells 3 and 5 into the mass and inertia totals. btnOK
''' copies one of those totals into MotorSizer_Dialog and closes the form.
''' </summary>
Public Class FrmMomentOfInertia
    ''' <summary>
    ''' Only the disc formulas use this field, while the tube uses Math.PI, so disc and tube results
    ''' differ slightly past the seventh significant digit.
    ''' </summary>
    Private PI As Double = 3.1415926
    ''' <summary>
    ''' This holds the block's inputs in metres (mm x 0.001), plus the derived volume, mass and J
    ''' for the next Add.
    ''' </summary>
    Private Structure SquareStruct
        ''' <summary>
        ''' The block's inertia uses only X: J = m*X^2/12, so Y and Z affect J only through the
        ''' mass.
        ''' </summary>
        Public X As Double
        Public Y As Double
        Public Z As Double
        Public Density As Double
        Public Volume As Double
        Public Mass As Double
        Public e As Double
        Public j As Double
    End Structure
    ''' <summary>
    ''' This holds the tube's outer diameter, inner diameter and length in metres (mm x 0.001),
    ''' plus the derived values for the next Add.
    ''' </summary>
    Private Structure PerpendicularStruct
        Public ExDiameter As Double
        Public InDiameter As Double
        Public Length As Double
        Public Density As Double
        Public Volume As Double
        Public Mass As Double
        Public e As Double
        Public j As Double
    End Structure

    ''' <summary>
    ''' Each image load appends a file name to this path and turns every backslash into a forward
    ''' slash. btnOK sets it to "" just before closing.
    ''' </summary>
    Dim picPath As String = Application.StartupPath + "\Images"
    Dim FRM_SIZER As MotorSizer_Dialog
    ''' <summary>
    ''' The summing handlers declare their own local rowNo, which hides this field.
    ''' </summary>
    Dim rowNo As Integer = 0

    ''' <summary>
    ''' These structs are written field by field. If a later conversion throws, the fields set
    ''' before it keep their new values and the rest keep older ones.
    ''' </summary>
    Dim m_Perpendicular As PerpendicularStruct
    Dim m_square As SquareStruct

    Private Sub FrmMomentOfInertia_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        FRM_SIZER = New MotorSizer_Dialog
        ' btnAdd writes 14 values a row: index, shape, then label/value pairs.
        DataGridView1.ColumnCount = 14

        ' With a fixed 1x1 item size the tab headers are barely visible, so the tree view is the
        ' way pages are switched.
        Me.TabControl1.SizeMode = TabSizeMode.Fixed
        Me.TabControl1.ItemSize = New System.Drawing.Size(1, 1)
        picShow.Image = Image.FromFile((picPath + "\1-inertia.png").Replace("\", "/"))
        Me.TabControl1.SelectedIndex = 0

        ' The form caption decides which diagram is loaded: this exact Chinese title gets the
        ' plain image, and any other title gets the -en image.
        If Me.Text = "计算转动惯量" Then
            Me.PictureBox1.Image = Image.FromFile((picPath + "\112.png").Replace("\", "/"))
        Else
            PictureBox1.Image = Image.FromFile((picPath + "\112-en.png").Replace("\", "/"))

        End If

        TreeView1.ExpandAll()

        ' FormFont runs last, so its English captions and "0" texts replace whatever the designer
        ' set.
        FormFont()

    End Sub
    ''' <summary>
    ''' Assigning "0" to the input boxes raises their TextChanged handlers, so the m1/J1 labels can
    ''' be rewritten while this runs.
    ''' </summary>
    Private Sub FormFont()

        Dim font As New System.Drawing.Font("Calibri", 9.2)
        Me.Font = font
        btnOk.Text = "OK"
        btnOk.Font = font
        btnAdd.Text = "Add"
        btnAdd.Font = font
        Button1.Font = font
        Button1.Text = "Delete"
        Label18.Text = "kg.m^2"
        Label18.Font = font
        Label12.Text = "kg.m^2"
        Label12.Font = font
        lblJSum.Text = "0"
        lblJSum.Font = font
        Label16.Text = "kg"
        Label16.Font = font
        lblJ1.Text = "0"
        lblJ1.Font = font
        lblMassSum.Text = "0"
        lblMassSum.Font = font
        Label11.Text = "kg"
        Label11.Font = font
        Label14.Text = "J Sum of moments of inertia"
        Label14.Font = font
        lblm1.Text = "0"
        lblm1.Font = font
        Label13.Text = "m Sum of mass"
        Label13.Font = font
        Label8.Text = "J1"
        Label7.Text = "m1"
        GroupBox2.Text = "Eccentricity Configration"
        e.Text = "0"
        Label19.Text = "e"
        Label6.Text = "mm"
        Label5.Text = "Distance of Centre of Gravity  to Rotary Axis"
        GroupBox1.Text = "Density(kg/m^3)"
        rdbAlu.Text = "2.7-60*10^-3(Aluminium)"
        rdbSteel.Text = "(7.8-59)*10^-3(Steel)"
        h_Thickness_nm.Text = "0"
        d_Diameter_nm.Text = "0"
        Label4.Text = "mm"
        Label3.Text = "mm"
        Label2.Text = "h-Thickness"
        Label1.Text = "d-Diameter"
        Label25.Text = "mm"
        Label23.Text = "mm"
        Label20.Text = "mm"
        Label24.Text = "z-Heigt"
        Label22.Text = "y-Width"
        Label21.Text = "x-Length"
        Label26.Text = "mm"
        Label27.Text = "mm"
        Label28.Text = "mm"
        Label29.Text = "L-Length"
        Label30.Text = "d1-Internal-diameter"
        Label31.Text = "d0-External-diameter"
        TreeView1.Font = New Font("宋体", 12, System.Drawing.FontStyle.Bold, GraphicsUnit.Point, CType(134, Byte))
        txtyWidth.Text = "0"
        txtzHeight.Text = "0"
        txtxLength.Text = "0"
        txtExDiameter.Text = "0"
        txtInDiameter.Text = "0"
        txtLength.Text = "0"
    End Sub

    Private Sub btnRotary_Click(sender As System.Object, e As System.EventArgs)
        ' Does the same as clicking the tree's Rotary node.
        picShow.Image = Image.FromFile((picPath + "\1-inertia.png").Replace("\", "/"))
        Me.TabControl1.SelectedIndex = 0
    End Sub

    Private Sub btnSquare_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub btnPerpendicular_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click

        ' Clearing the path has no visible effect because the form closes right after.
        picPath = ""


        ' The totals are written to the default instance of MotorSizer_Dialog, not to FRM_SIZER.
        ' The labels hold what the row handlers last computed. In DDR mode the mass box is the
        ' load inertia plus the rotor inertia kept in TextBox5, which the next DDR pick subtracts.
        If MotorSizer_Dialog.Motor_Type_ComboBox.Text = "DDR" Then
            ' The sum is a Double that VB converts to text implicitly. For example, J total 0.0015
            ' with 0.0002 in TextBox5 gives 0.0017. CDbl throws if either text is not numeric.
            MotorSizer_Dialog.Mass_TextBox.Text = CDbl(lblJSum.Text) + CDbl(MotorSizer_Dialog.TextBox5.Text)
        Else
            MotorSizer_Dialog.Mass_TextBox.Text = lblMassSum.Text
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Recomputes the disc on each diameter edit. Any conversion failure is caught and ignored,
    ''' which leaves the labels as they were.
    ''' </summary>
    Private Sub d_Diameter_ValueChanged(sender As System.Object, e As System.EventArgs) Handles d_Diameter_nm.TextChanged

        Try
            ' Or does not short-circuit, but both tests are only string comparisons. Text of "0.0"
            ' still passes and gives mass 0.
            If d_Diameter_nm.Text.Trim() = "" Or d_Diameter_nm.Text.Trim() = "0" Then Exit Sub

            Dim density As Double = 0
            Dim Mass As Double
            Dim d As Double
            Dim h As Double
            Dim sectionArea As Double
            Dim j As Double


            If rdbSteel.Checked = True Then
                density = 7800.0
            Else
                density = 2700.0
            End If

            ' Both sizes are mm, scaled by 0.001. With d=100 and h=20 you get 0.1 and 0.02. Mass
            ' is 3.1415926*0.05^2*0.02*7800, about 1.2252, and J = m*r^2/2, about 0.0015315.
            d = Convert.ToDouble(d_Diameter_nm.Text) * 0.001
            h = Convert.ToDouble(h_Thickness_nm.Text) * 0.001


            sectionArea = PI * (d / 2) * (d / 2) * h
            Mass = density * sectionArea
            lblm1.Text = Mass.ToString("0.00000")
            lblJ1.Text = (Mass * (d / 2) * (d / 2) * 0.5).ToString("0.00000")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub h_Thickness_ValueChanged(sender As System.Object, e As System.EventArgs) Handles h_Thickness_nm.TextChanged
        Try

            If h_Thickness_nm.Text.Trim() = "" Then Exit Sub

            Dim density As Double = 0
            Dim Mass As Double
            Dim d As Double
            Dim h As Double
            Dim sectionArea As Double
            Dim j As Double


            If rdbSteel.Checked = True Then
                density = 7800.0
            Else
                density = 2700.0
            End If

            d = Convert.ToDouble(d_Diameter_nm.Text) * 0.001
            h = Convert.ToDouble(h_Thickness_nm.Text) * 0.001


            sectionArea = PI * (d / 2) * (d / 2) * h
            Mass = density * sectionArea
            lblm1.Text = Mass.ToString("0.00000")
            lblJ1.Text = (Mass * (d / 2) * (d / 2) * 0.5).ToString("0.00000")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds one row for the shape on the selected tab. Tabs 3 and 4 add nothing, but the totals are
    ''' still summed again.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click

        If Me.TabControl1.SelectedIndex = 0 Then
            Dim j As Double = 0.0
            Dim density As Double = 0
            Dim eccentricity As Double = 0
            Dim d As Double
            Dim h As Double
            Dim sectionArea As Double
            Dim Mass As Double


            If rdbSteel.Checked = True Then
                density = 7800.0
            Else
                density = 2700.0
            End If

            ' This branch has no Try, so non-numeric text in either disc box raises its error out
            ' of the click handler.
            d = Convert.ToDouble(d_Diameter_nm.Text) * 0.001
            h = Convert.ToDouble(h_Thickness_nm.Text) * 0.001


            sectionArea = PI * (d / 2) * (d / 2) * h
            Mass = density * sectionArea
            j = Mass * (d / 2) * (d / 2) * 0.5

            lblm1.Text = Mass.ToString("0.00000")
            lblJ1.Text = j.ToString("0.00000")

            ' Row layout: cell 0 is the new row's index, cell 1 is the shape name, then
            ' label/value pairs. The mass is in cell 3 and J in cell 5, which the summing handlers
            ' read. d and h are stored in metres.
            DataGridView1.Rows.Add(DataGridView1.NewRowIndex, "Rotary", _
                                      "m1=", Mass.ToString(), "J1=", j.ToString, _
                                      "e=", eccentricity.ToString(), " Density(kg/m^3)=", density.ToString(), _
                                      "d=", d.ToString(), "h=", h.ToString)

        ElseIf Me.TabControl1.SelectedIndex = 1 Then

            ' The Square and Perpendicular rows are built from the structs that the TextChanged
            ' handlers fill; each is run again first, so the material now chosen is used.
            txtxLength_TextChanged(Nothing, Nothing)
            ' Y and Z share one cell as "Y/Z" text, in metres.
            DataGridView1.Rows.Add(DataGridView1.NewRowIndex, "Square", _
                                     "m1=", m_square.Mass.ToString(), "J1=", m_square.j.ToString, _
                                     "e=", m_square.e.ToString(), " Density(kg/m^3)=", m_square.Density.ToString(), _
                                     "Y/Z=", m_square.Y.ToString() + "/" + m_square.Z.ToString, "X=", m_square.X.ToString)

        ElseIf Me.TabControl1.SelectedIndex = 2 Then

            ' Recomputes the tube from the three text boxes and the current material before its
            ' row is added.
            txtExDiameter_TextChanged(Nothing, Nothing)
            DataGridView1.Rows.Add(DataGridView1.NewRowIndex, "Perpendicular", _
                                      "m1=", m_Perpendicular.Mass.ToString(), "J1=", m_Perpendicular.j.ToString, _
                                      "e=", m_Perpendicular.e.ToString(), " Density(kg/m^3)=", m_Perpendicular.Density.ToString, _
                                      "d=", m_Perpendicular.ExDiameter.ToString() + "/" + m_Perpendicular.InDiameter.ToString, "L=", m_Perpendicular.Length.ToString)

        End If
        ' RowsAdded may run before the new row's values are stored, so the totals are summed again.
        DataGridView1_RowsAdded(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Removes the selected row. When there is no current row, the resulting exception is caught
    ''' and nothing happens. RowsRemoved then sums the totals again.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            Me.DataGridView1.Rows.RemoveAt(Me.DataGridView1.CurrentRow.Index)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Node text must match exactly. Report Generator and Performance Curves switch to tabs 3 and 4
    ''' without changing the diagram.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(sender As System.Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        Dim str As String = e.Node.Text

        If str = "Rotary" Then
            Me.TabControl1.SelectedIndex = 0
            picShow.Image = Image.FromFile((picPath + "\1-inertia.png").Replace("\", "/"))

        ElseIf str = "Square" Then
            picShow.Image = Image.FromFile((picPath + "\2-inertia.png").Replace("\", "/"))
            Me.TabControl1.SelectedIndex = 1
        ElseIf str = "Perpendicular" Then
            picShow.Image = Image.FromFile((picPath + "\3-inertia.png").Replace("\", "/"))
            Me.TabControl1.SelectedIndex = 2
        ElseIf str = "Report Generator" Then
            Me.TabControl1.SelectedIndex = 3
        ElseIf str = "Performance Curves" Then
            Me.TabControl1.SelectedIndex = 4

        End If

    End Sub

    ''' <summary>
    ''' Cells hold strings from ToString, and late binding converts them to Double when they are
    ''' compared and added. Rows with masses 1.2252 and 9.189 give a mass total of 10.4142.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(sender As System.Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        lblMassSum.Text = ""
        Dim Mass As Double = 0.0
        Dim j As Double = 0.0
        Dim rowNo As Integer

        ' The local rowNo starts at 0, so this tests only the first row's mass. When that mass is
        ' 0, both totals show 0 even if other rows hold values.
        If DataGridView1.Rows(rowNo).Cells(3).Value <> 0 Then
            For rowNo = 0 To DataGridView1.RowCount() - 1
                Mass += DataGridView1.Rows(rowNo).Cells(3).Value
                j += DataGridView1.Rows(rowNo).Cells(5).Value
            Next
        End If
        lblMassSum.Text = Mass.ToString()
        lblJSum.Text = j.ToString()
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As System.Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        lblMassSum.Text = ""
        Dim Mass As Double = 0.0
        Dim j As Double = 0.0
        Dim rowNo As Integer

        ' This uses the same cell 3 and cell 5 layout as the RowsAdded handler, so the totals are
        ' rebuilt after each delete. The grid has no rows yet while its columns are being added.
        If DataGridView1.RowCount = 0 Then Exit Sub
        If DataGridView1.Rows(rowNo).Cells(3).Value <> 0 Then
            For rowNo = 0 To DataGridView1.RowCount() - 1
                Mass += DataGridView1.Rows(rowNo).Cells(3).Value
                j += DataGridView1.Rows(rowNo).Cells(5).Value
            Next
        End If
        lblMassSum.Text = Mass.ToString()
        lblJSum.Text = j.ToString()
    End Sub

    Private Sub FrmMomentOfInertia_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close releases the form and the images it loaded.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Handles all three tube boxes. Each text is trimmed and multiplied by 0.001 through implicit
    ''' string-to-Double conversion. Blank or non-numeric text throws, and the exception is ignored.
    ''' </summary>
    Private Sub txtExDiameter_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtExDiameter.TextChanged, txtInDiameter.TextChanged, txtLength.TextChanged
        Try
            m_Perpendicular.ExDiameter = txtExDiameter.Text.Trim() * 0.001
            m_Perpendicular.InDiameter = txtInDiameter.Text.Trim() * 0.001
            m_Perpendicular.Length = txtLength.Text.Trim() * 0.001

            ' Density is read when one of these boxes changes and again when the row is added.
            If rdbSteel.Checked = True Then
                m_Perpendicular.Density = 7800.0
            Else
                m_Perpendicular.Density = 2700.0
            End If


            ' This is the tube volume L*pi*(d0^2-d1^2)/4. With 100, 50 and 200 mm it becomes 0.1,
            ' 0.05 and 0.2, so the volume is about 0.0011781, the steel mass about 9.189, and J =
            ' m*L^2/12 about 0.03063.
            m_Perpendicular.Volume = m_Perpendicular.Length * Math.PI * (m_Perpendicular.ExDiameter * m_Perpendicular.ExDiameter - m_Perpendicular.InDiameter * m_Perpendicular.InDiameter) / 4
            m_Perpendicular.Mass = m_Perpendicular.Density * m_Perpendicular.Volume
            ' Uses J = m*L^2/12, so the diameters affect J only through the mass.
            m_Perpendicular.j = m_Perpendicular.Mass * m_Perpendicular.Length * m_Perpendicular.Length / 12

            ' Unlike the disc, these labels are not rounded to five decimals.
            lblm1.Text = m_Perpendicular.Mass.ToString()
            lblJ1.Text = m_Perpendicular.j.ToString()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles the three block boxes. For example, X=200, Y=50, Z=20 mm gives 0.2*0.05*0.02 =
    ''' 0.0002 m^3, a steel mass of 1.56 kg and J = 1.56*0.04/12 = 0.0052.
    ''' </summary>
    Private Sub txtxLength_TextChanged(sender As Object, e As EventArgs) Handles txtxLength.TextChanged, txtyWidth.TextChanged, _
                 txtzHeight.TextChanged


        Try
            m_square.X = txtxLength.Text.Trim() * 0.001
            m_square.Y = txtyWidth.Text.Trim() * 0.001
            m_square.Z = txtzHeight.Text.Trim() * 0.001

            If rdbSteel.Checked = True Then
                m_square.Density = 7800.0
            Else
                m_square.Density = 2700.0
            End If

            m_square.Volume = m_square.X * m_square.Y * m_square.Z
            m_square.Mass = m_square.Density * m_square.Volume
            m_square.j = m_square.Mass * m_square.X * m_square.X / 12

            lblm1.Text = m_square.Mass.ToString()
            lblJ1.Text = m_square.j.ToString()

        Catch ex As Exception

        End Try

    End Sub
End Class
