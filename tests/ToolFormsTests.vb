Imports GarbeNor.My

''' <summary>
''' The sizer's tool windows: the S-curve tool, the moment-of-inertia tool and the revision history.
''' </summary>
Public Class ToolFormsTests
    ' Triangular S-curve (index 1): 10 kg, 1 m/s in 0.4 s with 0.6 s dwell, so Ta = 0.2 s,
    ' a = V/Ta = 5 m/s², jerk = 4V/Ta² = 100 m/s³; then the motor AUM3SN060 is picked.
    Private Function SCurveMove(ByVal messages As List(Of String)) As FrmSCurve
        Dim form As New FrmSCurve()
        messages.AddRange(DismissDialogs(Sub()
                                             form.Show()
                                             Application.DoEvents()
                                             form.TabControl1.SelectedIndex = 2
                                             Application.DoEvents()
                                             form.dgvAxisDesign.Rows(0).Cells(1).Value = "10"
                                             form.cbVelocityTriangularProfile.SelectedIndex = 1
                                             form.dgvVelocityProfile1.Rows(0).Cells(1).Value = "1"
                                             form.dgvVelocityProfile1.Rows(3).Cells(1).Value = "0.6"
                                             form.dgvVelocityProfile1.Rows(1).Cells(1).Value = "0.4"
                                             Dim row = form.dgvMotorList.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells(2).Value) = "AUM3SN060")
                                             If row IsNot Nothing Then form.dgvMotorList.CurrentCell = row.Cells(2)
                                         End Sub))
        Return form
    End Function

    <Fact>
    Public Sub SCurveMoveGivesPeakAndRmsForcesAndAMotor()
        Dim messages As New List(Of String)
        Dim form = SCurveMove(messages)
        ' Fpeak = m·V / (V/a + a/jerk) = 10 / (0.2 + 0.05) = 40 N;
        ' Frms = √((40²·0.2 + 40²·0.2) / (0.4 + 0.6)) = √640 = 25.298 N.
        Assert.Equal("40.000", form.txtPeakForce.Text)
        Assert.Equal("25.298", form.txtRMSForce.Text)
        Assert.Equal("0.2", CStr(form.dgvVelocityProfile1.Rows(2).Cells(2).Value))
        Assert.Equal(7, form.dgvMotorList.Rows.Count - 1)
        ' AUM3SN060: Kt 30 N/A gives 25.298/30 and 40/30 A.
        Assert.Equal("AUM3SN060", form.lblSelectedMotor.Text)
        Assert.Equal("0.84", form.Ic_TextBox.Text)
        Assert.Equal("1.33", form.Ip_TextBox.Text)
        Assert.Equal("33.33", form.VBus_TextBox.Text)
        Assert.Empty(messages)
        form.Close()
    End Sub

    <Fact>
    Public Sub SCurveReportIsWrittenToThePickedFile()
        Dim messages As New List(Of String)
        Dim form = SCurveMove(messages)
        form.TabControl1.SelectedIndex = 3
        form.CompanyName_TextBox.Text = "Acme"
        form.CompanyCountry_ComboBox.SelectedItem = "Chile 智利"
        form.CustName_TextBox.Text = "Ann"
        form.CustTitle_TextBox.Text = "Engineer"
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        form.SaveFileDialog1.InitialDirectory = folder
        messages.AddRange(DismissDialogs(Sub() form.btnReport.PerformClick(), "Save"))
        form.Close()
        Dim pdf = IO.Path.Combine(folder, "Acme_AUM3SN060_" & Date.Today.ToString("yyyy-MM-dd") & ".pdf")
        Assert.True(IO.File.Exists(pdf), String.Join(" ", messages))
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf).Substring(0, 4))
        IO.Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub SCurveRejectsAnIncompleteOrInconsistentMove()
        Dim messages As New List(Of String)
        Dim form = SCurveMove(messages)
        ' Velocity alone: the triangular move needs a time or a distance too.
        form.dgvVelocityProfile1.Rows(1).Cells(1).Value = "0"
        Assert.StartsWith("Please Enter Either Travel Time or Travel Distance", form.prompt.Text)
        ' 1 m/s in 0.4 s covers 0.2 m, not 0.5 m: the results are cleared and no motor is listed.
        form.dgvVelocityProfile1.Rows(1).Cells(1).Value = "0.4"
        form.dgvVelocityProfile1.Rows(2).Cells(1).Value = "0.5"
        Assert.StartsWith("The entered Travel distance is not consistent", form.prompt.Text)
        Assert.Equal(0.0, CDbl(form.dgvVelocityProfile1.Rows(0).Cells(2).Value))
        Assert.Equal(1, form.dgvMotorList.Rows.Count)
        Assert.Empty(messages)
        form.Close()
    End Sub

    ' Types the sizes of a part kind (0 disc, 1 block, 2 tube) on its page, as the tree selects it.
    Private Sub EnterPart(ByVal form As FrmMomentOfInertia, ByVal kind As Integer, ParamArray sizes() As String)
        form.TabControl1.SelectedIndex = kind
        Dim boxes = {New Control() {form.d_Diameter_nm, form.h_Thickness_nm}, New Control() {form.txtxLength, form.txtyWidth, form.txtzHeight},
                     New Control() {form.txtExDiameter, form.txtInDiameter, form.txtLength}}(kind)
        For i = 0 To sizes.Length - 1
            boxes(i).Text = sizes(i)
        Next
    End Sub

    <Fact>
    Public Sub InertiaOfEachPartKind()
        Dim form As New FrmMomentOfInertia()
        form.Show()
        ' Sizes are taken × 0.01. Steel disc d 10, h 2: m = π·0.05²·0.02·7800, J = m·0.05²/2.
        EnterPart(form, 0, "10", "2")
        Assert.Equal("1.22522", form.lblm1.Text)
        Assert.Equal("0.00153", form.lblJ1.Text)
        ' Steel tube d0 10, d1 5, L 20: m = 7800·0.2·π·(0.1² − 0.05²)/4, J = m·0.2²/12.
        EnterPart(form, 2, "10", "5", "20")
        Assert.Equal(9.189158, CDbl(form.lblm1.Text), 5)
        Assert.Equal(0.0306305, CDbl(form.lblJ1.Text), 7)
        ' Aluminium block x 10, y 5, z 2: m = 0.1·0.05·0.02·2700, J = m·0.1²/12.
        form.rdbAlu.Checked = True
        EnterPart(form, 1, "10", "5", "2")
        Assert.Equal(0.27, CDbl(form.lblm1.Text), 6)
        Assert.Equal(0.000225, CDbl(form.lblJ1.Text), 8)
        form.Close()
    End Sub

    <Fact>
    Public Sub TwoPartsSumTheirMassAndInertia()
        Dim form As New FrmMomentOfInertia()
        Dim messages = DismissDialogs(Sub()
                                          form.Show()
                                          EnterPart(form, 0, "10", "2")
                                          form.btnAdd.PerformClick()
                                          EnterPart(form, 1, "10", "5", "2")
                                          form.btnAdd.PerformClick()
                                      End Sub)
        ' Disc 1.225221 kg, 0.00153153 kg·m²; steel block 0.78 kg, 0.00065 kg·m².
        Assert.Equal(2.005221, CDbl(form.lblMassSum.Text), 6)
        Assert.Equal(0.00218153, CDbl(form.lblJSum.Text), 8)
        Assert.Empty(messages)
        form.Close()
    End Sub
End Class
