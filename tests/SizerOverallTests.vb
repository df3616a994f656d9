''' <summary>
''' The sizer's pages beyond the single profile: going to a profile, the overall sizing of the
''' saved profiles, the overall motor and its drive, the RFQ panel, the page switches and the
''' axis and customer details.
''' </summary>
Public Class SizerOverallTests
    ' Two saved profiles, trapezoidal 1:3: 5 kg over 0.2 m in 0.5 s with 0.2 s dwell (0.6 m/s,
    ' 3.6 m/s², 18 N), then 10 kg over 0.3 m in 0.6 s (0.75 m/s, 3.75 m/s², 37.5 N).
    Private Function TwoProfiles(ByVal messages As List(Of String), Optional ByVal mass2 As String = "10") As MotorSizer_Dialog
        Dim f As New MotorSizer_Dialog()
        messages.AddRange(DismissDialogs(Sub()
                                             f.Show()
                                             Application.DoEvents()
                                             Profile(f, "5", "0.2", "0.5", "0.2")
                                             f.new_Button.PerformClick()
                                             Profile(f, mass2, "0.3", "0.6", "0")
                                         End Sub))
        Return f
    End Function

    Private Sub Profile(ByVal f As MotorSizer_Dialog, ByVal mass As String, ByVal distance As String, ByVal time As String, ByVal dwell As String)
        f.Mass_TextBox.Text = mass
        f.Distance_TextBox.Text = distance
        f.TravelTime_TextBox.Text = time
        f.DwellTime_TextBox.Text = dwell
        f.save_Button.PerformClick()
    End Sub

    ' A click on a label, which has no PerformClick, as the mouse gives it.
    Private Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ' The overall page with the iron motors sized for all saved profiles.
    Private Function Overall(ByVal f As MotorSizer_Dialog, ByVal messages As List(Of String)) As MotorSizer_Dialog
        messages.AddRange(DismissDialogs(Sub()
                                             Click(f.Label143)
                                             f.cbIron_all.Checked = True
                                         End Sub))
        Return f
    End Function

    <Fact>
    Public Sub ReviewProfileGoesToTheProfileNumbered()
        Dim messages As New List(Of String)
        Dim f = TwoProfiles(messages)
        Dim key As New KeyPressEventArgs("x"c)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.profileNo, {key})
        Assert.True(key.Handled)
        f.profileNo.Text = "1"
        f.btnEditProfile.PerformClick()
        Assert.Equal(5.0, CDbl(f.Mass_TextBox.Text))
        Assert.Equal("1 / 2", f.profileno_Label.Text)
        ' A number without a profile leaves the current one.
        f.profileNo.Text = "3"
        f.btnEditProfile.PerformClick()
        Assert.Equal(0, f.currProf)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub OverallSizingTotalsTheSavedProfiles()
        Dim messages As New List(Of String)
        Dim f = Overall(TwoProfiles(messages), messages)
        Assert.Equal(1, f.Prof_tab.SelectedIndex)
        ' RMS = √((18²·1/3 + 37.5²·0.4) / (0.7 + 0.6)) = 22.711 N.
        Assert.Equal("22.711", f.ContForceAll_TextBox.Text)
        Assert.Equal("37.500", f.PeakForceAll_TextBox.Text)
        Assert.Equal("0.200", f.DwellTime_All.Text)
        Assert.Equal("0.500", f.TravelDistAll_TextBox.Text)
        Assert.Equal("0.750", f.MaxVelAll_TextBox.Text)
        Assert.Equal("ACM2SN100 (Safety: 781%)", f.ListBox_RecommendAll.Items(0))
        ' The upper limit keeps the motors less than 300 % above the need.
        f.CheckBox17.Checked = True
        Assert.True(f.WindowAll_ComboBox.Enabled)
        Assert.Equal({"AJM1SN040 (Safety: 120%)", "AQM2SN070 (Safety: 376%)"}, f.ListBox_RecommendAll.Items.Cast(Of String)())
        ' With the ratio box emptied, the point-to-point moves keep their thirds.
        f.TextBox8.Text = ""
        messages.AddRange(DismissDialogs(Sub() f.cbConmomCool_all.Checked = True))
        Assert.Equal("22.711", f.ContForceAll_TextBox.Text)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub OverallChartOfMovesTooSlowToShowIsFlat()
        Dim messages As New List(Of String)
        Dim f As New MotorSizer_Dialog()
        ' 10 µm in 1 s: the velocity rounds to 0.0000 m/s, the cycle still takes 1.5 s.
        messages.AddRange(DismissDialogs(Sub()
                                             f.Show()
                                             Profile(f, "5", "0.00001", "1", "0.5")
                                         End Sub))
        Overall(f, messages)
        ' The blue velocity line lies on the zero line (50 px above the bottom) halfway through
        ' the move, not above it.
        Dim chart = CType(f.PictureBox1.Image, Drawing.Bitmap)
        Dim x = 80 + (chart.Width - 170) \ 3
        Assert.Equal(Drawing.Color.Blue.ToArgb(), chart.GetPixel(x, chart.Height - 50).ToArgb())
        Assert.NotEqual(Drawing.Color.Blue.ToArgb(), chart.GetPixel(x, chart.Height - 60).ToArgb())
        ' A profile refused for want of a travel time moves nothing: the RMS force is 0, not NaN.
        messages.AddRange(DismissDialogs(Sub()
                                             Click(f.Label79)
                                             Profile(f, "5", "0.00001", "0", "0.5")
                                             Click(f.Label143)
                                             f.cbConmomCool_all.Checked = True
                                         End Sub))
        Assert.Equal("0.000", f.ContForceAll_TextBox.Text)
        ' A motor picked then cannot be checked against no force, and the check says so.
        Assert.Single(DismissDialogs(Sub() f.ComboBox2.SelectedIndex = 0))
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub OfProfilesEquallyFastTheLargerForceIsTheForceAtTopSpeed()
        Dim messages As New List(Of String)
        Dim f As New MotorSizer_Dialog()
        messages.AddRange(DismissDialogs(Sub()
                                             f.Show()
                                             Profile(f, "10", "0.3", "0.6", "0")
                                             f.new_Button.PerformClick()
                                             Profile(f, "5", "0.3", "0.6", "0")
                                         End Sub))
        Overall(f, messages)
        Assert.Equal("37.500", f.FpMaxVel_TextBox.Text)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub PickedOverallMotorIsCheckedAgainstAllProfilesAndKeptByTheFilters()
        Dim messages As New List(Of String)
        Dim f = Overall(TwoProfiles(messages), messages)
        messages.AddRange(DismissDialogs(Sub() f.ListBox_RecommendAll.SelectedIndex = 0))
        ' ACM2SN100: Kt 50 N/A, 4 A continuous, 600/200 N.
        Assert.Equal("ACM2SN100", f.ComboBox2.Text)
        Assert.Equal("ACM2SN100", f.selectedMotorAll(22))
        Assert.Equal(0, f.selectedMotorAll_index)
        Assert.Equal("0.45", f.IcAll_TextBox.Text)
        Assert.Equal("0.75", f.IpAll_TextBox.Text)
        Assert.Equal("22.97", f.CoilTempAll_TextBox.Text)
        Assert.Equal("34.45", f.VBusAll_TextBox.Text)
        Assert.Equal("11.356", f.txtRMSLF_ALL.Text)
        Assert.Equal("6.250", f.txtPEALLF_ALL.Text)
        Assert.Equal("The selected motor is suitable !", f.lblResultInfoAll.Text)
        ' Natural cooling recalculates; the motor picked is shown and checked again.
        messages.AddRange(DismissDialogs(Sub() f.cbConmomCool_all.Checked = True))
        Assert.Equal("ACM2SN100", f.ComboBox2.Text)
        Assert.Equal("0.45", f.IcAll_TextBox.Text)
        ' Another family forgets it (a voice coil sheet has another layout).
        messages.AddRange(DismissDialogs(Sub() f.cbVoice_all.Checked = True))
        Assert.Equal("", f.IcAll_TextBox.Text)
        ' A voice coil keeps the thermal conductance and the dissipation in the slots of the others.
        messages.AddRange(DismissDialogs(Sub() f.ComboBox2.SelectedItem = "AVM40S25"))
        Assert.Equal({f.ThermalCondAll_TextBox.Text, (CDbl(f.ContinuousPowerAll.Text) / 100).ToString("0.00")}, {f.selectedMotorAll(15), f.selectedMotorAll(16)})
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub DrivesAreListedForTheOverallMotorAndShownWhenPicked()
        Dim messages As New List(Of String)
        Dim f = Overall(TwoProfiles(messages), messages)
        messages.AddRange(DismissDialogs(Sub() f.ComboBox2.SelectedItem = "ACM2SN100"))
        ' The first drive of each file with 1.2 times the currents and bus voltage, of type 2.
        Assert.Equal({"DX20-10", "HAR-10", "SOLWHI-20"}, f.SelectedDrive_ComboBox.Items.Cast(Of String)())
        Assert.Equal("230VAC", f.Drive_Supply.Text)
        Assert.Equal("DX20-10", f.txtDriveer.Text)
        Assert.Equal("manual_DX20.pdf", f.Drive_URLManual_LinkLabel.Text)
        f.SelectedDrive_ComboBox.SelectedIndex = 2
        Assert.Equal("20", f.Drive_ContCurrent.Text)
        Assert.Equal("60", f.Drive_PeakCurrent.Text)
        Assert.Equal("qsg_SOL.pdf", f.Drive_URLQSG_LinkLabel.Text)
        Assert.NotNull(f.Drive_PictureBox.Image)
        ' A missing spec file and one ending in a line break with no drive that fits are passed over.
        Dim drives = IO.Path.Combine(Windows.Forms.Application.StartupPath, "Drives")
        Dim har = IO.File.ReadAllText(IO.Path.Combine(drives, "DRV_HARSpecs.txt"))
        IO.File.Move(IO.Path.Combine(drives, "DRV_CORSpecs.txt"), IO.Path.Combine(drives, "COR.bak"))
        Try
            IO.File.WriteAllText(IO.Path.Combine(drives, "DRV_HARSpecs.txt"), har.Replace(" 30 400 ", " 3 40 ") & vbCrLf)
            messages.AddRange(DismissDialogs(Sub() f.cbConmomCool_all.Checked = True))
            Assert.Equal({"SOLWHI-20"}, f.SelectedDrive_ComboBox.Items.Cast(Of String)())
        Finally
            IO.File.Move(IO.Path.Combine(drives, "COR.bak"), IO.Path.Combine(drives, "DRV_CORSpecs.txt"))
            IO.File.WriteAllText(IO.Path.Combine(drives, "DRV_HARSpecs.txt"), har)
        End Try
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub UndersizedOverallMotorIsMarkedAndGetsNoDrive()
        Dim messages As New List(Of String)
        ' 100 kg: 375 N peak, far above the 150 N of AJM1SN040.
        Dim f = Overall(TwoProfiles(messages, "100"), messages)
        messages.AddRange(DismissDialogs(Sub() f.ComboBox2.SelectedItem = "AJM1SN040"))
        Assert.StartsWith("<undersized>", f.IpAll_TextBox.Text)
        Assert.StartsWith("<undersized>", f.CoilTempAll_TextBox.Text)
        Assert.Equal("Coil temperature too high ! ", f.lblResultInfoAll.Text)
        Assert.Empty(f.SelectedDrive_ComboBox.Items)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub RfqPanelFollowsItsCheckBoxes()
        Dim messages As New List(Of String)
        Dim f = Overall(TwoProfiles(messages), messages)
        messages.AddRange(DismissDialogs(Sub()
                                             f.ListBox_RecommendAll.SelectedIndex = 0
                                             Click(f.Label146)
                                         End Sub))
        Assert.Equal(2, f.Prof_tab.SelectedIndex)
        f.RFQEncoder_CheckBox.Checked = Not f.RFQEncoder_CheckBox.Checked
        Assert.Equal(f.RFQEncoder_CheckBox.Checked, f.Panel10.Visible)
        f.RFQMC_CheckBox.Checked = Not f.RFQMC_CheckBox.Checked
        Assert.Equal(f.RFQMC_CheckBox.Checked, f.Panel8.Visible)
        f.RFQServodrive_CheckBox.Checked = Not f.RFQServodrive_CheckBox.Checked
        Assert.Equal(f.RFQServodrive_CheckBox.Checked, f.Panel9.Visible)
        f.RFQMotor_CheckBox.Checked = True
        Assert.Equal("ACM2SN100", f.TextBox1.Text)
        f.RFQMotor_CheckBox.Checked = False
        Assert.Equal("", f.TextBox1.Text)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub PageAndMotorKindSwitches()
        Dim messages As New List(Of String)
        Dim f As New MotorSizer_Dialog()
        messages.AddRange(DismissDialogs(Sub()
                                             f.Show()
                                             Click(f.Label146)
                                             Assert.Equal(2, f.Prof_tab.SelectedIndex)
                                             Click(f.Label79)
                                             Assert.Equal(0, f.Prof_tab.SelectedIndex)
                                             Click(f.Rorary_Label)
                                             Assert.Equal("DDR", f.Motor_Type_ComboBox.Text)
                                             Assert.Equal("DDR", f.MotorTypeAll_ComboBox.Text)
                                             Assert.Same(f.TabPage22, f.TabControl2.SelectedTab)
                                             Assert.Same(f.TabPage26, f.TabControl5.SelectedTab)
                                             Click(f.Linear_Label)
                                             Assert.Equal("ALL", f.Motor_Type_ComboBox.Text)
                                             Assert.Equal(0, f.TabControl2.SelectedIndex)
                                         End Sub))
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub AxisAndCustomerDetailsAreKeptAndMirrored()
        Dim messages As New List(Of String)
        Dim f As New MotorSizer_Dialog()
        messages.AddRange(DismissDialogs(Sub() f.Show()))
        Assert.Equal(Date.Today.ToString("MM-dd-yyyy", New Globalization.CultureInfo("en-US")), f.DateParam)
        f.MachineName_TextBox.Text = "Press"
        Assert.Equal("Press", f.TextBox14.Text)
        f.TextBox13.Text = "Z"
        Assert.Equal("Z", f.AxisName_TextBox.Text)
        Assert.Equal("Press", f.MachineName)
        Assert.Equal("Z", f.AxisName)
        f.CreatedDateMirror_DateTimePicker.Value = New Date(2024, 12, 5)
        Assert.Equal(New Date(2024, 12, 5), f.CreatedDate_DateTimePicker.Value)
        Assert.Equal("12-05-2024", f.DateParam)
        f.CustName_TextBox.Text = "Ann"
        f.CustName_TextBox.Text = ""
        Assert.Equal(Drawing.Color.Yellow, f.CustName_TextBox.BackColor)
        f.CompanyCountry_ComboBox.SelectedIndex = 0
        Assert.Equal(Drawing.Color.Yellow, f.CompanyCountry_ComboBox.BackColor)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub RfqPageFollowsANewOverallPick()
        Dim messages As New List(Of String)
        Dim f = Overall(TwoProfiles(messages), messages)
        messages.AddRange(DismissDialogs(Sub()
                                             f.ListBox_RecommendAll.SelectedIndex = 0
                                             f.RFQMotor_CheckBox.Checked = True
                                             f.ListBox_RecommendAll.SelectedIndex = 1
                                         End Sub))
        Assert.Equal("AJM1SN040", f.ComboBox2.Text)
        Assert.Equal("AJM1SN040", f.TextBox1.Text)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub UndersizedOverallPickEmptiesTheRfqDriver()
        Dim messages As New List(Of String)
        ' 40 kg, 150 N peak: ACM2SN100 gets drives, AJM1SN040 is undersized.
        Dim f = Overall(TwoProfiles(messages, "40"), messages)
        messages.AddRange(DismissDialogs(Sub() f.ComboBox2.SelectedItem = "ACM2SN100"))
        Assert.Equal("DX20-10", f.txtDriveer.Text)
        messages.AddRange(DismissDialogs(Sub() f.ComboBox2.SelectedItem = "AJM1SN040"))
        Assert.Empty(f.SelectedDrive_ComboBox.Items)
        Assert.Equal("", f.txtDriveer.Text)
        Assert.Empty(messages)
        f.Close()
    End Sub

    <Fact>
    Public Sub OverallChartLabelsEachProfileEndWithItsOwnTime()
        Dim messages As New List(Of String)
        Dim f = Overall(TwoProfiles(messages), messages)
        ' Profile 1 ends at 0.7 s of the 1.3 s: its label stands 5 px left of that tick, 12 px
        ' below the plot (80 px from the left, 90 from the right, 50 from the bottom). The chart
        ' is a bitmap, so the label is compared with "0.700" drawn alike on white.
        Dim chart = CType(f.PictureBox2.Image, Drawing.Bitmap)
        Dim x = CInt(80 + (chart.Width - 170) * 0.7 / 1.3) - 5
        Dim y = chart.Height - 38
        Dim label As New Drawing.Bitmap(chart.Width, chart.Height)
        Using g = Drawing.Graphics.FromImage(label), font As New Drawing.Font("Verdana", 6, Drawing.FontStyle.Bold)
            g.Clear(Drawing.Color.White)
            g.DrawString("0.700", font, Drawing.Brushes.Red, x, y)
        End Using
        Dim pixels = Function(b As Drawing.Bitmap) Enumerable.Range(0, 30 * 12).Select(Function(n) b.GetPixel(x + n \ 12, y + n Mod 12).ToArgb()).ToArray()
        Assert.Equal(pixels(label), pixels(chart))
        Assert.Empty(messages)
        f.Close()
    End Sub
End Class
