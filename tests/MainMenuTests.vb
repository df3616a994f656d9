''' <summary>
''' Each of the main menu's three buttons is clicked while the window it opens is set to close as
''' soon as it shows. The test then checks that no message box appeared and that the three windows
''' showed in click order.
''' </summary>
Public Class MainMenuTests
    <Fact>
    Public Sub EachButtonOpensItsWindow()
        Dim menu = MyProject.Forms.MainMenu
        menu.Show()
        Dim shown As New List(Of String)
        CloseWhenShown(MyProject.Forms.Catalogue, shown)
        CloseWhenShown(MyProject.Forms.MotorSizer_Dialog, shown)
        CloseWhenShown(MyProject.Forms.Rotary_Catalog, shown)
        Dim messages = DismissDialogs(Sub()
                                          menu.Catalog.PerformClick()
                                          menu.MotorSizer_Button.PerformClick()
                                          menu.RotaryCatalog_Button.PerformClick()
                                      End Sub)
        Assert.Empty(messages)
        menu.Close()
        Assert.Equal({"Catalogue", "MotorSizer_Dialog", "Rotary_Catalog"}, shown.ToArray())
    End Sub
End Class
