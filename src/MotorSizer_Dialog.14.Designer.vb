Partial Class MotorSizer_Dialog
     Inherits System.Windows.Forms.Form

     Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
End Class
