''' <summary>
''' The sizer's usage hints, shown by Instructions_Button_Click: a label with the steps and an OK
''' button that closes the dialog.
''' </summary>
Public Class Instructions_Dialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents OK_Button As New System.Windows.Forms.Button

    Public Sub New()
        Dim hints As New System.Windows.Forms.Label
        hints.Dock = System.Windows.Forms.DockStyle.Fill
        hints.Padding = New System.Windows.Forms.Padding(10)
        hints.Text = "1. Enter the machine and axis names." & vbCrLf & _
            "2. Choose the motion type and the profile shape." & vbCrLf & _
            "3. Enter two of velocity, distance and time, then the mass, friction and other loads." & vbCrLf & _
            "4. Save the profile; add a new profile for each further move." & vbCrLf & _
            "5. Choose the motor family and pick a recommended motor." & vbCrLf & _
            "6. Size all saved profiles on the overall page, fill in the RFQ page, then save the project or write the PDF report."
        OK_Button.Text = "OK"
        OK_Button.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Text = "Instructions"
        Me.ClientSize = New System.Drawing.Size(480, 220)
        Me.Controls.Add(hints)
        Me.Controls.Add(OK_Button)
        Me.AcceptButton = OK_Button
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
