''' <summary>
''' Shows a fixed change log: on load, the grid gets blank rows, the first six are filled with
''' hard-coded entries, and any active cell edit is refreshed so the filled values show.
''' </summary>
Public Class FormRevise

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub FormRevise_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Appends 20 blank rows, and only indices 0 to 5 are filled below, so the rest stay empty.
        ' The grid must already have at least five columns, or Cells(4) throws.
        Me.DataGridView1.Rows.Add(20)

        ' Each entry puts a version label in column 0, a contact in column 1, date text in column
        ' 2 and notes in column 4; column 3 is never set.
        Me.DataGridView1.Rows(0).Cells(0).Value = "V2.11"
        Me.DataGridView1.Rows(0).Cells(1).Value = "developer@company.example"
        Me.DataGridView1.Rows(0).Cells(2).Value = "2019/04/03"
        Me.DataGridView1.Rows(0).Cells(4).Value = "Add TotalMovingMass prompt message;  Revise the Force Constant as N/Arms;Individual Profile and Overall Profile Motor Para synchronization "

        Me.DataGridView1.Rows(1).Cells(0).Value = "V2.12"
        Me.DataGridView1.Rows(1).Cells(1).Value = "developer@company.example"
        Me.DataGridView1.Rows(1).Cells(2).Value = "2019/05/13"
        Me.DataGridView1.Rows(1).Cells(4).Value = "AJM series Inductance data update ！"

        Me.DataGridView1.Rows(2).Cells(0).Value = "V2.13"
        Me.DataGridView1.Rows(2).Cells(1).Value = "developer@company.example"
        Me.DataGridView1.Rows(2).Cells(2).Value = "2019/05/27"
        Me.DataGridView1.Rows(2).Cells(4).Value = "ACM-D-S2 data update ！"

        ' Repeats the previous row's version label, so labels are not unique per row.
        Me.DataGridView1.Rows(3).Cells(0).Value = "V2.13"
        Me.DataGridView1.Rows(3).Cells(1).Value = "developer@company.example"
        Me.DataGridView1.Rows(3).Cells(2).Value = "2019/06/20"
        Me.DataGridView1.Rows(3).Cells(4).Value = "ACM data update ！"

        Me.DataGridView1.Rows(4).Cells(0).Value = "V2.14"
        Me.DataGridView1.Rows(4).Cells(1).Value = "developer@company.example"
        Me.DataGridView1.Rows(4).Cells(2).Value = "2019/06/28"
        Me.DataGridView1.Rows(4).Cells(4).Value = "Add ACM4-S2-Y46 ACM4-S3-Y52 Motor Data ！"

        Me.DataGridView1.Rows(5).Cells(0).Value = "V2.15"
        Me.DataGridView1.Rows(5).Cells(1).Value = "developer@company.example"
        Me.DataGridView1.Rows(5).Cells(2).Value = "2019/08/02"
        Me.DataGridView1.Rows(5).Cells(4).Value = "Update AXD400-155 Motor Data ！"

        ' EditOnEnter may already be editing cell (0,0), begun by Rows.Add before the values were
        ' set: show the cell's value in its editing box, or leaving the cell writes "" back.
        Me.DataGridView1.RefreshEdit()
    End Sub

End Class
