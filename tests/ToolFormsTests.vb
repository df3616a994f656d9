''' <summary>
''' The sizer's tool windows: the S-curve tool, the moment-of-inertia tool and the revision history.
''' </summary>
Public Class ToolFormsTests
    ' Triangular S-curve (index 1), typed into the grids: 10 kg, 1 m/s in 0.4 s with 0.6 s dwell,
    ' so Ta = 0.2 s, a = V/Ta = 5 m/s², jerk = 4V/Ta² = 100 m/s³; then the motor AUM3SN060 is picked.
    Private Function SCurveMove(ByVal messages As List(Of String)) As FrmSCurve
        Dim form As New FrmSCurve()
        messages.AddRange(DismissDialogs(Sub()
                                             form.Show()
                                             TypeCell(form.dgvAxisDesign, 0, "10")
                                             form.TabControl1.SelectedIndex = 1
                                             form.cbVelocityTriangularProfile.SelectedIndex = 1
                                             TypeCell(form.dgvVelocityProfile1, 0, "1")
                                             TypeCell(form.dgvVelocityProfile1, 3, "0.6")
                                             TypeCell(form.dgvVelocityProfile1, 1, "0.4")
                                             form.TabControl1.SelectedIndex = 2
                                             Dim row = form.dgvMotorList.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells(2).Value) = "AUM3SN060")
                                             If row IsNot Nothing Then form.dgvMotorList.CurrentCell = row.Cells(2)
                                         End Sub))
        Return form
    End Function

    ' Types text into the entry column (1) of a grid row as a user does, and commits it.
    Private Sub TypeCell(ByVal grid As DataGridView, ByVal row As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(row).Cells(1)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.NotifyCurrentCellDirty(True)
        Assert.True(grid.EndEdit(), text)
    End Sub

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
    Public Sub SCurveTrapezoidWithALongCruise()
        Dim form As New FrmSCurve()
        Dim messages = DismissDialogs(Sub()
                                          form.Show()
                                          TypeCell(form.dgvAxisDesign, 0, "10")
                                          form.TabControl1.SelectedIndex = 1
                                          form.cbVelocityTriangularProfile.SelectedIndex = 0
                                          TypeCell(form.dgvVelocityProfile1, 0, "1")
                                          TypeCell(form.dgvVelocityProfile1, 1, "3")
                                          TypeCell(form.dgvVelocityProfile1, 2, "2.5")
                                      End Sub)
        ' 2.5 m at 1 m/s in 3 s: 0.5 s ramps of 0.25 m each and a 2 s cruise of 2 m.
        Assert.Equal({0.25, 2.0, 0.25}, {4, 11, 18}.Select(Function(r) CDbl(form.dgvVelocityProfile2.Rows(r).Cells(2).Value)).ToArray())
        ' The velocity curve runs forward in time: braking follows the cruise.
        Dim times = form.ZedGraphControl_Vel.GraphPane.CurveList(0).Points
        Dim backwards = Enumerable.Range(352, times.Count - 352).Where(Function(i) times(i).X < times(i - 1).X).ToArray()
        Assert.Empty(backwards)
        Assert.Empty(messages)
        form.Close()
    End Sub

    <Fact>
    Public Sub SCurveBoxOpensTheToolOnceAndClears()
        Dim sizer = MyProject.Forms.MotorSizer_Dialog
        sizer.Show()
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of FrmSCurve)().Where(Function(x) x.Visible).ToList()
                                       shown.Add(f.Text)
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        Dim messages = DismissDialogs(Sub() sizer.cbSCurve.Checked = True)
        timer.Stop()
        Assert.Equal({"S-Curve"}, shown.ToArray())
        Assert.False(sizer.cbSCurve.Checked)
        sizer.Close()
        Assert.Empty(messages)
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
        TypeCell(form.dgvVelocityProfile1, 1, "0")
        Assert.StartsWith("Please Enter Either Travel Time or Travel Distance", form.prompt.Text)
        ' 1 m/s in 0.4 s covers 0.2 m, not 0.5 m: the results are cleared and no motor is listed.
        TypeCell(form.dgvVelocityProfile1, 1, "0.4")
        TypeCell(form.dgvVelocityProfile1, 2, "0.5")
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
        ' Sizes are in mm. Steel disc d 100, h 20: m = π·0.05²·0.02·7800, J = m·0.05²/2.
        EnterPart(form, 0, "100", "20")
        Assert.Equal("1.22522", form.lblm1.Text)
        Assert.Equal("0.00153", form.lblJ1.Text)
        ' Steel tube d0 100, d1 50, L 200: m = 7800·0.2·π·(0.1² − 0.05²)/4, J = m·0.2²/12.
        EnterPart(form, 2, "100", "50", "200")
        Assert.Equal(9.189158, CDbl(form.lblm1.Text), 5)
        Assert.Equal(0.0306305, CDbl(form.lblJ1.Text), 7)
        ' Aluminium block x 100, y 50, z 20: m = 0.1·0.05·0.02·2700, J = m·0.1²/12.
        form.rdbAlu.Checked = True
        EnterPart(form, 1, "100", "50", "20")
        Assert.Equal(0.27, CDbl(form.lblm1.Text), 6)
        Assert.Equal(0.000225, CDbl(form.lblJ1.Text), 8)
        ' Steel chosen after the sizes: Add takes the steel block, 0.78 kg.
        form.rdbSteel.Checked = True
        form.btnAdd.PerformClick()
        Assert.Equal(0.78, CDbl(form.lblMassSum.Text), 6)
        form.Close()
    End Sub

    ' Opens the tool from the sizer's button, adds the steel disc d 100, h 20 and, if asked, the steel
    ' block 100 × 50 × 20 (mm), and sends the totals back with OK.
    Private Function InertiaFromSizer(ByVal sizer As MotorSizer_Dialog, ByVal withBlock As Boolean) As List(Of String)
        Return DismissDialogs(Sub()
                                  sizer.btnRotaryInertia.PerformClick()
                                  Dim tool = MyProject.Forms.FrmMomentOfInertia
                                  EnterPart(tool, 0, "100", "20")
                                  tool.btnAdd.PerformClick()
                                  If withBlock Then
                                      EnterPart(tool, 1, "100", "50", "20")
                                      tool.btnAdd.PerformClick()
                                      ' Disc 1.225221 kg, 0.00153153 kg·m²; block 0.78 kg, 0.00065 kg·m².
                                      Assert.Equal(2.005221, CDbl(tool.lblMassSum.Text), 6)
                                      Assert.Equal(0.00218153, CDbl(tool.lblJSum.Text), 8)
                                  End If
                                  tool.btnOk.PerformClick()
                              End Sub)
    End Function

    <Fact>
    Public Sub TwoPartsSumTheirMassAndInertiaIntoTheSizer()
        Dim sizer = MyProject.Forms.MotorSizer_Dialog
        sizer.Show()
        Dim messages = InertiaFromSizer(sizer, True)
        Assert.Equal(2.005221, CDbl(sizer.Mass_TextBox.Text), 6)
        sizer.Close()
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub InertiaToolGivesTheDdrSizerTheLoadInertiaPlusTheRotor()
        Dim sizer = MyProject.Forms.MotorSizer_Dialog
        sizer.Show()
        Dim messages = DismissDialogs(Sub()
                                          sizer.Motor_Type_ComboBox.SelectedItem = "DDR"
                                          sizer.TextBox5.Text = "0.002"
                                      End Sub)
        messages.AddRange(InertiaFromSizer(sizer, False))
        ' The disc's 0.00153153 kg·m² plus the rotor's 0.002; the rotor store keeps its value.
        Assert.Equal(0.00353153, CDbl(sizer.Mass_TextBox.Text), 8)
        Assert.Equal("0.002", sizer.TextBox5.Text)
        sizer.Close()
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub RevisionHistoryKeepsItsFirstVersionWhenTheUserMovesOn()
        Dim sizer = MyProject.Forms.MotorSizer_Dialog
        sizer.Show()
        sizer.btnRevise.PerformClick()
        Dim revise = Application.OpenForms.OfType(Of FormRevise)().Single()
        ' The grid edits on enter: its first cell opens in edit mode, and leaving it commits the editing box.
        Assert.Equal("V2.11", revise.DataGridView1.EditingControl.Text)
        revise.DataGridView1.CurrentCell = revise.DataGridView1.Rows(1).Cells(0)
        Assert.Equal("V2.11", revise.DataGridView1.Rows(0).Cells(0).Value)
        revise.Close()
        sizer.Close()
    End Sub

    <Fact>
    Public Sub InertiaToolTakesSizesInMillimetres()
        Dim sizer = MyProject.Forms.MotorSizer_Dialog
        sizer.Show()
        Dim messages = DismissDialogs(Sub()
                                          sizer.btnRotaryInertia.PerformClick()
                                          Dim tool = MyProject.Forms.FrmMomentOfInertia
                                          ' Steel disc d 20 mm, h 3 mm: m = π·0.01²·0.003·7800 = 0.00735 kg.
                                          EnterPart(tool, 0, "20", "3")
                                          tool.btnAdd.PerformClick()
                                          tool.btnOk.PerformClick()
                                      End Sub)
        ' OK writes the tool's mass total into the sizer's Moving Mass.
        Assert.Equal(0.00735, CDbl(sizer.Mass_TextBox.Text), 5)
        sizer.Close()
        Assert.Empty(messages)
    End Sub
End Class
