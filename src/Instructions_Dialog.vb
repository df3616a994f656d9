''' <summary>
''' The sizer's instructions window, shown by Instructions_Button_Click, which no control calls:
''' a plain form with no content of its own.
''' </summary>
Public Class Instructions_Dialog
    Inherits System.Windows.Forms.Form
End Class
