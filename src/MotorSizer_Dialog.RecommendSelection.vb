' Loads a recommended motor's data into the sizing dialog and keeps the recommendation window
' controls in step. Picking a list entry sets ComboBox1 and the safety factor. It reads the
' motor's text file from the Motors folder, choosing the layout by motor type, and fills the
' parameter fields. It then passes a per-series integer from PolePitch to Cal_Motor_Appl and
' computes RMS and peak load factors. The window slider and its checkbox both call
' Recommend_Motor_L to rebuild the list.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slider for the recommendation window; it is enabled only while CheckBox16 is checked.
    ''' </summary>
    Friend WithEvents TrackBar_Window As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Shows the slider value followed by a percent sign, for example 15 becomes "15 %".
    ''' </summary>
    Friend WithEvents Label_Window As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs on every selection change in ListBox_Recommend, including changes to no selection, when
    ''' only the load factors and the tab switch at the end run.
    ''' </summary>
    Private Sub none_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_Recommend.SelectedIndexChanged

        Try

            ' Holds indices 0 to 100; both file layouts read values starting at index 1, so index
            ' 0 is never shown.
            Dim Data(100) As String 'Holds Data Being Read In
            Dim Data_Pnt As Integer
            Dim Motor_Type_int As Integer

            Data_Pnt = 0
            Motor_Type_int = 0

            Dim Motor_Type_flag As Boolean

            Motor_Type_flag = False


            If ListBox_Recommend.SelectedIndex >= 0 Then
                Dim TEMP_FILENAME As String
                TEMP_FILENAME = ListBox_Recommend.SelectedItem

                ' For example, an entry "AUM3-S2 (recommended)" yields "AUM3-S2", which both names
                ' the file and picks the PolePitch series.
                Dim searchChar() As Char = {" "c} 'extracting the first string before the space (spliting strings based on common separator)
                Dim Plot_Name() As String = TEMP_FILENAME.Split(searchChar)

                TEMP_FILENAME = Plot_Name(0)


                ComboBox1.Text = TEMP_FILENAME


                Dim Motor_Name As String

                ' The file name comes from the combo's selected item rather than the text just
                ' set, so the first word must match an item in ComboBox1.
                Motor_Name = ComboBox1.SelectedItem
                Dim CommandFileToRead As String
                CommandFileToRead = CurrentDirectory & "\Motors\" & Motor_Name & ".txt"

                ' Preset percentages map straight to factors; any other text ending in "%" goes
                ' through Val, so "25%" gives 1 + 25 / 100 = 1.25, and text without "%" falls back
                ' to 1.5.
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
                    Safety_Factor_var = 2.0
                ElseIf SFactor_ComboBox.Text.EndsWith("%") Then
                    Safety_Factor_var = 1 + Val(SFactor_ComboBox.Text) / 100
                Else
                    Safety_Factor_var = 1.5
                End If

                ' ALL and the listed series share one layout that needs values 1 to 16; VOICE
                ' files use a longer layout that is handled below.
                If My.Computer.FileSystem.FileExists(CommandFileToRead) And (Motor_Type_ComboBox.Text = "ALL" Or Motor_Type_ComboBox.Text = "IRONLESS" Or Motor_Type_ComboBox.Text = "IRON" Or Motor_Type_ComboBox.Text = "AUM" Or Motor_Type_ComboBox.Text = "AHM" Or Motor_Type_ComboBox.Text = "AWM" Or Motor_Type_ComboBox.Text = "ACM" Or Motor_Type_ComboBox.Text = "AQM" Or Motor_Type_ComboBox.Text = "AKM" Or Motor_Type_ComboBox.Text = "AJM" Or Motor_Type_ComboBox.Text = "DDR") Then
                    Call FileRead(CommandFileToRead, Data, Data_Pnt)

                    ' Needs Data_Pnt above 16 so that the highest index read, Data(16), has been
                    ' filled.
                    If Data_Pnt > 16 Then
                        PeakForce.Text = Data(1)
                        ContinuousForce.Text = Data(2)
                        PeakPower.Text = Data(3)
                        ContinuousPower.Text = Data(4)
                        PeakCurrent.Text = Data(5)
                        ContinuousCurrent.Text = Data(6)
                        ForceConstant.Text = Data(7)
                        If Motor_Type_ComboBox.Text = "DDR" Then
                            ' DDR files store this constant on a different scale; it is multiplied
                            ' by 30 / PI, so 0.5 shows as "4.775".
                            BackEMFConstant.Text = (Data(8) * 30 / PI).ToString("0.000")
                        Else
                            BackEMFConstant.Text = Data(8)
                        End If

                        PhaseResistance.Text = Data(9)
                        PhaseInductance.Text = Data(10)
                        MotorConstant.Text = Data(11)
                        CoilWeightB.Text = Data(12)
                        If Motor_Type_ComboBox.Text = "DDR" Then
                            Dim Motor_D As String
                            ' Keeps the part of the total mass that is not coil weight, then swaps
                            ' in the new coil weight: mass 10 and coil 2 leave 8, so a file coil
                            ' weight of 3 gives mass 11.
                            Motor_D = Mass_TextBox.Text - TextBox5.Text
                            TextBox5.Text = Data(12)
                            Mass_TextBox.Text = CDbl(Data(12)) + CDbl(Motor_D)
                        End If
                        CoilLengthB.Text = Data(13)
                        CoilWeightA.Text = Data(14)
                        CoilLengthA.Text = Data(15)

                        Dim CoilTemp As Double
                        CoilTemp = ContinuousPower.Text

                        ThermalResist_TextBox.Text = Data(16)

                        ' Conductance is the reciprocal of the file's thermal resistance, so 0.25
                        ' shows as "4.00".
                        ThermalCond_TextBox.Text = (1 / Data(16)).ToString("0.00")

                        ' Blanks the derived result boxes so that figures from the previously
                        ' selected motor do not stay on screen.
                        CoilTemp_TextBox.Text = ""
                        Ic_TextBox.Text = ""
                        Ip_TextBox.Text = ""
                        VBus_TextBox.Text = ""

                        TextBox12.Text = ""
                        TextBox15.Text = ""

                        ' Only the first word of the list entry is passed; a series with no
                        ' matching prefix gives 0.
                        Dim Bus_V As Integer = PolePitch(TEMP_FILENAME)


                        Call Cal_Motor_Appl(1, Bus_V)


                    Else

                        MsgBox("The Library Selected does not have enough data!!!")

                    End If


                ElseIf My.Computer.FileSystem.FileExists(CommandFileToRead) And Motor_Type_ComboBox.Text = "VOICE" Then

                    Call FileRead(CommandFileToRead, Data, Data_Pnt)

                    ' VOICE files must fill past index 20, because thermal resistance is read from
                    ' Data(20) and the coil fields come from indices 13, 15, 16 and 18.
                    If Data_Pnt > 20 Then
                        PeakForce.Text = Data(1)
                        ContinuousForce.Text = Data(2)
                        PeakPower.Text = Data(3)
                        ContinuousPower.Text = Data(4)
                        PeakCurrent.Text = Data(5)
                        ContinuousCurrent.Text = Data(6)
                        ForceConstant.Text = Data(7)
                        If Motor_Type_ComboBox.Text = "DDR" Then
                            BackEMFConstant.Text = (Data(8) * 30 / PI).ToString("0.000")
                        Else
                            BackEMFConstant.Text = Data(8)
                        End If

                        PhaseResistance.Text = Data(9)
                        PhaseInductance.Text = Data(10)
                        MotorConstant.Text = Data(11)
                        CoilWeightB.Text = Data(16)
                        CoilLengthB.Text = Data(18)
                        CoilWeightA.Text = Data(13)
                        CoilLengthA.Text = Data(15)

                        Dim CoilTemp As Double
                        CoilTemp = ContinuousPower.Text

                        ThermalResist_TextBox.Text = Data(20)

                        ThermalCond_TextBox.Text = (1 / Data(20)).ToString("0.00")

                        CoilTemp_TextBox.Text = ""
                        Ic_TextBox.Text = ""
                        Ip_TextBox.Text = ""
                        VBus_TextBox.Text = ""

                        TextBox12.Text = ""
                        TextBox15.Text = ""

                        ' The VOICE path passes no pole pitch.
                        Call Cal_Motor_Appl(1, -1)
                    Else
                        MsgBox("ERROR ComboboxFILENAME!!!")

                    End If
                End If

            End If


            ' Load factor is the required force as a percentage of the motor's rating; an RMS
            ' force of 30 against a continuous force of 60 gives "50.000". Non-numeric text throws
            ' into the empty Catch, which also skips the ACR notice.
            txtRMSLF.Text = (CalRMSForce_TextBox.Text / ContinuousForce.Text * 100).ToString("0.000")
            txtPEAKLF.Text = (CalPeakForce_TextBox.Text / PeakForce.Text * 100).ToString("0.000")

            ' These four ACR models get a red notice; nothing in this handler clears it when
            ' another motor is chosen.
            If ComboBox1.Text = "ACR240-S5" Or ComboBox1.Text = "ACR335-S5" Or ComboBox1.Text = "ACR820-S5" Or ComboBox1.Text = "ACR1525-S5" Then
                lblARCMotorInfo.Text = "ACR Series is arc motor,please refer to the catalog for details !"
                lblARCMotorInfo.BackColor = System.Drawing.Color.Red
            End If

        Catch ex As Exception

        End Try

        ' Sits outside the Try, so the tab switches even when loading or the load factor division
        ' fails.
        TabControl6.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' The value the motor check takes for a motor series (the single and the overall one).
    ''' </summary>
    Private Function PolePitch(ByVal Series As String) As Integer
        ' Starts at 0, which is returned for any series that no branch matches.
        Dim Bus_V As Integer = 0
        ' The first chain covers the linear series by prefix; for example "AUM3-S2" matches the
        ' AUM3 branch and gives 60.
        If Series.StartsWith("AUM1") Then
            Bus_V = 21
        ElseIf Series.StartsWith("AUM2") Then
            Bus_V = 30
        ElseIf Series.StartsWith("AJM") Then
            Bus_V = 20
        ElseIf Series.StartsWith("AQM") Then
            Bus_V = 30
        ElseIf Series.StartsWith("AKM") Then
            Bus_V = 42
        ElseIf Series.StartsWith("AUM3") Or Series.StartsWith("AUM4") Then
            Bus_V = 60
        ElseIf Series.StartsWith("AUM5") Then
            Bus_V = 84
        ElseIf Series.StartsWith("AUM6") Then
            Bus_V = 84
        ElseIf Series.StartsWith("ACM1") Then
            Bus_V = 20
        ElseIf Series.StartsWith("ACM2") Or Series.StartsWith("ACM3") Or _
           Series.StartsWith("ACM4") Or Series.StartsWith("ACM5") Or _
           Series.StartsWith("ACM6") Then
            Bus_V = 42
        ElseIf Series.StartsWith("AHM") Then
            Bus_V = 30
        ElseIf Series.StartsWith("AWM1") Then
            Bus_V = 21
        ElseIf Series.StartsWith("AWM2") Or Series.StartsWith("AWM3") Or Series.StartsWith("AWM4") Then
            Bus_V = 30
        ElseIf Series.StartsWith("AWM5") Then
            Bus_V = 84
        End If

        ' The second chain runs after the first and overrides it on a match; its prefixes do not
        ' overlap the first chain's, so at most one chain sets the value.
        If Series.StartsWith("ADR110") Or Series.StartsWith("ADR135") Or Series.StartsWith("ADR175") Then
            Bus_V = 16
        ElseIf Series.StartsWith("ADR220") Then
            Bus_V = 24
        ElseIf Series.StartsWith("ADR360") Then
            Bus_V = 32
        ElseIf Series.StartsWith("ACD62") Then
            Bus_V = 32
        ElseIf Series.StartsWith("ACD62") Then
            Bus_V = 8
        ElseIf Series.StartsWith("ACD120") Then
            Bus_V = 12
        ElseIf Series.StartsWith("ACW") Or Series.StartsWith("ATR") Then
            Bus_V = 16
        ElseIf Series.StartsWith("AXD") Then
            Bus_V = 0
        End If
        Return Bus_V
    End Function

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub TrackBar_Window_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_Window.Scroll


        ' The list is rebuilt before the label changes, so the list reflects the new slider value
        ' by the time the percentage is displayed.
        Call Recommend_Motor_L()

        Label_Window.Text = System.Convert.ToString(TrackBar_Window.Value) + " %"


    End Sub

    ''' <summary>
    ''' "Add upper limit" turns the upper window on or off and rebuilds the list.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        ' Unchecking disables the slider but keeps its value, which applies again when the box is
        ' checked.
        TrackBar_Window.Enabled = CheckBox16.Checked
        Call Recommend_Motor_L()
    End Sub




End Class
