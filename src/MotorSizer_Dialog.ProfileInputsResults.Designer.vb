Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        ''
        ''ContinuousPower
        ''
        Me.ContinuousPower.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousPower.Name = "ContinuousPower"
        Me.ContinuousPower.ReadOnly = True
        Me.ContinuousPower.Size = New System.Drawing.Size(66, 21)
        Me.ContinuousPower.TabIndex = 28
        Me.ContinuousPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ContinuousPower.Visible = False
        ''
        ''Label55
        ''
        Me.Label55.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(11, 406)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(104, 12)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "最大功率："
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.Visible = False
        ''
        ''Label54
        ''
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(11, 290)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(104, 12)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "额定功率："
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label54.Visible = False
        ''
        ''PhaseResistance
        ''
        Me.PhaseResistance.Location = New System.Drawing.Point(119, 205)
        Me.PhaseResistance.Margin = New System.Windows.Forms.Padding(2)
        Me.PhaseResistance.Name = "PhaseResistance"
        Me.PhaseResistance.ReadOnly = True
        Me.PhaseResistance.Size = New System.Drawing.Size(66, 21)
        Me.PhaseResistance.TabIndex = 27
        Me.PhaseResistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label53
        ''
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(11, 211)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(104, 12)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "绕线电阻："
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''PhaseInductance
        ''
        Me.PhaseInductance.Location = New System.Drawing.Point(119, 184)
        Me.PhaseInductance.Margin = New System.Windows.Forms.Padding(2)
        Me.PhaseInductance.Name = "PhaseInductance"
        Me.PhaseInductance.ReadOnly = True
        Me.PhaseInductance.Size = New System.Drawing.Size(66, 21)
        Me.PhaseInductance.TabIndex = 26
        Me.PhaseInductance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''PeakCurrent
        ''
        Me.PeakCurrent.Location = New System.Drawing.Point(119, 163)
        Me.PeakCurrent.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakCurrent.Name = "PeakCurrent"
        Me.PeakCurrent.ReadOnly = True
        Me.PeakCurrent.Size = New System.Drawing.Size(66, 21)
        Me.PeakCurrent.TabIndex = 25
        Me.PeakCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''ContinuousCurrent
        ''
        Me.ContinuousCurrent.Location = New System.Drawing.Point(119, 142)
        Me.ContinuousCurrent.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousCurrent.Name = "ContinuousCurrent"
        Me.ContinuousCurrent.ReadOnly = True
        Me.ContinuousCurrent.Size = New System.Drawing.Size(66, 21)
        Me.ContinuousCurrent.TabIndex = 24
        Me.ContinuousCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''BackEMFConstant
        ''
        Me.BackEMFConstant.Location = New System.Drawing.Point(119, 121)
        Me.BackEMFConstant.Margin = New System.Windows.Forms.Padding(2)
        Me.BackEMFConstant.Name = "BackEMFConstant"
        Me.BackEMFConstant.ReadOnly = True
        Me.BackEMFConstant.Size = New System.Drawing.Size(66, 21)
        Me.BackEMFConstant.TabIndex = 23
        Me.BackEMFConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''ForceConstant
        ''
        Me.ForceConstant.Location = New System.Drawing.Point(119, 100)
        Me.ForceConstant.Margin = New System.Windows.Forms.Padding(2)
        Me.ForceConstant.Name = "ForceConstant"
        Me.ForceConstant.ReadOnly = True
        Me.ForceConstant.Size = New System.Drawing.Size(66, 21)
        Me.ForceConstant.TabIndex = 22
        Me.ForceConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''MotorConstant
        ''
        Me.MotorConstant.Location = New System.Drawing.Point(119, 79)
        Me.MotorConstant.Margin = New System.Windows.Forms.Padding(2)
        Me.MotorConstant.Name = "MotorConstant"
        Me.MotorConstant.ReadOnly = True
        Me.MotorConstant.Size = New System.Drawing.Size(66, 21)
        Me.MotorConstant.TabIndex = 21
        Me.MotorConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''PeakForce
        ''
        Me.PeakForce.Location = New System.Drawing.Point(119, 58)
        Me.PeakForce.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakForce.Name = "PeakForce"
        Me.PeakForce.ReadOnly = True
        Me.PeakForce.Size = New System.Drawing.Size(66, 21)
        Me.PeakForce.TabIndex = 20
        Me.PeakForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''ContinuousForce
        ''
        Me.ContinuousForce.Location = New System.Drawing.Point(119, 37)
        Me.ContinuousForce.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousForce.Name = "ContinuousForce"
        Me.ContinuousForce.ReadOnly = True
        Me.ContinuousForce.Size = New System.Drawing.Size(66, 21)
        Me.ContinuousForce.TabIndex = 19
        Me.ContinuousForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label52
        ''
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(33, 190)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(82, 12)
        Me.Label52.TabIndex = 9
        Me.Label52.Text = "电感："
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label51
        ''
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(11, 170)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(104, 12)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "峰值电流："
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label50
        ''
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(11, 147)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 12)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "连续电流："
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label49
        ''
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(-12, 126)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(127, 12)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "反电动势常数："
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label48
        ''
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(11, 105)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 12)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "推力常数："
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label47
        ''
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(11, 84)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(104, 12)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "电机常数："
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label46
        ''
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(11, 62)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "峰值推力："
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label45
        ''
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(11, 45)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(104, 12)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "持续推力："
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''CoilWeightA
        ''
        Me.CoilWeightA.Location = New System.Drawing.Point(119, 310)
        Me.CoilWeightA.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilWeightA.Name = "CoilWeightA"
        Me.CoilWeightA.ReadOnly = True
        Me.CoilWeightA.Size = New System.Drawing.Size(66, 21)
        Me.CoilWeightA.TabIndex = 34
        Me.CoilWeightA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoilWeightA.Visible = False
        ''
        ''CoilLengthA_Label
        ''
        Me.CoilLengthA_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilLengthA_Label.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilLengthA_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthA_Label.Location = New System.Drawing.Point(33, 338)
        Me.CoilLengthA_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthA_Label.Name = "CoilLengthA_Label"
        Me.CoilLengthA_Label.Size = New System.Drawing.Size(82, 12)
        Me.CoilLengthA_Label.TabIndex = 18
        Me.CoilLengthA_Label.Text = "行程："
        Me.CoilLengthA_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CoilLengthA_Label.Visible = False
        ''
        ''CoilWeightA_Label
        ''
        Me.CoilWeightA_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilWeightA_Label.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilWeightA_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightA_Label.Location = New System.Drawing.Point(11, 317)
        Me.CoilWeightA_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightA_Label.Name = "CoilWeightA_Label"
        Me.CoilWeightA_Label.Size = New System.Drawing.Size(104, 12)
        Me.CoilWeightA_Label.TabIndex = 17
        Me.CoilWeightA_Label.Text = "动子质量："
        Me.CoilWeightA_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CoilWeightA_Label.Visible = False
        ''
        ''CoilLengthA
        ''
        Me.CoilLengthA.Location = New System.Drawing.Point(119, 331)
        Me.CoilLengthA.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilLengthA.Name = "CoilLengthA"
        Me.CoilLengthA.ReadOnly = True
        Me.CoilLengthA.Size = New System.Drawing.Size(66, 21)
        Me.CoilLengthA.TabIndex = 35
        Me.CoilLengthA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoilLengthA.Visible = False
        ''
        ''GroupBox8
        ''
        Me.GroupBox8.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(270, 169)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(218, 13)
        Me.GroupBox8.TabIndex = 876
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "理论计算结果"
        ''
        ''GroupBox9
        ''
        Me.GroupBox9.Controls.Add(Me.Opposing_TextBox)
        Me.GroupBox9.Controls.Add(Me.Velocity_TextBox)
        Me.GroupBox9.Controls.Add(Me.Distance_TextBox)
        Me.GroupBox9.Controls.Add(Me.Ambient_TextBox)
        Me.GroupBox9.Controls.Add(Me.Stroke_TextBox)
        Me.GroupBox9.Controls.Add(Me.MountingAngle_TextBox)
        Me.GroupBox9.Controls.Add(Me.Friction_TextBox)
        Me.GroupBox9.Controls.Add(Me.DwellTime_TextBox)
        Me.GroupBox9.Controls.Add(Me.Acceleration_TextBox)
        Me.GroupBox9.Controls.Add(Me.Mass_TextBox)
        Me.GroupBox9.Controls.Add(Me.TravelTime_TextBox)
        Me.GroupBox9.Controls.Add(Me.TextBox5)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.Label117)
        Me.GroupBox9.Controls.Add(Me.Label163)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label116)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.Label30)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.Label109)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Label96)
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.Stroke_Label)
        Me.GroupBox9.Location = New System.Drawing.Point(0, 125)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(164, 366)
        Me.GroupBox9.TabIndex = 877
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "曲线"
        ''
        ''Opposing_TextBox
        ''
        Me.Opposing_TextBox.Location = New System.Drawing.Point(109, 315)
        Me.Opposing_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Opposing_TextBox.Name = "Opposing_TextBox"
        Me.Opposing_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Opposing_TextBox.TabIndex = 16
        Me.Opposing_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Velocity_TextBox
        ''
        Me.Velocity_TextBox.Location = New System.Drawing.Point(109, 183)
        Me.Velocity_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Velocity_TextBox.Name = "Velocity_TextBox"
        Me.Velocity_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Velocity_TextBox.TabIndex = 6
        Me.Velocity_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Distance_TextBox
        ''
        Me.Distance_TextBox.Location = New System.Drawing.Point(109, 66)
        Me.Distance_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Distance_TextBox.Name = "Distance_TextBox"
        Me.Distance_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Distance_TextBox.TabIndex = 8
        Me.Distance_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Ambient_TextBox
        ''
        Me.Ambient_TextBox.Location = New System.Drawing.Point(109, 290)
        Me.Ambient_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Ambient_TextBox.Name = "Ambient_TextBox"
        Me.Ambient_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Ambient_TextBox.TabIndex = 13
        Me.Ambient_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Stroke_TextBox
        ''
        Me.Stroke_TextBox.Location = New System.Drawing.Point(109, 340)
        Me.Stroke_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Stroke_TextBox.Name = "Stroke_TextBox"
        Me.Stroke_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Stroke_TextBox.TabIndex = 15
        Me.Stroke_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Stroke_TextBox.Visible = False
        ''
        ''MountingAngle_TextBox
        ''
        Me.MountingAngle_TextBox.Location = New System.Drawing.Point(109, 266)
        Me.MountingAngle_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MountingAngle_TextBox.Name = "MountingAngle_TextBox"
        Me.MountingAngle_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.MountingAngle_TextBox.TabIndex = 12
        Me.MountingAngle_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Friction_TextBox
        ''
        Me.Friction_TextBox.Location = New System.Drawing.Point(109, 206)
        Me.Friction_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Friction_TextBox.Name = "Friction_TextBox"
        Me.Friction_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Friction_TextBox.TabIndex = 11
        Me.Friction_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''DwellTime_TextBox
        ''
        Me.DwellTime_TextBox.Location = New System.Drawing.Point(109, 160)
        Me.DwellTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.DwellTime_TextBox.Name = "DwellTime_TextBox"
        Me.DwellTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.DwellTime_TextBox.TabIndex = 5
        Me.DwellTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Acceleration_TextBox
        ''
        Me.Acceleration_TextBox.Location = New System.Drawing.Point(109, 137)
        Me.Acceleration_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Acceleration_TextBox.Name = "Acceleration_TextBox"
        Me.Acceleration_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Acceleration_TextBox.TabIndex = 9
        Me.Acceleration_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Mass_TextBox
        ''
        Me.Mass_TextBox.Location = New System.Drawing.Point(109, 19)
        Me.Mass_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Mass_TextBox.Name = "Mass_TextBox"
        Me.Mass_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.Mass_TextBox.TabIndex = 7
        Me.Mass_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''TravelTime_TextBox
        ''
        Me.TravelTime_TextBox.Location = New System.Drawing.Point(109, 114)
        Me.TravelTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.TravelTime_TextBox.Name = "TravelTime_TextBox"
        Me.TravelTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.TravelTime_TextBox.TabIndex = 7
        Me.TravelTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''TextBox5
        ''
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(109, 42)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(48, 21)
        Me.TextBox5.TabIndex = 10
        Me.TextBox5.Text = "0"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox5.Visible = False
        ''
        ''Label12
        ''
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(16, 115)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 12)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "运动时间："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label117
        ''
        Me.Label117.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(16, 191)
        Me.Label117.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(87, 12)
        Me.Label117.TabIndex = 69
        Me.Label117.Text = "最大速度："
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label163
        ''
        Me.Label163.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(-7, 45)
        Me.Label163.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(110, 12)
        Me.Label163.TabIndex = 73
        Me.Label163.Text = "电机惯量："
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label163.Visible = False
        ''
        ''Label18
        ''
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(4, 23)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 12)
        Me.Label18.TabIndex = 73
        Me.Label18.Text = "总移动质量 :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label116
        ''
        Me.Label116.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(5, 139)
        Me.Label116.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(98, 12)
        Me.Label116.TabIndex = 72
        Me.Label116.Text = "最大加速度："
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label13
        ''
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(5, 69)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 12)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "运动距离："
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label30
        ''
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(15, 215)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 12)
        Me.Label30.TabIndex = 74
        Me.Label30.Text = "阻    力："
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label32
        ''
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(16, 293)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 12)
        Me.Label32.TabIndex = 77
        Me.Label32.Text = "环境温度："
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label109
        ''
        Me.Label109.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(4, 318)
        Me.Label109.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(99, 12)
        Me.Label109.TabIndex = 80
        Me.Label109.Text = "反 作 用力："
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label15
        ''
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(16, 162)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 12)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "停顿时间："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label96
        ''
        Me.Label96.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(16, 271)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(87, 12)
        Me.Label96.TabIndex = 75
        Me.Label96.Text = "倾斜角度："
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Label31
        ''
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(39, 242)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 12)
        Me.Label31.TabIndex = 76
        Me.Label31.Text = "方向："
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        ''
        ''Stroke_Label
        ''
        Me.Stroke_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stroke_Label.BackColor = System.Drawing.Color.Transparent
        Me.Stroke_Label.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stroke_Label.ForeColor = System.Drawing.Color.Black
        Me.Stroke_Label.Location = New System.Drawing.Point(39, 342)
        Me.Stroke_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Stroke_Label.Name = "Stroke_Label"
        Me.Stroke_Label.Size = New System.Drawing.Size(64, 12)
        Me.Stroke_Label.TabIndex = 79
        Me.Stroke_Label.Text = "行程："
        Me.Stroke_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Stroke_Label.Visible = False
        ''
        ''GroupBox20
        ''
        Me.GroupBox20.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox20.Controls.Add(Me.Label5)
        Me.GroupBox20.Controls.Add(Me.Label3)
        Me.GroupBox20.Controls.Add(Me.CalVelocity_TextBox)
        Me.GroupBox20.Controls.Add(Me.TextBox2)
        Me.GroupBox20.Controls.Add(Me.CalDistance_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label162)
        Me.GroupBox20.Controls.Add(Me.CalStroke_TextBox)
        Me.GroupBox20.Controls.Add(Me.StrokeUnit_Label)
        Me.GroupBox20.Controls.Add(Me.CalOpposing_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label110)
        Me.GroupBox20.Controls.Add(Me.CalAmbient_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label26)
        Me.GroupBox20.Controls.Add(Me.CalMountingAngle_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label97)
        Me.GroupBox20.Controls.Add(Me.CalFriction_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label28)
        Me.GroupBox20.Controls.Add(Me.Label16)
        Me.GroupBox20.Controls.Add(Me.CalDwellTime_TextBox)
        Me.GroupBox20.Controls.Add(Me.CalAcceleration_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label6)
        Me.GroupBox20.Controls.Add(Me.CalMass_TextBox)
        Me.GroupBox20.Controls.Add(Me.CalTravelTime_TextBox)
        Me.GroupBox20.Controls.Add(Me.Label4)
        Me.GroupBox20.Controls.Add(Me.Label164)
        Me.GroupBox20.Location = New System.Drawing.Point(169, 128)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox20.Size = New System.Drawing.Size(97, 362)
        Me.GroupBox20.TabIndex = 878
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "计算结果"
        ''
        ''Label5
        ''
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.Label5.FormattingEnabled = True
        Me.Label5.Location = New System.Drawing.Point(57, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 24)
        Me.Label5.TabIndex = 431
        ''
        ''Label3
        ''
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 7.0!)
        Me.Label3.FormattingEnabled = True
        Me.Label3.Items.AddRange(New Object() {"m/s", "rad/s", "RPM", "mm/s"})
        Me.Label3.Location = New System.Drawing.Point(54, 182)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 23)
        Me.Label3.TabIndex = 430
        ''
        ''CalVelocity_TextBox
        ''
        Me.CalVelocity_TextBox.Location = New System.Drawing.Point(5, 182)
        Me.CalVelocity_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalVelocity_TextBox.Name = "CalVelocity_TextBox"
        Me.CalVelocity_TextBox.ReadOnly = True
        Me.CalVelocity_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalVelocity_TextBox.TabIndex = 21
        Me.CalVelocity_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''TextBox2
        ''
        Me.TextBox2.Location = New System.Drawing.Point(5, 86)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(48, 21)
        Me.TextBox2.TabIndex = 23
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox2.Visible = False
        ''
        ''CalDistance_TextBox
        ''
        Me.CalDistance_TextBox.Location = New System.Drawing.Point(5, 62)
        Me.CalDistance_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalDistance_TextBox.Name = "CalDistance_TextBox"
        Me.CalDistance_TextBox.ReadOnly = True
        Me.CalDistance_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalDistance_TextBox.TabIndex = 23
        Me.CalDistance_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label162
        ''
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(57, 90)
        Me.Label162.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(28, 13)
        Me.Label162.TabIndex = 35
        Me.Label162.Text = "rad"
        Me.Label162.Visible = False
        ''
        ''CalStroke_TextBox
        ''
        Me.CalStroke_TextBox.Location = New System.Drawing.Point(1, 337)
        Me.CalStroke_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalStroke_TextBox.Name = "CalStroke_TextBox"
        Me.CalStroke_TextBox.ReadOnly = True
        Me.CalStroke_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalStroke_TextBox.TabIndex = 30
        Me.CalStroke_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CalStroke_TextBox.Visible = False
        ''
        ''StrokeUnit_Label
        ''
        Me.StrokeUnit_Label.AutoSize = True
        Me.StrokeUnit_Label.BackColor = System.Drawing.Color.Transparent
        Me.StrokeUnit_Label.ForeColor = System.Drawing.Color.Black
        Me.StrokeUnit_Label.Location = New System.Drawing.Point(53, 339)
        Me.StrokeUnit_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.StrokeUnit_Label.Name = "StrokeUnit_Label"
        Me.StrokeUnit_Label.Size = New System.Drawing.Size(21, 13)
        Me.StrokeUnit_Label.TabIndex = 41
        Me.StrokeUnit_Label.Text = "mm"
        Me.StrokeUnit_Label.Visible = False
        ''
        ''CalOpposing_TextBox
        ''
        Me.CalOpposing_TextBox.Location = New System.Drawing.Point(1, 312)
        Me.CalOpposing_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalOpposing_TextBox.Name = "CalOpposing_TextBox"
        Me.CalOpposing_TextBox.ReadOnly = True
        Me.CalOpposing_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalOpposing_TextBox.TabIndex = 31
        Me.CalOpposing_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label110
        ''
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(53, 314)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(14, 13)
        Me.Label110.TabIndex = 42
        Me.Label110.Text = "N"
        ''
        ''CalAmbient_TextBox
        ''
        Me.CalAmbient_TextBox.Location = New System.Drawing.Point(1, 287)
        Me.CalAmbient_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalAmbient_TextBox.Name = "CalAmbient_TextBox"
        Me.CalAmbient_TextBox.ReadOnly = True
        Me.CalAmbient_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalAmbient_TextBox.TabIndex = 28
        Me.CalAmbient_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label26
        ''
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(52, 293)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 13)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "°C"
        ''
        ''CalMountingAngle_TextBox
        ''
        Me.CalMountingAngle_TextBox.Location = New System.Drawing.Point(1, 262)
        Me.CalMountingAngle_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalMountingAngle_TextBox.Name = "CalMountingAngle_TextBox"
        Me.CalMountingAngle_TextBox.ReadOnly = True
        Me.CalMountingAngle_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalMountingAngle_TextBox.TabIndex = 27
        Me.CalMountingAngle_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label97
        ''
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(54, 265)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(20, 13)
        Me.Label97.TabIndex = 39
        Me.Label97.Text = "°"
        ''
        ''CalFriction_TextBox
        ''
        Me.CalFriction_TextBox.Location = New System.Drawing.Point(5, 206)
        Me.CalFriction_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalFriction_TextBox.Name = "CalFriction_TextBox"
        Me.CalFriction_TextBox.ReadOnly = True
        Me.CalFriction_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalFriction_TextBox.TabIndex = 26
        Me.CalFriction_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label28
        ''
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(54, 210)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 13)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "N"
        ''
        ''Label16
        ''
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(59, 162)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "s"
        ''
        ''CalDwellTime_TextBox
        ''
        Me.CalDwellTime_TextBox.Location = New System.Drawing.Point(5, 158)
        Me.CalDwellTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalDwellTime_TextBox.Name = "CalDwellTime_TextBox"
        Me.CalDwellTime_TextBox.ReadOnly = True
        Me.CalDwellTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalDwellTime_TextBox.TabIndex = 20
        Me.CalDwellTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''CalAcceleration_TextBox
        ''
        Me.CalAcceleration_TextBox.Location = New System.Drawing.Point(5, 134)
        Me.CalAcceleration_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalAcceleration_TextBox.Name = "CalAcceleration_TextBox"
        Me.CalAcceleration_TextBox.ReadOnly = True
        Me.CalAcceleration_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalAcceleration_TextBox.TabIndex = 24
        Me.CalAcceleration_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label6
        ''
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(56, 138)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "m/s/s"
        ''
        ''CalMass_TextBox
        ''
        Me.CalMass_TextBox.Location = New System.Drawing.Point(5, 17)
        Me.CalMass_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalMass_TextBox.Name = "CalMass_TextBox"
        Me.CalMass_TextBox.ReadOnly = True
        Me.CalMass_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalMass_TextBox.TabIndex = 22
        Me.CalMass_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''CalTravelTime_TextBox
        ''
        Me.CalTravelTime_TextBox.Location = New System.Drawing.Point(5, 110)
        Me.CalTravelTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalTravelTime_TextBox.Name = "CalTravelTime_TextBox"
        Me.CalTravelTime_TextBox.ReadOnly = True
        Me.CalTravelTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalTravelTime_TextBox.TabIndex = 22
        Me.CalTravelTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ''
        ''Label4
        ''
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(56, 114)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "s"
        ''
        ''Label164
        ''
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(54, 43)
        Me.Label164.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(42, 13)
        Me.Label164.TabIndex = 37
        Me.Label164.Text = "kgm^2"
        Me.Label164.Visible = False
        ''
        ''save_Button
        ''
        Me.save_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.save_Button.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.save_Button.Location = New System.Drawing.Point(2, 548)
        Me.save_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.save_Button.Name = "save_Button"
        Me.save_Button.Size = New System.Drawing.Size(256, 26)
        Me.save_Button.TabIndex = 3
        Me.save_Button.Text = "保存曲线"
        Me.save_Button.UseVisualStyleBackColor = False
        ''
        ''TabPage5
        ''
        Me.TabPage5.BackColor = System.Drawing.Color.Transparent
        Me.TabPage5.Controls.Add(Me.GroupBox26)
        Me.TabPage5.Controls.Add(Me.GroupBox29)
        Me.TabPage5.Controls.Add(Me.ListBox_RecommendAll)
        Me.TabPage5.Controls.Add(Me.Label159)
        Me.TabPage5.Controls.Add(Me.TabControl5)
        Me.TabPage5.Controls.Add(Me.TabControl1)
        Me.TabPage5.Controls.Add(Me.GroupBox24)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox21)
    End Sub
End Class
