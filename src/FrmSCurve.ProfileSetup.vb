' Keeps the input grids of the S-curve form laid out and routes tree-view clicks to its tabs.
' Clicking a node picks a tab by the node's text; the Velocity Profile node sets the profile combo
' box, and that box's change handler rebuilds dgvVelocityProfile1 as a triangular grid (four rows)
' or a trapezoidal grid (six rows). dgvVelocityProfile2 is laid out separately as three repeated
' blocks of quantities. Any edit in dgvAxisDesign copies its first three values into m_loadParam.
' All grid data lives at fixed row and column positions, so code reading a grid depends on the
' layout last built.
Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

#Region " REGION : : VARIABLE i.e. Member variable, Local variable"
#End Region

#Region " METHOND : : Commom"
    ''' <summary>
    ''' Rebuilds dgvVelocityProfile1 from scratch for the triangular case, one row per quantity,
    ''' with the label in column 0 and the unit in column 3. Because the rows are cleared first, any
    ''' values typed earlier are lost whenever the profile type is switched.
    ''' </summary>
    Private Sub initVelocityTriangularProfile()
        dgvVelocityProfile1.Rows.Clear()
        dgvVelocityProfile1.Rows.Add(4)
        dgvVelocityProfile1.Rows(0).Cells(0).Value = "Velocity"
        dgvVelocityProfile1.Rows(1).Cells(0).Value = "TravelTime"
        dgvVelocityProfile1.Rows(2).Cells(0).Value = "TravelDistance"
        dgvVelocityProfile1.Rows(3).Cells(0).Value = "Dwell Time"

        ' Columns 1 and 2 are both value columns and start at zero; column 3 holds the unit text.
        ' Column 1 takes the user's entries, so its zeros are strings like those in initAxisDesign.
        dgvVelocityProfile1.Rows(0).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(1).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(2).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(3).Cells(1).Value = "0"

        dgvVelocityProfile1.Rows(0).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(1).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(2).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(3).Cells(2).Value = 0

        ' Velocity is labelled "mpers" here, while dgvVelocityProfile2 uses "m/s" for the same
        ' unit, so code that matches unit text must accept both.
        dgvVelocityProfile1.Rows(0).Cells(3).Value = "mpers"
        dgvVelocityProfile1.Rows(1).Cells(3).Value = "s"
        dgvVelocityProfile1.Rows(2).Cells(3).Value = "m"
        dgvVelocityProfile1.Rows(3).Cells(3).Value = "s"

        ' Set the column's with.
        dgvVelocityProfile1.Columns(0).Width = 100
        dgvVelocityProfile1.Columns(1).Width = 80
        dgvVelocityProfile1.Columns(2).Width = 80
        dgvVelocityProfile1.Columns(3).Width = 70
    End Sub

    ''' <summary>
    ''' Uses the same layout as the triangular grid, but with Acc Time and Dec Time inserted at rows
    ''' 3 and 4. Dwell Time therefore moves from row 3 to row 5, so anything that reads rows by
    ''' index must know which profile was built last.
    ''' </summary>
    Private Sub initVelocityTrapezoidalProfile()
        dgvVelocityProfile1.Rows.Clear()
        dgvVelocityProfile1.Rows.Add(6)
        dgvVelocityProfile1.Rows(0).Cells(0).Value = "Velocity"
        dgvVelocityProfile1.Rows(1).Cells(0).Value = "TravelTime"
        dgvVelocityProfile1.Rows(2).Cells(0).Value = "TravelDistance"
        dgvVelocityProfile1.Rows(3).Cells(0).Value = "Acc Time"
        dgvVelocityProfile1.Rows(4).Cells(0).Value = "Dec Time"
        dgvVelocityProfile1.Rows(5).Cells(0).Value = "Dwell Time"

        ' As in the triangular grid, column 1 gets string zeros and column 2 gets numeric zeros.
        dgvVelocityProfile1.Rows(0).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(1).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(2).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(3).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(4).Cells(1).Value = "0"
        dgvVelocityProfile1.Rows(5).Cells(1).Value = "0"

        dgvVelocityProfile1.Rows(0).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(1).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(2).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(3).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(4).Cells(2).Value = 0
        dgvVelocityProfile1.Rows(5).Cells(2).Value = 0

        dgvVelocityProfile1.Rows(0).Cells(3).Value = "mpers"
        dgvVelocityProfile1.Rows(1).Cells(3).Value = "s"
        dgvVelocityProfile1.Rows(2).Cells(3).Value = "m"
        dgvVelocityProfile1.Rows(3).Cells(3).Value = "s"
        dgvVelocityProfile1.Rows(4).Cells(3).Value = "s"
        dgvVelocityProfile1.Rows(5).Cells(3).Value = "s"

        ' Set the column's with.
        dgvVelocityProfile1.Columns(0).Width = 100
        dgvVelocityProfile1.Columns(1).Width = 80
        dgvVelocityProfile1.Columns(2).Width = 80
        dgvVelocityProfile1.Columns(3).Width = 70
    End Sub

    ''' <summary>
    ''' Creates 35 rows holding three identical six-row blocks that start at rows 0, 7 and 14. Rows
    ''' 6 and 13 stay blank between the blocks, and rows 20 to 34 are left empty. Only the label and
    ''' unit columns are filled, so value columns 1 and 2 stay empty until edited.
    ''' </summary>
    Private Sub initVelocityTimedgvVelocityProfile2()
        dgvVelocityProfile2.Rows.Clear()
        dgvVelocityProfile2.Rows.Add(35)
        dgvVelocityProfile2.Rows(0).Cells(0).Value = "Initial Velocity"
        dgvVelocityProfile2.Rows(1).Cells(0).Value = "Final Velocity"
        dgvVelocityProfile2.Rows(2).Cells(0).Value = "Duration"
        dgvVelocityProfile2.Rows(3).Cells(0).Value = "Acceleration"
        dgvVelocityProfile2.Rows(4).Cells(0).Value = "TravelDistance"
        dgvVelocityProfile2.Rows(5).Cells(0).Value = "Load Weight Applied"

        dgvVelocityProfile2.Rows(0).Cells(3).Value = "m/s"
        dgvVelocityProfile2.Rows(1).Cells(3).Value = "m/s"
        dgvVelocityProfile2.Rows(2).Cells(3).Value = "s"
        dgvVelocityProfile2.Rows(3).Cells(3).Value = "m/s/s"
        dgvVelocityProfile2.Rows(4).Cells(3).Value = "m"
        dgvVelocityProfile2.Rows(5).Cells(3).Value = "kg"

        ' Each block is offset by 7 rows: quantity n of block k sits at row 7k + n. For example,
        ' Duration in the third block is at row 14 + 2 = 16.
        dgvVelocityProfile2.Rows(7).Cells(0).Value = "Initial Velocity"
        dgvVelocityProfile2.Rows(8).Cells(0).Value = "Final Velocity"
        dgvVelocityProfile2.Rows(9).Cells(0).Value = "Duration"
        dgvVelocityProfile2.Rows(10).Cells(0).Value = "Acceleration"
        dgvVelocityProfile2.Rows(11).Cells(0).Value = "TravelDistance"
        dgvVelocityProfile2.Rows(12).Cells(0).Value = "Load Weight Applied"

        dgvVelocityProfile2.Rows(7).Cells(3).Value = "m/s"
        dgvVelocityProfile2.Rows(8).Cells(3).Value = "m/s"
        dgvVelocityProfile2.Rows(9).Cells(3).Value = "s"
        dgvVelocityProfile2.Rows(10).Cells(3).Value = "m/s/s"
        dgvVelocityProfile2.Rows(11).Cells(3).Value = "m"
        dgvVelocityProfile2.Rows(12).Cells(3).Value = "kg"

        dgvVelocityProfile2.Rows(14).Cells(0).Value = "Initial Velocity"
        dgvVelocityProfile2.Rows(15).Cells(0).Value = "Final Velocity"
        dgvVelocityProfile2.Rows(16).Cells(0).Value = "Duration"
        dgvVelocityProfile2.Rows(17).Cells(0).Value = "Acceleration"
        dgvVelocityProfile2.Rows(18).Cells(0).Value = "TravelDistance"
        dgvVelocityProfile2.Rows(19).Cells(0).Value = "Load Weight Applied"

        dgvVelocityProfile2.Rows(14).Cells(3).Value = "m/s"
        dgvVelocityProfile2.Rows(15).Cells(3).Value = "m/s"
        dgvVelocityProfile2.Rows(16).Cells(3).Value = "s"
        dgvVelocityProfile2.Rows(17).Cells(3).Value = "m/s/s"
        dgvVelocityProfile2.Rows(18).Cells(3).Value = "m"
        dgvVelocityProfile2.Rows(19).Cells(3).Value = "kg"


        ' Set the column's with.
        dgvVelocityProfile2.Columns(0).Width = 120
        dgvVelocityProfile2.Columns(1).Width = 80
        dgvVelocityProfile2.Columns(2).Width = 80
        dgvVelocityProfile2.Columns(3).Width = 70
    End Sub

#End Region


#Region " EVENT : : TreeView1"

    ''' <summary>
    ''' Node text is compared exactly and case-sensitively; a node whose text matches no case
    ''' changes nothing.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        Dim strRoot As String = e.Node.Text
        Select Case strRoot
            Case "Axis Design"
                TabControl1.SelectedIndex = 0
            Case "Velocity Profile"
                TabControl1.SelectedIndex = 1
                ' Setting SelectedIndex raises SelectedIndexChanged only when the index actually
                ' changes. The first visit therefore builds the triangular grid, but later clicks
                ' while it is already 1 keep the values entered.
                cbVelocityTriangularProfile.SelectedIndex = 1

            Case "Motor Selection"
                TabControl1.SelectedIndex = 2
                ' calJerkAndForce runs on every click of this node, after the tab has switched.
                calJerkAndForce()

            Case "Report Generator"
                TabControl1.SelectedIndex = 3
                ' GrenReport runs on every click of this node, after switching to tab 3.
                GrenReport()

            Case "Performance Curves"
                TabControl1.SelectedIndex = 4

        End Select
    End Sub
