Imports GarbeNor.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module FormTestHelp
    ''' <summary>Closes the form as soon as it is shown, so that a ShowDialog returns.</summary>
    Public Sub CloseWhenShown(ByVal form As Form, ByVal shown As List(Of String))
        AddHandler form.Shown, Sub(s, e)
                                   shown.Add(form.GetType().Name)
                                   form.BeginInvoke(New MethodInvoker(AddressOf form.Close))
                               End Sub
    End Sub
End Module

Public Class MainMenuTests
    <Fact>
    Public Sub EachButtonOpensItsWindow()
        Dim menu = MyProject.Forms.MainMenu
        menu.Show()
        Dim shown As New List(Of String)
        CloseWhenShown(MyProject.Forms.Catalogue, shown)
        CloseWhenShown(MyProject.Forms.MotorSizer_Dialog, shown)
        CloseWhenShown(MyProject.Forms.Rotary_Catalog, shown)
        menu.Catalog.PerformClick()
        menu.MotorSizer_Button.PerformClick()
        menu.RotaryCatalog_Button.PerformClick()
        menu.Close()
        Assert.Equal({"Catalogue", "MotorSizer_Dialog", "Rotary_Catalog"}, shown.ToArray())
    End Sub
End Class
