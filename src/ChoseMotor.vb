''' <summary>
''' Toggles which group boxes a motor-choice form shows, depending on the radio button picked. rbAum
''' and rbAcm show the cooling, environment and run-method boxes; rbVoice shows only the structure
''' box; rbSuperSonic shows only the contact box. Each button has both a Click and a CheckedChanged
''' handler with identical bodies, so every handler sets all five boxes and the last one to run
''' fixes the layout.
''' </summary>
Public Class ChoseMotor
    

    ''' <summary>
    ''' The voice option shows only the structure box.
    ''' </summary>
    Private Sub RadioButton3_Click(sender As Object, e As EventArgs) Handles rbVoice.Click
        gbCoolMethod.Visible = False
        gbEnvirment.Visible = False
        gbRunMethod.Visible = False
        gbStructure.Visible = True
        gbContactUS.Visible = False
    End Sub

    Private Sub rbAum_Click(sender As Object, e As EventArgs) Handles rbAum.Click
        gbCoolMethod.Visible = True
        gbEnvirment.Visible = True
        gbRunMethod.Visible = True
        gbStructure.Visible = False
        gbContactUS.Visible = False

    End Sub

    Private Sub rbAcm_Click(sender As Object, e As EventArgs) Handles rbAcm.Click
        gbCoolMethod.Visible = True
        gbEnvirment.Visible = True
        gbRunMethod.Visible = True
        gbStructure.Visible = False
        gbContactUS.Visible = False
    End Sub

    ''' <summary>
    ''' The SuperSonic option hides all the option groups and leaves only the contact box.
    ''' </summary>
    Private Sub rbShenbo_Click(sender As Object, e As EventArgs) Handles rbSuperSonic.Click
        gbCoolMethod.Visible = False
        gbEnvirment.Visible = False
        gbRunMethod.Visible = False
        gbStructure.Visible = False
        gbContactUS.Visible = True
    End Sub

    ''' <summary>
    ''' This repeats the Click handler, so a change made by keyboard or code gives the same layout
    ''' as a click; edit both copies together.
    ''' </summary>
    Private Sub rbAum_CheckedChanged(sender As Object, e As EventArgs) Handles rbAum.CheckedChanged
        gbCoolMethod.Visible = True
        gbEnvirment.Visible = True
        gbRunMethod.Visible = True
        gbStructure.Visible = False
        gbContactUS.Visible = False
    End Sub

    Private Sub rbAcm_CheckedChanged(sender As Object, e As EventArgs) Handles rbAcm.CheckedChanged
        gbCoolMethod.Visible = True
        gbEnvirment.Visible = True
        gbRunMethod.Visible = True
        gbStructure.Visible = False
        gbContactUS.Visible = False
    End Sub

    Private Sub rbVoice_CheckedChanged(sender As Object, e As EventArgs) Handles rbVoice.CheckedChanged
        gbCoolMethod.Visible = False
        gbEnvirment.Visible = False
        gbRunMethod.Visible = False
        gbStructure.Visible = True
        gbContactUS.Visible = False
    End Sub

    Private Sub rbSuperSonic_CheckedChanged(sender As Object, e As EventArgs) Handles rbSuperSonic.CheckedChanged
        gbCoolMethod.Visible = False
        gbEnvirment.Visible = False
        gbRunMethod.Visible = False
        gbStructure.Visible = False
        gbContactUS.Visible = True
    End Sub
End Class
