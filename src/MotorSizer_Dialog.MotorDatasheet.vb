' Loads a motor's datasheet from a text file when a motor is picked in ComboBox1, and copies its
' values into the dialog's parameter boxes. A separate routine draws a default zero line on the
' force plot. The selection handler first sets Safety_Factor_var from SFactor_ComboBox. It then
' reads the file named after the motor through FileRead into a string array whose indexes are
' datasheet entries. Motor_Type_ComboBox decides which entries go to which boxes, because the
' VOICE layout stores coil geometry and thermal resistance at higher indexes than the other types.
Imports System.Math

Imports System.Windows.Forms

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Datasheets are looked up in a Motors folder under the program's startup folder, not under
    ''' the process working directory.
    ''' </summary>
    Private CurrentDirectory As String = Application.StartupPath

    ''' <summary>
    ''' Draws onto the bitmap held by PictureBox2, so PictureBox2.Image must be set before this
    ''' runs; Draw_ForceLayout runs only after the zero line is on the bitmap.
    ''' </summary>
    Private Sub Draw_ForceDefault()
        Dim g As Graphics = Graphics.FromImage(PictureBox2.Image)
        Dim MyPen As New Pen(Color.Blue, 4)
        Dim MySolidBrush As New SolidBrush(Color.Red)
        Dim MyFont As New Font("Verdana", 6, FontStyle.Bold)
        Dim MyPen2 As New Pen(Color.Black, 1)
        Dim Y_Zero As Integer
        ' The halved value is rounded when stored as Integer, so a Y of 101 gives 50, while the
        ' "0" label below uses the unrounded 50.5.
        Y_Zero = start_boundary.Y / 2
        ' The line extends 80 pixels past end_boundary.X; the 1-pixel black line drawn after it
        ' over the same span sits on top, leaving a black centre with blue edges.
        g.DrawLine(MyPen, start_boundary.X - 0, Y_Zero, end_boundary.X + 80, Y_Zero)
        g.DrawString("0", MyFont, MySolidBrush, start_boundary.X - 20, start_boundary.Y / 2)
        g.DrawLine(MyPen2, start_boundary.X, Y_Zero, end_boundary.X + 80, Y_Zero)
        MyFont.Dispose()
        MySolidBrush.Dispose()
        MyPen.Dispose()
        MyPen2.Dispose()
        g.Dispose()
        Refresh()
        Draw_ForceLayout(Nothing)



    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim Motor_Filename As String
        ' Holds entries 0 to 100; the code here reads entries 1 to 20 only.
        Dim MotorInfo(100) As String
        Dim MInfo As Integer

        Dim filename As String
        Dim line_index As Integer

        line_index = 0
        MInfo = 0

        Motor_Filename = ComboBox1.SelectedItem
        ' A selected item "M1" maps to StartupPath\Motors\M1.txt, so item text must match the file
        ' name without its extension.
        filename = CurrentDirectory + "\Motors\" + Motor_Filename + ".txt"
        'Add the default Safety Factor 1.50
        If SFactor_ComboBox.Text = "5%" Then
            Safety_Factor_var = 1.05
        ElseIf SFactor_ComboBox.Text = "10%" Then
            Safety_Factor_var = 1.1
        ElseIf SFactor_ComboBox.Text = "20%" Then
            Safety_Factor_var = 1.2
        ElseIf SFactor_ComboBox.Text = "30%" Then
            Safety_Factor_var = 1.3
        ElseIf SFactor_ComboBox.Text = "40%" Then
            Safety_Factor_var = 1.4
        ElseIf SFactor_ComboBox.Text = "50%" Then
            Safety_Factor_var = 1.5
        ElseIf SFactor_ComboBox.Text = "60%" Then
            Safety_Factor_var = 1.6
        ElseIf SFactor_ComboBox.Text = "70%" Then
            Safety_Factor_var = 1.7
        ElseIf SFactor_ComboBox.Text = "80%" Then
            Safety_Factor_var = 1.8
        ElseIf SFactor_ComboBox.Text = "90%" Then
            Safety_Factor_var = 1.9
        ElseIf SFactor_ComboBox.Text = "100%" Then
            Safety_Factor_var = 2
        ElseIf SFactor_ComboBox.Text.EndsWith("%") Then
            ' Val reads the leading number and stops at "%", so "25%" gives 1 + 25/100 = 1.25; a
            ' text of only "%" gives a factor of 1.
            Safety_Factor_var = 1 + Val(SFactor_ComboBox.Text) / 100
        Else
            ' Any other text not ending in "%", including an empty box, falls back to 1.5, the same
            ' as "50%". Every text ending in "%" maps to 1 + percent/100, so "30%" gives 1.3.
            Safety_Factor_var = 1.5
        End If

        ' The safety factor above is set even when this fails; with a missing file or an unlisted
        ' type neither branch runs and all boxes keep the previous motor's values.
        If My.Computer.FileSystem.FileExists(filename) And _
            (Motor_Type_ComboBox.Text = "ALL" Or Motor_Type_ComboBox.Text = "IRONLESS" Or _
           Motor_Type_ComboBox.Text = "IRON" Or Motor_Type_ComboBox.Text = "AUM" Or _
           Motor_Type_ComboBox.Text = "AHM" Or Motor_Type_ComboBox.Text = "AWM" Or _
           Motor_Type_ComboBox.Text = "ACM" Or Motor_Type_ComboBox.Text = "AJM" Or _
           Motor_Type_ComboBox.Text = "AKM" Or Motor_Type_ComboBox.Text = "AQM" Or _
           Motor_Type_ComboBox.Text = "DDR") Then

            ' FileRead fills MotorInfo and line_index, and the count check below decides whether
            ' the file had enough entries.
            FileRead(filename, MotorInfo, line_index)


            ' This branch reads entries up to 16, so it needs more than 16. The VOICE layout
            ' below reads entries 18 and 20, so it needs more than 20.
            If line_index > 16 Then

                PeakForce.Text = MotorInfo(1)
                ContinuousForce.Text = MotorInfo(2)
                PeakPower.Text = MotorInfo(3)
                ContinuousPower.Text = MotorInfo(4)
                PeakCurrent.Text = MotorInfo(5)
                ContinuousCurrent.Text = MotorInfo(6)
                ForceConstant.Text = MotorInfo(7)                               '"N/A" for the DDR series

                If Motor_Type_ComboBox.Text = "DDR" Then
                    'This converts the units from V.s/rad to V/Krpm
                    BackEMFConstant.Text = (CDbl(MotorInfo(8)) * 30 / PI).ToString("0.000")

                Else
                    BackEMFConstant.Text = MotorInfo(8)


                End If
                PhaseResistance.Text = MotorInfo(9)
                PhaseInductance.Text = MotorInfo(10)
                MotorConstant.Text = MotorInfo(11)
                CoilWeightB.Text = MotorInfo(12)  ' DDR Coil Outer Diameter ( mm )
                CoilLengthB.Text = MotorInfo(13)  ' DDR Coil Height ( MM )
                CoilWeightA.Text = MotorInfo(14) ' DDR CoreOuterDiameter
                CoilLengthA.Text = MotorInfo(15)

                Dim ContinousPower As Double

                ' CDbl throws InvalidCastException on a non-numeric entry, stopping the handler
                ' with the boxes above already filled.
                ContinousPower = CDbl(ContinuousPower.Text)

                ThermalResist_TextBox.Text = MotorInfo(16)
                'Kth = Inverse of Thermal Resistance W/degC
                ThermalCond_TextBox.Text = (1 / CDbl(MotorInfo(16))).ToString("0.00")

                CoilTemp_TextBox.Text = ""

                Ic_TextBox.Text = ""
                Ip_TextBox.Text = ""
                VBus_TextBox.Text = ""
                TextBox12.Text = ""
                TextBox15.Text = ""
                lblResultInfo.Text = ""

                lblResultInfo.BackColor = Color.Transparent
                lblARCMotorInfo.Text = ""

                lblARCMotorInfo.BackColor = Color.Transparent
            Else
                ' Reached when the file gave 16 or fewer entries; no box is changed.
                MsgBox("The Library Selected does not have enough data!!!")

            End If
            'This part of the program if for Motor Type is VOICE
        ElseIf My.Computer.FileSystem.FileExists(filename) And (Motor_Type_ComboBox.Text = "VOICE") Then

            FileRead(filename, MotorInfo, line_index)

            If line_index > 20 Then

                PeakForce.Text = MotorInfo(1)
                ContinuousForce.Text = MotorInfo(2)
                PeakPower.Text = MotorInfo(3)
                ContinuousPower.Text = MotorInfo(4)
                PeakCurrent.Text = MotorInfo(5)
                ContinuousCurrent.Text = MotorInfo(6)
                ForceConstant.Text = MotorInfo(7)

                If Motor_Type_ComboBox.Text = "DDR" Then
                    'This converts the units from V.s/rad to V/Krpm
                    BackEMFConstant.Text = (CDbl(MotorInfo(8)) * 30 / PI).ToString("0.000")

                Else
                    BackEMFConstant.Text = MotorInfo(8)


                End If
                PhaseResistance.Text = MotorInfo(9)
                PhaseInductance.Text = MotorInfo(10)
                MotorConstant.Text = MotorInfo(11)
                ' Entries 16, 18, 13 and 15 feed the coil boxes here, in place of 12 to 15.
                CoilWeightB.Text = MotorInfo(16)  ' VOICECOIL_ID ( mm )
                CoilLengthB.Text = MotorInfo(18)  ' VOICECOIL_H ( MM )
                CoilWeightA.Text = MotorInfo(13) ' STATOR_YOKE_W
                CoilLengthA.Text = MotorInfo(15)

                Dim ContinousPower As Double

                ContinousPower = CDbl(ContinuousPower.Text)

                ' Thermal resistance comes from entry 20 in this layout, e.g. 2.5 gives a
                ' conductance of "0.40".
                ThermalResist_TextBox.Text = MotorInfo(20)
                'Kth = Inverse of Thermal Resistance W/degC
                ThermalCond_TextBox.Text = (1 / CDbl(MotorInfo(20))).ToString("0.00")

                CoilTemp_TextBox.Text = ""

                Ic_TextBox.Text = ""
                Ip_TextBox.Text = ""
                VBus_TextBox.Text = ""
                TextBox12.Text = ""
                TextBox15.Text = ""

                ' Unlike the other branch, this one leaves lblResultInfo and lblARCMotorInfo
                ' unchanged and calls Cal_Motor_Appl with -1 once the boxes are set.
                Cal_Motor_Appl(-1)
            Else
                ' Reached when a VOICE file gave 20 or fewer entries; nothing is loaded.
                MsgBox("ERROR ComboboxFILENAME!!!")
            End If
        End If

    End Sub


    Private Sub CalculateMotor_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