#End Region

    Private Sub initMotorListDgdview()
    End Sub

    ''' <summary>
    ''' Index 1 builds the triangular grid and index 0 the trapezoidal grid; any other index, such
    ''' as -1 for no selection, leaves the grid as it is.
    ''' </summary>
    Private Sub cbVelocityTriangularProfile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVelocityTriangularProfile.SelectedIndexChanged
        Try
            If cbVelocityTriangularProfile.SelectedIndex = 1 Then
                initVelocityTriangularProfile()
            ElseIf cbVelocityTriangularProfile.SelectedIndex = 0 Then
                initVelocityTrapezoidalProfile()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fires for an edit in any cell, and all three load values are read again each time, not just
    ''' the one that changed.
    ''' </summary>
    Private Sub dgvAxisDesign_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAxisDesign.CellValueChanged
        ' Requires at least four rows, one more than the three rows read below.
        If dgvAxisDesign.Rows.Count > 3 Then
            Try
                ' CDbl turns "0" into 0.0 and an empty (Nothing) cell into 0. A non-numeric entry
                ' throws InvalidCastException and stops the updates partway: if row 1 holds "abc",
                ' loadMass is already updated while loadFriction and loadAPPAngle keep their
                ' previous values.
                m_loadParam.loadMass = CDbl(dgvAxisDesign.Rows(0).Cells(1).Value)
                m_loadParam.loadFriction = CDbl(dgvAxisDesign.Rows(1).Cells(1).Value)
                m_loadParam.loadAPPAngle = CDbl(dgvAxisDesign.Rows(2).Cells(1).Value)
            Catch ex As InvalidCastException

            End Try
        End If
    End Sub
End Class
