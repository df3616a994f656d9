''' <summary>
''' Each button opens one form modally through its My.Forms default instance, blocking this menu
''' until that dialog closes.
''' </summary>
Public Class MainMenu

    Private Sub Catalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Catalog.Click
        My.Forms.Catalogue.ShowDialog()
    End Sub

    Private Sub MotorSizer_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotorSizer_Button.Click
        My.Forms.MotorSizer_Dialog.ShowDialog()
    End Sub

    Private Sub RotaryCatalog_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotaryCatalog_Button.Click
        ' Default instances are reused, so a reopened dialog may keep earlier entries.
        My.Forms.Rotary_Catalog.ShowDialog()
    End Sub
End Class
