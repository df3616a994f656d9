' Checks whether a chosen linear motor suits the requested duty. It turns the form's entered
' force, velocity and ambient values, plus the motor's catalog constants, into coil current, coil
' temperature and DC bus voltage. Both Cal_Motor_Appl overloads read the same text boxes, write
' Ic, Ip, coil temperature and bus voltage back into them, and then grade those results into
' lblResultInfo. The motor-type check boxes, rbSuperSonic and curMotor pick the bus-voltage
' formula, and the drum-winding branch reads the coil temperature written earlier in the same
' call. Text is converted to Double implicitly, so non-numeric entries raise a cast exception.
Imports System.Math
Imports System.Drawing.Color
Imports System.Data.OleDb
Imports ZedGraph
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' When this button is selected, both sizing routines stop after the current and temperature
    ''' steps, with no bus voltage and no verdict.
    ''' </summary>
    Friend WithEvents rbSuperSonic As System.Windows.Forms.RadioButton


#Region "控件-- 570-2000"

    ''' <summary>
    ''' Sizes the motor picked in ComboBox1; eletricCyc feeds the inductive voltage term and, for
    ''' drum windings, the pole count.
    ''' </summary>
    Private Sub Cal_Motor_Appl(ByVal isDropBox As Boolean, ByVal eletricCyc As Integer)
        Dim str As String
        Dim arySvr() As String
        Dim VVcS As String

        Dim dAmb, dCoilT, P, F_max, pL, Ic, I_Norm, f, Ib, Lp, R, Kt, BEMF, W_e, L As Double
        Dim dT As Double
        Dim pn, Trw, Rr, Vd, Vq, Vsum, Vsum_3ph, Vbus_Norm, W_eRads, Ke As Double
        Dim pole As Integer

        ' A combo text of one character or less skips everything, leaving earlier results and the
        ' verdict on screen.
        If ComboBox1.Text.Length > 1 Then
            str = ComboBox1.Text
            arySvr = str.Split(New Char() {" "c})
            str = arySvr(0)
            ' A zero RMS force is "0" after a reset and "0.00000" after a calculation.
            If ComboBox1.SelectedIndex < 0 Or CalRMSForce_TextBox.Text = "0" Or CalRMSForce_TextBox.Text = "0.00000" Then
                ' The prompt language follows the toggle button: while its caption reads "English
                ' Version" the Chinese prompt is shown.
                If LanguageToolStripBtn.Text = "English Version" Then
                    MsgBox("请填入所有数据，然后选择一个电机 ")
                Else
                    MsgBox("Please fill in all the data then choose a motor. ")
                End If
            Else

                P = ContinuousPower.Text ' Continuous power
                R = PhaseResistance.Text ' in Ohm
                F_max = CalRMSForce_TextBox.Text
                Kt = ForceConstant.Text
                dAmb = CalAmbient_TextBox.Text ' Ambient Air Temperature in Celsius.
                If CalRMSForce_TextBox.Text = "" Then
                Else
                    ' Force margin in percent is the smaller of continuous-rating/RMS-demand and
                    ' peak-rating/peak-demand, minus one, times 100, rounded by CInt; e.g. 100/80
                    ' = 1.25 and 300/200 = 1.5 give 25.
                    TextBox12.Text = Convert.ToString(CInt((Min((Convert.ToDouble(ContinuousForce.Text) / Convert.ToDouble(CalRMSForce_TextBox.Text)), (Convert.ToDouble(PeakForce.Text) / Convert.ToDouble(CalPeakForce_TextBox.Text))) - 1) * 100))
                End If
                pL = P / 100.0 ' Power Loss of Power Supply unit


                ' Results are blanked first, so a branch that writes nothing leaves empty boxes,
                ' which the verdict below treats as no result.
                CoilTemp_TextBox.Text = ""
                Ic_TextBox.Text = ""
                Ip_TextBox.Text = ""
                VBus_TextBox.Text = ""
                TextBox15.Text = ""

                ' Coil_Current
                Ic_TextBox.Text = (CalRMSForce_TextBox.Text / ForceConstant.Text).ToString("0.00")
                ' Currents are force divided by force constant, e.g. 80 N over 20 N/A gives 4.00
                ' A; the rounded text, not the exact quotient, is read back into Ic.
                Ip_TextBox.Text = (CalPeakForce_TextBox.Text / ForceConstant.Text).ToString("0.00")

                Ic = Ic_TextBox.Text
                Ib = ContinuousCurrent.Text
                ' Lp first holds the squared ratio of required to rated continuous current; the
                ' voltage branches later reuse it as inductance.
                Lp = Ic * Ic / (Ib * Ib) ' Over current factor


                'Calcuate Coil Temp
                dCoilT = 75.0 * Lp + dAmb

                ' Coil temperature rises 75 degrees per unit of that ratio above ambient: Ic = 2
                ' A, Ib = 4 A and ambient 25 give 0.25 × 75 + 25 = 43.75.
                CoilTemp_TextBox.Text = dCoilT.ToString("0.00")


                '计算VBus
                If cbIron.Checked = True Or cbIronless.Checked = True Then ' 铁心 SPMSM
                    ' Vd adds back-EMF over √6 and half the resistive drop, and Vq is the
                    ' inductive term; the bus is √2 × √3 times their vector sum, about 2.449 ×
                    ' √(Vd² + Vq²).
                    BEMF = BackEMFConstant.Text
                    W_e = CalVelocity_TextBox.Text
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text
                    Lp = PhaseInductance.Text
                    ' eletricCyc is the pole pitch; 0 means none is known for the series, and the
                    ' inductive term is then left out.
                    pn = eletricCyc
                    R = PhaseResistance.Text

                    Trw = 25.0 'Winding Rated temperature
                    dT = 100 'rated temperature
                    ' Resistance is scaled from 25 to 100 degrees by (234.5 + 100)/(234.5 + 25) ≈
                    ' 1.289, so 2 Ω becomes about 2.578 Ω.
                    Rr = R * (234.5 + dT) / (234.5 + Trw)

                    ' Worked case: BEMF 10, W_e 2, I_Norm 1 and Rr 2 give Vd = 20/2.449 + 1 ≈
                    ' 9.165, and with Vq at 0 the bus is about 22.45.
                    Vd = BEMF * W_e / Sqrt(6) + I_Norm * Rr / 2
                    If pn <> 0 Then Vq = PI * I_Norm * Lp * W_e / pn

                    Vsum = Vd * Vd + Vq * Vq

                    Vsum_3ph = Sqrt(3) * Sqrt(Vsum)

                    Vbus_Norm = Sqrt(2) * Vsum_3ph
                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")
                ElseIf cbVoice.Checked = True Then ' 音圈电机 Voice Coil
                    ' A voice coil gets no inductive term: bus = peak current × scaled resistance
                    ' + force constant × velocity, with the force constant used as the EMF
                    ' coefficient.
                    Kt = ForceConstant.Text
                    W_e = CalVelocity_TextBox.Text
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text
                    R = PhaseResistance.Text

                    Trw = 25.0 'Winding Rated temperature
                    dT = 100 'rated temperature
                    Rr = R * (234.5 + dT) / (234.5 + Trw)

                    Vbus_Norm = I_Norm * Rr + Kt * W_e
                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")
                ElseIf rbSuperSonic.Checked = True Then ' Supersonic Inchworm
                    ' This leaves before the result check, so lblResultInfo is cleared here.
                    lblResultInfo.BackColor = System.Drawing.Color.Transparent
                    lblResultInfo.Text = ""
                    Exit Sub
                ElseIf curMotor = 1 Then

                    ' curMotor 1 repeats the iron-core formula and is reached only when neither of
                    ' those check boxes, cbVoice nor rbSuperSonic is set.
                    BEMF = BackEMFConstant.Text
                    W_e = CalVelocity_TextBox.Text
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text
                    Lp = PhaseInductance.Text
                    pn = eletricCyc
                    R = PhaseResistance.Text

                    Trw = 25.0 'Winding Rated temperature
                    dT = 100 'rated temperature
                    Rr = R * (234.5 + dT) / (234.5 + Trw)

                    Vd = BEMF * W_e / Sqrt(6) + I_Norm * Rr / 2
                    If pn <> 0 Then Vq = PI * I_Norm * Lp * W_e / pn

                    Vsum = Vd * Vd + Vq * Vq

                    Vsum_3ph = Sqrt(3) * Sqrt(Vsum)

                    Vbus_Norm = Sqrt(2) * Vsum_3ph
                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")

                ElseIf curMotor = 2 Then ' 鼓筒绕组电机,Drum winding
                    ' VB evaluates / and * left to right, so this is velocity × 30 / π; Ke below
                    ' is BEMF × π / 30, so the factors cancel and Ke × W_eRads equals BEMF ×
                    ' velocity.
                    W_eRads = CalVelocity_TextBox.Text / PI * 30 '线速度换算为电角速度
                    ' Assigning the Double quotient to an Integer rounds half to even, so an
                    ' eletricCyc of 6 gives 3 and one of 5 gives 2.
                    pole = eletricCyc / 2

                    f = pole * W_eRads / 60 '鼓筒绕组电机的计算公式和普通SPMSM不一样，要区分开来
                    Ke = (BackEMFConstant.Text / 30 * PI)  ' 转速=》电角速度
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text

                    R = PhaseResistance.Text
                    ' Inductance is scaled by 0.001 here, unlike the Lp used unscaled in the
                    ' iron-core branch.
                    L = PhaseInductance.Text * 0.001

                    ' Reads the coil temperature written above, so that step must run first; 259.5
                    ' equals 234.5 + 25, giving the same correction as the other branches but to
                    ' the computed coil temperature.
                    Trw = CoilTemp_TextBox.Text
                    Rr = R * (234.5 + Trw) / 259.5

                    Vd = Ke * W_eRads / Sqrt(6) + I_Norm * Rr / 2
                    ' Worked case: pole 2, W_eRads 60, L 0.01 and I_Norm 1 give π × 2 × 60 × 0.01
                    ' / 60 ≈ 0.0628.
                    Vq = PI * pole * W_eRads * L * I_Norm / 60 '电感是L，不是Lp

                    Vsum = Vd * Vd + Vq * Vq

                    Vsum_3ph = Sqrt(3) * Sqrt(Vsum)

                    Vbus_Norm = Sqrt(2) * Vsum_3ph

                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")

                End If

            End If
            'Coil Temp too high
            If VBus_TextBox.Text.Trim = "" Or CoilTemp_TextBox.Text.Trim = "" Then
                ' An empty result box, for instance when no motor-type branch wrote a voltage,
                ' clears the label instead of grading.
                lblResultInfo.BackColor = System.Drawing.Color.Transparent
                lblResultInfo.Text = ""
            Else
                Dim vb As Double = VBus_TextBox.Text
                Dim cot As Double = CoilTemp_TextBox.Text
                ' Limits are 600 V bus and 80 degrees coil, and exceeding either turns the label
                ' red; e.g. 650 V at 70 degrees reports only the voltage.
                If vb > 600 And cot > 80 Then
                    lblResultInfo.BackColor = System.Drawing.Color.Red
                    lblResultInfo.Text = "Coil temperature and DC Bus Voltage too high ! "
                ElseIf vb > 600 Then
                    lblResultInfo.BackColor = System.Drawing.Color.Red
                    lblResultInfo.Text = "DC Bus Voltage too high ! "
                ElseIf cot > 80 Then
                    lblResultInfo.BackColor = System.Drawing.Color.Red
                    lblResultInfo.Text = "Coil temperature too high ! "
                Else
                    ' A result of exactly zero counts as no result, so the label is cleared rather
                    ' than declaring the motor suitable.
                    If cot <= 80 And vb <= 600 And cot <> 0 And vb <> 0 Then
                        lblResultInfo.BackColor = System.Drawing.Color.LightCyan
                        lblResultInfo.Text = "The selected motor is suitable !"
                    Else
                        lblResultInfo.BackColor = System.Drawing.Color.Transparent
                        lblResultInfo.Text = ""
                    End If

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same sizing as the overload above, but it is driven by a selection in ListBox_Recommend.
    ''' </summary>
    Private Sub Cal_Motor_Appl(ByVal eletricCyc As Integer)
        Dim str As String
        Dim arySvr() As String
        Dim VVcS As String

        Dim dAmb, dCoilT, P, F_max, pL, Ic, I_Norm, f, Ib, Lp, R, Kt, BEMF, W_e, L As Double
        Dim dT As Double
        Dim pn, Trw, Rr, Vd, Vq, Vsum, Vsum_3ph, Vbus_Norm, W_eRads, Ke As Double
        Dim pole As Integer

        ' Works from the recommendation list's selection, yet the guard below still needs a
        ' ComboBox1 selection and a non-zero RMS force; this prompt is English only.
        If ListBox_Recommend.SelectedIndex >= 0 Then
            str = ListBox_Recommend.Items(ListBox_Recommend.SelectedIndex)
            arySvr = str.Split(New Char() {" "c})
            str = arySvr(0)
            If ComboBox1.SelectedIndex < 0 Or CalRMSForce_TextBox.Text = "0" Or CalRMSForce_TextBox.Text = "0.00000" Then
                MsgBox("Please fill in all the data then choose a motor. ")
            Else

                P = ContinuousPower.Text ' Continuous power
                R = PhaseResistance.Text ' in Ohm
                F_max = CalRMSForce_TextBox.Text
                Kt = ForceConstant.Text
                dAmb = CalAmbient_TextBox.Text ' Ambient Air Temperature in Celsius.
                ' Unlike the ComboBox overload, this one writes no force margin to TextBox12.
                pL = P / 100.0 ' Power Loss of Power Supply unit


                CoilTemp_TextBox.Text = ""
                Ic_TextBox.Text = ""
                Ip_TextBox.Text = ""
                VBus_TextBox.Text = ""
                TextBox15.Text = ""

                ' Coil_Current
                Ic_TextBox.Text = (CalRMSForce_TextBox.Text / ForceConstant.Text).ToString("0.00")
                Ip_TextBox.Text = (CalPeakForce_TextBox.Text / ForceConstant.Text).ToString("0.00")
                ' Preliminary bus estimate: peak current × unscaled resistance + back-EMF ×
                ' velocity. Each motor-type branch overwrites it, so it is kept only when no
                ' branch applies.
                VBus_TextBox.Text = ((CalPeakForce_TextBox.Text / ForceConstant.Text) * PhaseResistance.Text + BackEMFConstant.Text * CalVelocity_TextBox.Text).ToString("0.00")


                Ic = Ic_TextBox.Text
                Ib = ContinuousCurrent.Text
                Lp = Ic * Ic / (Ib * Ib) ' Over current factor


                'Calcuate Coil Temp
                dCoilT = 75.0 * Lp + dAmb

                ' The drum-winding branch below reads this text back as its winding temperature.
                CoilTemp_TextBox.Text = dCoilT.ToString("0.00")


                '计算VBus
                If cbIron.Checked = True Or cbIronless.Checked = True Then ' 铁心 SPMSM
                    BEMF = BackEMFConstant.Text
                    W_e = CalVelocity_TextBox.Text
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text
                    Lp = PhaseInductance.Text
                    pn = eletricCyc
                    R = PhaseResistance.Text

                    Trw = 25.0 'Winding Rated temperature
                    dT = 100 'rated temperature
                    Rr = R * (234.5 + dT) / (234.5 + Trw)

                    Vd = BEMF * W_e / Sqrt(6) + I_Norm * Rr / 2
                    Vq = PI * I_Norm * Lp * W_e / pn

                    Vsum = Vd * Vd + Vq * Vq

                    Vsum_3ph = Sqrt(3) * Sqrt(Vsum)

                    Vbus_Norm = Sqrt(2) * Vsum_3ph
                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")
                ElseIf cbVoice.Checked = True Then ' 音圈电机 Voice Coil
                    Kt = ForceConstant.Text
                    W_e = CalVelocity_TextBox.Text
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text
                    R = PhaseResistance.Text

                    Trw = 25.0 'Winding Rated temperature
                    dT = 100 'rated temperature
                    Rr = R * (234.5 + dT) / (234.5 + Trw)

                    Vbus_Norm = I_Norm * Rr + Kt * W_e
                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")
                ElseIf rbSuperSonic.Checked = True Then ' Supersonic Inchworm
                    ' This skips the result check, so lblResultInfo is cleared here.
                    lblResultInfo.BackColor = System.Drawing.Color.Transparent
                    lblResultInfo.Text = ""
                    ' Leaving here skips the verdict block, which is why the label was cleared
                    ' just above.
                    Exit Sub
                ElseIf curMotor = 1 Then

                    BEMF = BackEMFConstant.Text
                    W_e = CalVelocity_TextBox.Text
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text
                    Lp = PhaseInductance.Text
                    pn = eletricCyc
                    R = PhaseResistance.Text

                    Trw = 25.0 'Winding Rated temperature
                    dT = 100 'rated temperature
                    Rr = R * (234.5 + dT) / (234.5 + Trw)

                    Vd = BEMF * W_e / Sqrt(6) + I_Norm * Rr / 2
                    Vq = PI * I_Norm * Lp * W_e / pn

                    Vsum = Vd * Vd + Vq * Vq

                    Vsum_3ph = Sqrt(3) * Sqrt(Vsum)

                    Vbus_Norm = Sqrt(2) * Vsum_3ph
                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")

                ElseIf curMotor = 2 Then ' 鼓筒绕组电机,Drum winding
                    W_eRads = CalVelocity_TextBox.Text / PI * 30 '线速度换算为电角速度
                    pole = eletricCyc / 2

                    f = pole * W_eRads / 60 '鼓筒绕组电机的计算公式和普通SPMSM不一样，要区分开来
                    Ke = (BackEMFConstant.Text / 30 * PI)  ' 转速=》电角速度
                    I_Norm = CalPeakForce_TextBox.Text / ForceConstant.Text

                    R = PhaseResistance.Text
                    L = PhaseInductance.Text * 0.001

                    Trw = CoilTemp_TextBox.Text
                    Rr = R * (234.5 + Trw) / 259.5

                    Vd = Ke * W_eRads / Sqrt(6) + I_Norm * Rr / 2
                    Vq = PI * pole * W_eRads * L * I_Norm / 60 '电感是L，不是Lp

                    Vsum = Vd * Vd + Vq * Vq

                    Vsum_3ph = Sqrt(3) * Sqrt(Vsum)

                    Vbus_Norm = Sqrt(2) * Vsum_3ph

                    VBus_TextBox.Text = Vbus_Norm.ToString("0.00")

                End If

            End If
        End If

        'Coil Temp too high
        If VBus_TextBox.Text.Trim = "" Or CoilTemp_TextBox.Text.Trim = "" Then
            ' This check sits outside the selection test, so it runs even with nothing selected in
            ' ListBox_Recommend and grades whatever the result boxes already hold.
            lblResultInfo.BackColor = System.Drawing.Color.Transparent
            lblResultInfo.Text = ""
        Else
            Dim vb As Double = VBus_TextBox.Text
            Dim cot As Double = CoilTemp_TextBox.Text
            If vb > 600 And cot > 80 Then
                lblResultInfo.BackColor = System.Drawing.Color.Red
                lblResultInfo.Text = "Coil temperature and DC Bus Voltage too high ! "
            ElseIf vb > 600 Then
                lblResultInfo.BackColor = System.Drawing.Color.Red
                lblResultInfo.Text = "DC Bus Voltage too high ! "
            ElseIf cot > 80 Then
                lblResultInfo.BackColor = System.Drawing.Color.Red
                lblResultInfo.Text = "Coil temperature too high ! "
            Else
                ' Same 600 V and 80 degree limits and the same zero-means-no-result rule as the
                ' ComboBox overload.
                If cot <= 80 And vb <= 600 And cot <> 0 And vb <> 0 Then
                    lblResultInfo.BackColor = System.Drawing.Color.LightCyan
                    lblResultInfo.Text = "The selected motor is suitable !"
                Else
                    lblResultInfo.BackColor = System.Drawing.Color.Transparent
                    lblResultInfo.Text = ""
                End If

            End If
        End If
    End Sub

#End Region

End Class
