''' <summary>
''' The sizer's single-profile jobs, through the window as MainMenu opens it (its Load, shown), on
''' the data the build copies beside the tests.
''' </summary>
Public Class SizerTests
    ''' <summary>Opens the sizer, runs the job and closes it; message boxes are answered and returned.</summary>
    Private Shared Function WithSizer(ByVal job As Action(Of MotorSizer_Dialog), Optional ByVal answer As String = Nothing) As List(Of String)
        Dim sizer As New MotorSizer_Dialog
        Try
            Return DismissDialogs(Sub()
                                      sizer.Show()
                                      job(sizer)
                                  End Sub, answer)
        Finally
            sizer.Close()
        End Try
    End Function

    ''' <summary>Types a move on the Custom page; each value is (box, text).</summary>
    Private Shared Sub EnterMove(ByVal sizer As MotorSizer_Dialog, Optional ByVal mass As String = "5", Optional ByVal velocity As String = "1",
                                 Optional ByVal distance As String = "0.5", Optional ByVal acceleration As String = "10",
                                 Optional ByVal friction As String = "10", Optional ByVal dwell As String = "0.5")
        sizer.RadioButton2.Checked = True
        sizer.Mass_TextBox.Text = mass
        sizer.Velocity_TextBox.Text = velocity
        sizer.Distance_TextBox.Text = distance
        sizer.Acceleration_TextBox.Text = acceleration
        sizer.Friction_TextBox.Text = friction
        sizer.DwellTime_TextBox.Text = dwell
    End Sub

    Private Shared Function Recommended(ByVal sizer As MotorSizer_Dialog) As String()
        Return sizer.ListBox_Recommend.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>A mouse click, as on the profile arrows and the bin (they handle MouseClick).</summary>
    Private Shared Sub MouseClick(ByVal picture As Control)
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(picture, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Types one key into the box; True when the box lets it through.</summary>
    Private Shared Function Accepts(ByVal box As TextBox, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {e})
        Return Not e.Handled
    End Function

    <Fact>
    Public Sub MoveGivesForcesGraphsAndRecommendations()
        Dim messages = WithSizer(Sub(sizer)
                                     EnterMove(sizer)
                                     ' Ramps of 1/10 = 0.1 s, cruise 0.5/1 - 0.1 = 0.4 s: 5·10 + 10 = 60 N
                                     ' up, 10 N cruising, -50 + 10 = -40 N braking, 0 N in the 0.5 s
                                     ' dwell. RMS = sqrt((60²·0.1 + 10²·0.4 + 40²·0.1) / 1.1) = 22.5630 N.
                                     Assert.Equal("60.00000", sizer.CalPeakForce_TextBox.Text)
                                     Assert.Equal("22.56300", sizer.CalRMSForce_TextBox.Text)
                                     Assert.Equal("0.40000", sizer.CalMaxVeloTime_TextBox.Text)
                                     Assert.Equal("1.10000", sizer.CalTotalTime_TextBox.Text)
                                     ' The cruise line of the velocity graph and the peak of the force
                                     ' graph, in blue.
                                     Assert.Equal(Drawing.Color.Blue.ToArgb(), CType(sizer.PictureBox1.Image, Drawing.Bitmap).GetPixel(160, 79).ToArgb())
                                     Assert.Equal(Drawing.Color.Blue.ToArgb(), CType(sizer.PictureBox2.Image, Drawing.Bitmap).GetPixel(95, 19).ToArgb())
                                     ' With the default factor 20 % (27.08 N, 72 N needed) every shipped motor
                                     ' fits; the margin is min(cont / 22.563, peak / 60) - 1.
                                     Assert.Equal({"ACM2SN100 (Safety: 786%)", "AHM2SN050 (Safety: 166%)", "AJM1SN040 (Safety: 122%)",
                                                   "AKM3SN150 (Safety: 1673%)", "AQM2SN070 (Safety: 379%)", "AUM3SN060 (Safety: 299%)",
                                                   "AWM2SN080 (Safety: 432%)"}, Recommended(sizer))
                                 End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub TriangleFromTimeDistanceAndAMatchingAcceleration()
        WithSizer(Sub(sizer)
                      EnterMove(sizer, velocity:="0", distance:="0.25", acceleration:="16")
                      sizer.Triangle_RadioButton.Checked = True
                      ' 0.25 m in 0.25 s is a triangle up to 2 m/s, so 16 m/s² matches: 0.125 s
                      ' ramps of 5·16 + 10 = 90 N and -80 + 10 = -70 N, then 0.5 s of dwell.
                      ' RMS = sqrt((90² + 70²)·0.125 / 0.75) = 46.5475 N.
                      sizer.TravelTime_TextBox.Text = "0.25"
                      Assert.Equal("90.00000", sizer.CalPeakForce_TextBox.Text)
                      Assert.Equal("46.54750", sizer.CalRMSForce_TextBox.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub UnitsAreConvertedToMetres()
        WithSizer(Sub(sizer)
                      sizer.Label5.SelectedItem = "mm"
                      sizer.Label3.SelectedItem = "mm/s"
                      EnterMove(sizer, velocity:="1000", distance:="500")
                      Assert.Equal("0.50000", sizer.CalDistance_TextBox.Text)
                      Assert.Equal("1.00000", sizer.CalVelocity_TextBox.Text)
                      Assert.Equal("22.56300", sizer.CalRMSForce_TextBox.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub UpperLimitNarrowsTheList()
        WithSizer(Sub(sizer)
                      EnterMove(sizer)
                      sizer.CheckBox16.Checked = True
                      Assert.True(sizer.TrackBar_Window.Enabled)
                      ' Under 1 + 300 % of the factored forces (27.08 N, 72 N): AWM (120 N, 4.43 times),
                      ' ACM and AKM drop out.
                      Assert.Equal({"AHM2SN050", "AJM1SN040", "AQM2SN070", "AUM3SN060"}, Recommended(sizer).Select(Function(r) r.Split(" "c)(0)).ToArray())
                      sizer.CheckBox16.Checked = False
                      Assert.Equal(7, Recommended(sizer).Length)
                  End Sub)
    End Sub

    <Fact>
    Public Sub BadInputIsRefusedOrMarked()
        WithSizer(Sub(sizer)
                      EnterMove(sizer)
                      ' Letters, commas and a second point never reach the boxes.
                      Assert.False(Accepts(sizer.Velocity_TextBox, "a"c))
                      Assert.False(Accepts(sizer.Velocity_TextBox, ","c))
                      Assert.False(Accepts(sizer.Distance_TextBox, "."c))
                      ' An emptied box counts as 0: distance alone cannot make a trapezoid, so the
                      ' box is marked and the results stay.
                      sizer.Velocity_TextBox.Text = ""
                      Assert.Equal("0", sizer.Velocity_TextBox.Text)
                      Assert.Equal("Please Enter Either Velocity or Travel Time", sizer.prompt.Text)
                      Assert.Equal(Drawing.Color.Yellow, sizer.Velocity_TextBox.BackColor)
                      Assert.Equal("60.00000", sizer.CalPeakForce_TextBox.Text)
                      ' 1 m/s at 10 m/s² needs 0.2 s of ramps: a 0.15 s move cannot reach it.
                      sizer.Distance_TextBox.Text = "0"
                      sizer.Velocity_TextBox.Text = "1"
                      sizer.TravelTime_TextBox.Text = "0.15"
                      Assert.Equal("The entered velocity can't be achieved with entered acceleration.", sizer.prompt.Text)
                      Assert.Equal(Drawing.Color.Yellow, sizer.TravelTime_TextBox.BackColor)
                      ' Mass "5" takes its point, whatever Travel Time holds.
                      Assert.True(Accepts(sizer.Mass_TextBox, "."c))
                  End Sub)
    End Sub

    <Fact>
    Public Sub SafetyFactorAbove100Percent()
        WithSizer(Sub(sizer)
                      EnterMove(sizer)
                      ' 200 % needs 3 · 22.563 = 67.7 N continuous and 180 N peak: AHM (60 N) and
                      ' AJM (50 N) drop out.
                      sizer.SFactor_ComboBox.SelectedItem = "200%"
                      Assert.Equal({"ACM2SN100", "AKM3SN150", "AQM2SN070", "AUM3SN060", "AWM2SN080"}, Recommended(sizer).Select(Function(r) r.Split(" "c)(0)).ToArray())
                  End Sub)
    End Sub

    <Fact>
    Public Sub FamilyAndCoolingFilters()
        WithSizer(Sub(sizer)
                      EnterMove(sizer)
                      sizer.cbIronless.Checked = True
                      Assert.Equal("IRONLESS", sizer.Motor_Type_ComboBox.Text)
                      Dim ironless = Recommended(sizer)
                      Assert.NotEmpty(ironless)
                      ' The shipped motors are naturally cooled ("N" sixth): none is water cooled.
                      sizer.cbWaterCool.Checked = True
                      Assert.Empty(Recommended(sizer))
                      sizer.cbWaterCool.Checked = False
                      Assert.Equal(ironless, Recommended(sizer))
                  End Sub)
    End Sub

    <Fact>
    Public Sub PickedMotorIsChecked()
        Dim messages = WithSizer(Sub(sizer)
                                     EnterMove(sizer)
                                     sizer.ListBox_Recommend.SelectedIndex = 5
                                     Assert.Equal("AUM3SN060", sizer.ComboBox1.Text)
                                     ' Kt 30 N/A: 22.563/30 = 0.75 A, 60/30 = 2 A; coil 75·(0.75/3)² + 22 °C.
                                     Assert.Equal("0.75", sizer.Ic_TextBox.Text)
                                     Assert.Equal("2.00", sizer.Ip_TextBox.Text)
                                     Assert.Equal("26.69", sizer.CoilTemp_TextBox.Text)
                                     ' Ke 24.49, R 4.2 Ω at 100 °C, L 1.2 mH, 60 mm pitch, 1 m/s:
                                     ' Vd = 24.49/√6 + 2·5.414/2, Vq = π·2·1.2/60, √2·√3·|V| = 37.75 V.
                                     Assert.Equal("37.75", sizer.VBus_TextBox.Text)
                                     Assert.Equal("299", sizer.TextBox12.Text)
                                     Assert.Equal("The selected motor is suitable !", sizer.lblResultInfo.Text)
                                 End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub ProfilesAreSavedAndBrowsed()
        Dim messages = WithSizer(Sub(sizer)
                                     EnterMove(sizer)
                                     Assert.Equal("Not Saved", sizer.save_Label.Text)
                                     sizer.save_Button.PerformClick()
                                     Assert.Equal("Saved", sizer.save_Label.Text)
                                     sizer.new_Button.PerformClick()
                                     Assert.Equal("2 / 2", sizer.profileno_Label.Text)
                                     Assert.Equal("0", sizer.Velocity_TextBox.Text)
                                     EnterMove(sizer, mass:="8")
                                     sizer.save_Button.PerformClick()
                                     sizer.new_Button.PerformClick()
                                     EnterMove(sizer, mass:="9")
                                     sizer.save_Button.PerformClick()
                                     MouseClick(sizer.prev_pic)
                                     Assert.Equal("2 / 3", sizer.profileno_Label.Text)
                                     Assert.Equal("8", sizer.Mass_TextBox.Text)
                                     MouseClick(sizer.prev_pic)
                                     Assert.Equal("1 / 3", sizer.profileno_Label.Text)
                                     Assert.Equal("5", sizer.Mass_TextBox.Text)
                                     Assert.False(sizer.prev_pic.Enabled)
                                     MouseClick(sizer.next_pic)
                                     Assert.Equal("2 / 3", sizer.profileno_Label.Text)
                                     Assert.Equal("8", sizer.Mass_TextBox.Text)
                                     ' The bin removes the profile shown and shows the one before it.
                                     MouseClick(sizer.PictureBox7)
                                     Assert.Equal("1 / 2", sizer.profileno_Label.Text)
                                     Assert.Equal("5", sizer.Mass_TextBox.Text)
                                 End Sub)
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub ProfilesAreCopiedClearedAndDeleted()
        Dim sizer As New MotorSizer_Dialog
        sizer.Show()
        Try
            EnterMove(sizer)
            sizer.RepeCount_TextBox.Text = "2"
            sizer.btnRepeAdd.PerformClick()
            Assert.Equal("3 / 3", sizer.profileno_Label.Text)
            Assert.Equal("5", sizer.Mass_TextBox.Text)
            Assert.Equal("Saved", sizer.save_Label.Text)
            ' An emptied count adds nothing.
            sizer.RepeCount_TextBox.Text = ""
            sizer.btnRepeAdd.PerformClick()
            Assert.Equal("3 / 3", sizer.profileno_Label.Text)
            ' Changed and not saved: New asks; No keeps the profile, Yes puts the saved values back
            ' and opens a new one.
            sizer.Mass_TextBox.Text = "7"
            Assert.Single(DismissDialogs(Sub() sizer.new_Button.PerformClick(), "No"))
            Assert.Equal("3 / 3", sizer.profileno_Label.Text)
            Assert.Equal(Drawing.Color.Red, sizer.save_Button.BackColor)
            Assert.Single(DismissDialogs(Sub() sizer.new_Button.PerformClick(), "Yes"))
            Assert.Equal("4 / 4", sizer.profileno_Label.Text)
            Assert.Equal("0", sizer.Velocity_TextBox.Text)
            DismissDialogs(Sub() MouseClick(sizer.prev_pic), "Yes")
            Assert.Equal("5", sizer.Mass_TextBox.Text)
            ' "Delete Profile" clears the inputs; "Delete All Profiles" leaves one.
            sizer.ClearData_Button.PerformClick()
            Assert.Equal("0", sizer.Mass_TextBox.Text)
            Assert.Equal("0", sizer.CalRMSForce_TextBox.Text)
            sizer.btnDeleAll.PerformClick()
            Assert.Equal("1 / 1", sizer.profileno_Label.Text)
        Finally
            sizer.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VoiceCoilShapesAndCheck()
        WithSizer(Sub(sizer)
                      ' 1 kg, 0.2 m/s, 20 mm within the 25 mm stroke: 11 N peak, 4.3275 N RMS.
                      EnterMove(sizer, mass:="1", velocity:="0.2", distance:="0.02", friction:="1", dwell:="0.1")
                      sizer.cbVoice.Checked = True
                      Assert.Equal({"AVM40S25 (Safety: 362%)"}, Recommended(sizer))
                      sizer.cbSquareVoice.Checked = True
                      Assert.Empty(Recommended(sizer))
                      sizer.cbCircleVoice.Checked = True
                      Assert.Single(Recommended(sizer))
                      sizer.ListBox_Recommend.SelectedIndex = 0
                      ' The voice coil formula: 1.1 A · 4 Ω·334.5/259.5 + Kt 10 · 0.2 m/s.
                      Assert.Equal("7.67", sizer.VBus_TextBox.Text)
                      Assert.Equal("25.47", sizer.CoilTemp_TextBox.Text)
                      Assert.Equal("362", sizer.TextBox12.Text)
                  End Sub)
    End Sub
End Class
