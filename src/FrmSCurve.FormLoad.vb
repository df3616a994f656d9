' Prepares the form on load by showing an image, expanding the tree, shrinking the tab headers to
' almost nothing, filling the axis design grid and then setting up the velocity profile.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Drawing.Printing
Imports ZedGraph
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

    Private Sub FrmSCurve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Backslashes become forward slashes so the path also resolves where "/" is the separator;
        ' FromFile throws if the file is missing.
        PictureBox1.Image = System.Drawing.Image.FromFile((picPath & "\112-en.png").Replace("\", "/"))
        TreeView1.ExpandAll()
        TabControl1.SizeMode = TabSizeMode.Fixed
        ' In Fixed mode every tab header takes this 1x1 size, leaving the tab strip all but
        ' invisible.
        TabControl1.ItemSize = New Size(1, 1)
        initAxisDesign()
        initVelocityTimedgvVelocityProfile2()
    End Sub

    Private Sub initAxisDesign()
        ' Rows 0 to 2 below are these three new rows only if the grid started empty.
        dgvAxisDesign.Rows.Add(3)
        dgvAxisDesign.Rows(0).Cells(0).Value = "Mass"
        dgvAxisDesign.Rows(1).Cells(0).Value = "Friction"
        dgvAxisDesign.Rows(2).Cells(0).Value = "Application Angle"
        ' The defaults are strings, as typed values are: Mono parses what the user types with the
        ' converter of the value the cell holds, so an Integer zero would refuse "0.5".
        dgvAxisDesign.Rows(0).Cells(1).Value = "0"
        dgvAxisDesign.Rows(1).Cells(1).Value = "0"
        dgvAxisDesign.Rows(2).Cells(1).Value = "0"
        dgvAxisDesign.Rows(0).Cells(2).Value = "kg"
        dgvAxisDesign.Rows(1).Cells(2).Value = "N"
        dgvAxisDesign.Rows(2).Cells(2).Value = "。"
        dgvAxisDesign.Columns.Item(0).Width = 200
        dgvAxisDesign.Columns.Item(1).Width = 200
        dgvAxisDesign.Columns.Item(2).Width = 100
    End Sub


End Class
