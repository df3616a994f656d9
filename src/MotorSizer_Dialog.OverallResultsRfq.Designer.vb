Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label86)
        Me.GroupBox21.Controls.Add(Me.CheckBox8)
        Me.GroupBox21.Controls.Add(Me.Label210)
        Me.GroupBox21.Controls.Add(Me.MaxAccAll_TextBox)
        Me.GroupBox21.Controls.Add(Me.StrokeUnitAll_Label)
        Me.GroupBox21.Controls.Add(Me.StrokeAll_Label)
        Me.GroupBox21.Controls.Add(Me.Label91)
        Me.GroupBox21.Controls.Add(Me.StrokeAll_TextBox)
        Me.GroupBox21.Controls.Add(Me.Label185)
        Me.GroupBox21.Controls.Add(Me.Label184)
        Me.GroupBox21.Controls.Add(Me.Label183)
        Me.GroupBox21.Controls.Add(Me.Label182)
        Me.GroupBox21.Controls.Add(Me.Label181)
        Me.GroupBox21.Controls.Add(Me.Label180)
        Me.GroupBox21.Controls.Add(Me.Label179)
        Me.GroupBox21.Controls.Add(Me.Label178)
        Me.GroupBox21.Controls.Add(Me.MaxAmbient_TextBox)
        Me.GroupBox21.Controls.Add(Me.FpMaxVel_TextBox)
        Me.GroupBox21.Controls.Add(Me.MaxVelAll_TextBox)
        Me.GroupBox21.Controls.Add(Me.CalSFactorAll_TextBox)
        Me.GroupBox21.Controls.Add(Me.SFactorAll_ComboBox)
        Me.GroupBox21.Controls.Add(Me.Label147)
        Me.GroupBox21.Controls.Add(Me.DwellTime_All)
        Me.GroupBox21.Controls.Add(Me.TravelTime_All)
        Me.GroupBox21.Controls.Add(Me.PeakForceAll_TextBox)
        Me.GroupBox21.Controls.Add(Me.ContForceAll_TextBox)
        Me.GroupBox21.Controls.Add(Me.TravelDistAll_TextBox)
        Me.GroupBox21.Location = New System.Drawing.Point(261, 69)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox21.Size = New System.Drawing.Size(224, 212)
        Me.GroupBox21.TabIndex = 895
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "综合运动曲线-理论计算结果"
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.Color.Transparent
        Me.Label211.ForeColor = System.Drawing.Color.Black
        Me.Label211.Location = New System.Drawing.Point(22, 162)
        Me.Label211.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(109, 12)
        Me.Label211.TabIndex = 888
        Me.Label211.Text = "最大加速度 :"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(10, 186)
        Me.Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(120, 12)
        Me.Label92.TabIndex = 865
        Me.Label92.Text = "最高环境温度："
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MavVelAll_Label
        '
        Me.MavVelAll_Label.BackColor = System.Drawing.Color.Transparent
        Me.MavVelAll_Label.ForeColor = System.Drawing.Color.Black
        Me.MavVelAll_Label.Location = New System.Drawing.Point(32, 138)
        Me.MavVelAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MavVelAll_Label.Name = "MavVelAll_Label"
        Me.MavVelAll_Label.Size = New System.Drawing.Size(98, 12)
        Me.MavVelAll_Label.TabIndex = 861
        Me.MavVelAll_Label.Text = "最大速度 :"
        Me.MavVelAll_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(32, 115)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(98, 12)
        Me.Label94.TabIndex = 851
        Me.Label94.Text = "停留时间 :"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(31, 91)
        Me.Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(100, 12)
        Me.Label93.TabIndex = 849
        Me.Label93.Text = "运动周期 :"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(31, 43)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(100, 12)
        Me.Label90.TabIndex = 843
        Me.Label90.Text = "峰值推力 :"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(31, 19)
        Me.Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(100, 12)
        Me.Label89.TabIndex = 841
        Me.Label89.Text = "持续推力 :"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(31, 67)
        Me.Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(100, 12)
        Me.Label86.TabIndex = 764
        Me.Label86.Text = "运动距离 :"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(0, 101)
        Me.CheckBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox8.TabIndex = 0
        Me.CheckBox8.Text = "加入线圈重量"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Visible = False
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.ForeColor = System.Drawing.Color.Black
        Me.Label210.Location = New System.Drawing.Point(187, 162)
        Me.Label210.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(42, 13)
        Me.Label210.TabIndex = 890
        Me.Label210.Text = "m/s^2"
        '
        'MaxAccAll_TextBox
        '
        Me.MaxAccAll_TextBox.Location = New System.Drawing.Point(136, 159)
        Me.MaxAccAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MaxAccAll_TextBox.Name = "MaxAccAll_TextBox"
        Me.MaxAccAll_TextBox.ReadOnly = True
        Me.MaxAccAll_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.MaxAccAll_TextBox.TabIndex = 889
        Me.MaxAccAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StrokeUnitAll_Label
        '
        Me.StrokeUnitAll_Label.AutoSize = True
        Me.StrokeUnitAll_Label.BackColor = System.Drawing.Color.Transparent
        Me.StrokeUnitAll_Label.ForeColor = System.Drawing.Color.Black
        Me.StrokeUnitAll_Label.Location = New System.Drawing.Point(51, 41)
        Me.StrokeUnitAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.StrokeUnitAll_Label.Name = "StrokeUnitAll_Label"
        Me.StrokeUnitAll_Label.Size = New System.Drawing.Size(21, 13)
        Me.StrokeUnitAll_Label.TabIndex = 886
        Me.StrokeUnitAll_Label.Text = "mm"
        '
        'StrokeAll_Label
        '
        Me.StrokeAll_Label.BackColor = System.Drawing.Color.Transparent
        Me.StrokeAll_Label.ForeColor = System.Drawing.Color.Black
        Me.StrokeAll_Label.Location = New System.Drawing.Point(4, 24)
        Me.StrokeAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.StrokeAll_Label.Name = "StrokeAll_Label"
        Me.StrokeAll_Label.Size = New System.Drawing.Size(59, 12)
        Me.StrokeAll_Label.TabIndex = 884
        Me.StrokeAll_Label.Text = "行程 :"
        Me.StrokeAll_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.StrokeAll_Label.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(4, 153)
        Me.Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(140, 13)
        Me.Label91.TabIndex = 863
        Me.Label91.Text = "Fp @ Max Velocity :"
        Me.Label91.Visible = False
        '
        'StrokeAll_TextBox
        '
        Me.StrokeAll_TextBox.Location = New System.Drawing.Point(0, 38)
        Me.StrokeAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.StrokeAll_TextBox.Name = "StrokeAll_TextBox"
        Me.StrokeAll_TextBox.ReadOnly = True
        Me.StrokeAll_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.StrokeAll_TextBox.TabIndex = 885
        Me.StrokeAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.StrokeAll_TextBox.Visible = False
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.ForeColor = System.Drawing.Color.Black
        Me.Label185.Location = New System.Drawing.Point(58, 170)
        Me.Label185.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(14, 13)
        Me.Label185.TabIndex = 879
        Me.Label185.Text = "N"
        Me.Label185.Visible = False
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(187, 115)
        Me.Label184.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(14, 13)
        Me.Label184.TabIndex = 878
        Me.Label184.Text = "s"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.ForeColor = System.Drawing.Color.Black
        Me.Label183.Location = New System.Drawing.Point(187, 91)
        Me.Label183.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(14, 13)
        Me.Label183.TabIndex = 877
        Me.Label183.Text = "s"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Label182.ForeColor = System.Drawing.Color.Black
        Me.Label182.Location = New System.Drawing.Point(187, 138)
        Me.Label182.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(28, 13)
        Me.Label182.TabIndex = 876
        Me.Label182.Text = "m/s"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.BackColor = System.Drawing.Color.Transparent
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Location = New System.Drawing.Point(187, 186)
        Me.Label181.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(27, 13)
        Me.Label181.TabIndex = 875
        Me.Label181.Text = "°C"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.Transparent
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(187, 67)
        Me.Label180.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(14, 13)
        Me.Label180.TabIndex = 874
        Me.Label180.Text = "m"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.BackColor = System.Drawing.Color.Transparent
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.Location = New System.Drawing.Point(187, 43)
        Me.Label179.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(14, 13)
        Me.Label179.TabIndex = 873
        Me.Label179.Text = "N"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.BackColor = System.Drawing.Color.Transparent
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(187, 19)
        Me.Label178.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(14, 13)
        Me.Label178.TabIndex = 872
        Me.Label178.Text = "N"
        '
        'MaxAmbient_TextBox
        '
        Me.MaxAmbient_TextBox.Location = New System.Drawing.Point(136, 182)
        Me.MaxAmbient_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MaxAmbient_TextBox.Name = "MaxAmbient_TextBox"
        Me.MaxAmbient_TextBox.ReadOnly = True
        Me.MaxAmbient_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.MaxAmbient_TextBox.TabIndex = 866
        Me.MaxAmbient_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FpMaxVel_TextBox
        '
        Me.FpMaxVel_TextBox.Location = New System.Drawing.Point(4, 166)
        Me.FpMaxVel_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FpMaxVel_TextBox.Name = "FpMaxVel_TextBox"
        Me.FpMaxVel_TextBox.ReadOnly = True
        Me.FpMaxVel_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.FpMaxVel_TextBox.TabIndex = 864
        Me.FpMaxVel_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FpMaxVel_TextBox.Visible = False
        '
        'MaxVelAll_TextBox
        '
        Me.MaxVelAll_TextBox.Location = New System.Drawing.Point(136, 135)
        Me.MaxVelAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MaxVelAll_TextBox.Name = "MaxVelAll_TextBox"
        Me.MaxVelAll_TextBox.ReadOnly = True
        Me.MaxVelAll_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.MaxVelAll_TextBox.TabIndex = 862
        Me.MaxVelAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CalSFactorAll_TextBox
        '
        Me.CalSFactorAll_TextBox.Location = New System.Drawing.Point(57, 71)
        Me.CalSFactorAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalSFactorAll_TextBox.Name = "CalSFactorAll_TextBox"
        Me.CalSFactorAll_TextBox.ReadOnly = True
        Me.CalSFactorAll_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalSFactorAll_TextBox.TabIndex = 2
        Me.CalSFactorAll_TextBox.Text = "30%"
        Me.CalSFactorAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CalSFactorAll_TextBox.Visible = False
        '
        'SFactorAll_ComboBox
        '
        Me.SFactorAll_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SFactorAll_ComboBox.FormattingEnabled = True
        Me.SFactorAll_ComboBox.Items.AddRange(New Object() {"20%", "30%", "40%", "50%"})
        Me.SFactorAll_ComboBox.Location = New System.Drawing.Point(0, 71)
        Me.SFactorAll_ComboBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SFactorAll_ComboBox.Name = "SFactorAll_ComboBox"
        Me.SFactorAll_ComboBox.Size = New System.Drawing.Size(48, 20)
        Me.SFactorAll_ComboBox.TabIndex = 1
        Me.SFactorAll_ComboBox.Visible = False
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(4, 141)
        Me.Label147.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(73, 13)
        Me.Label147.TabIndex = 851
        Me.Label147.Text = "安全指数 :"
        Me.Label147.Visible = False
        '
        'DwellTime_All
        '
        Me.DwellTime_All.Location = New System.Drawing.Point(136, 112)
        Me.DwellTime_All.Margin = New System.Windows.Forms.Padding(2)
        Me.DwellTime_All.Name = "DwellTime_All"
        Me.DwellTime_All.ReadOnly = True
        Me.DwellTime_All.Size = New System.Drawing.Size(47, 21)
        Me.DwellTime_All.TabIndex = 852
        Me.DwellTime_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TravelTime_All
        '
        Me.TravelTime_All.Location = New System.Drawing.Point(136, 88)
        Me.TravelTime_All.Margin = New System.Windows.Forms.Padding(2)
        Me.TravelTime_All.Name = "TravelTime_All"
        Me.TravelTime_All.ReadOnly = True
        Me.TravelTime_All.Size = New System.Drawing.Size(47, 21)
        Me.TravelTime_All.TabIndex = 850
        Me.TravelTime_All.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakForceAll_TextBox
        '
        Me.PeakForceAll_TextBox.Location = New System.Drawing.Point(136, 40)
        Me.PeakForceAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakForceAll_TextBox.Name = "PeakForceAll_TextBox"
        Me.PeakForceAll_TextBox.ReadOnly = True
        Me.PeakForceAll_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.PeakForceAll_TextBox.TabIndex = 844
        Me.PeakForceAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContForceAll_TextBox
        '
        Me.ContForceAll_TextBox.Location = New System.Drawing.Point(136, 16)
        Me.ContForceAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ContForceAll_TextBox.Name = "ContForceAll_TextBox"
        Me.ContForceAll_TextBox.ReadOnly = True
        Me.ContForceAll_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.ContForceAll_TextBox.TabIndex = 842
        Me.ContForceAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TravelDistAll_TextBox
        '
        Me.TravelDistAll_TextBox.Location = New System.Drawing.Point(136, 64)
        Me.TravelDistAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.TravelDistAll_TextBox.Name = "TravelDistAll_TextBox"
        Me.TravelDistAll_TextBox.ReadOnly = True
        Me.TravelDistAll_TextBox.Size = New System.Drawing.Size(47, 21)
        Me.TravelDistAll_TextBox.TabIndex = 765
        Me.TravelDistAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.Transparent
        Me.TabPage14.Controls.Add(Me.TabControl4)
        Me.TabPage14.Controls.Add(Me.TabControl3)
        Me.TabPage14.Controls.Add(Me.GroupBox22)
        Me.TabPage14.Location = New System.Drawing.Point(4, 20)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(767, 734)
        Me.TabPage14.TabIndex = 4
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage11)
        Me.TabControl4.Controls.Add(Me.TabPage9)
        Me.TabControl4.Location = New System.Drawing.Point(7, 390)
        Me.TabControl4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(701, 174)
        Me.TabControl4.TabIndex = 7
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.Transparent
        Me.TabPage11.Controls.Add(Me.GroupBox19)
        Me.TabPage11.Controls.Add(Me.GroupBox18)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage11.Size = New System.Drawing.Size(693, 148)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "用户联系方式"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label189)
        Me.GroupBox19.Controls.Add(Me.Label188)
        Me.GroupBox19.Controls.Add(Me.CustTitle_TextBox)
        Me.GroupBox19.Controls.Add(Me.Label215)
        Me.GroupBox19.Controls.Add(Me.CustContact_TextBox)
        Me.GroupBox19.Controls.Add(Me.CustAreaCode_TextBox)
        Me.GroupBox19.Controls.Add(Me.Label212)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Controls.Add(Me.CustEmail_TextBox)
        Me.GroupBox19.Controls.Add(Me.CustName_TextBox)
        Me.GroupBox19.Controls.Add(Me.Label11)
        Me.GroupBox19.Controls.Add(Me.Label14)
        Me.GroupBox19.Controls.Add(Me.Label20)
        Me.GroupBox19.Location = New System.Drawing.Point(8, 62)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox19.Size = New System.Drawing.Size(680, 87)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "联系人信息"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(606, 22)
        Me.Label189.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(40, 13)
        Me.Label189.TabIndex = 905
        Me.Label189.Text = "*必填"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(285, 17)
        Me.Label188.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(40, 13)
        Me.Label188.TabIndex = 904
        Me.Label188.Text = "*必填"
        '
        'CustTitle_TextBox
        '
        Me.CustTitle_TextBox.BackColor = System.Drawing.Color.Yellow
        Me.CustTitle_TextBox.Location = New System.Drawing.Point(458, 19)
        Me.CustTitle_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustTitle_TextBox.MaxLength = 50
        Me.CustTitle_TextBox.Name = "CustTitle_TextBox"
        Me.CustTitle_TextBox.Size = New System.Drawing.Size(142, 21)
        Me.CustTitle_TextBox.TabIndex = 1
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(373, 22)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(47, 13)
        Me.Label215.TabIndex = 903
        Me.Label215.Text = "职务 :"
        '
        'CustContact_TextBox
        '
        Me.CustContact_TextBox.Location = New System.Drawing.Point(167, 48)
        Me.CustContact_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustContact_TextBox.MaxLength = 15
        Me.CustContact_TextBox.Name = "CustContact_TextBox"
        Me.CustContact_TextBox.Size = New System.Drawing.Size(172, 21)
        Me.CustContact_TextBox.TabIndex = 5
        '
        'CustAreaCode_TextBox
        '
        Me.CustAreaCode_TextBox.Location = New System.Drawing.Point(115, 48)
        Me.CustAreaCode_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustAreaCode_TextBox.MaxLength = 3
        Me.CustAreaCode_TextBox.Name = "CustAreaCode_TextBox"
        Me.CustAreaCode_TextBox.Size = New System.Drawing.Size(32, 21)
        Me.CustAreaCode_TextBox.TabIndex = 4
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(152, 51)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(14, 13)
        Me.Label212.TabIndex = 900
        Me.Label212.Text = ")"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(96, 51)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "(+"
        '
        'CustEmail_TextBox
        '
        Me.CustEmail_TextBox.Location = New System.Drawing.Point(459, 48)
        Me.CustEmail_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustEmail_TextBox.Name = "CustEmail_TextBox"
        Me.CustEmail_TextBox.Size = New System.Drawing.Size(142, 21)
        Me.CustEmail_TextBox.TabIndex = 6
        '
        'CustName_TextBox
        '
        Me.CustName_TextBox.BackColor = System.Drawing.Color.Yellow
        Me.CustName_TextBox.Location = New System.Drawing.Point(99, 14)
        Me.CustName_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustName_TextBox.MaxLength = 50
        Me.CustName_TextBox.Name = "CustName_TextBox"
        Me.CustName_TextBox.Size = New System.Drawing.Size(181, 21)
        Me.CustName_TextBox.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(49, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 891
        Me.Label11.Text = "姓名 :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "联系电话 :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(344, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 13)
        Me.Label20.TabIndex = 895
        Me.Label20.Text = "电子邮箱  :"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label187)
        Me.GroupBox18.Controls.Add(Me.CompanyCountry_ComboBox)
        Me.GroupBox18.Controls.Add(Me.Label19)
        Me.GroupBox18.Controls.Add(Me.CompanyName_TextBox)
        Me.GroupBox18.Controls.Add(Me.Label9)
        Me.GroupBox18.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox18.Size = New System.Drawing.Size(682, 52)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "公司信息"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(310, 18)
        Me.Label187.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(40, 13)
        Me.Label187.TabIndex = 896
        Me.Label187.Text = "*必填"
        '
        'CompanyCountry_ComboBox
        '
        Me.CompanyCountry_ComboBox.BackColor = System.Drawing.Color.Yellow
        Me.CompanyCountry_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CompanyCountry_ComboBox.FormattingEnabled = True
        Me.CompanyCountry_ComboBox.Items.AddRange(New Object() {"Unspecified 未知", "Angola 安哥拉", "Afghanistan 阿富汗", "Albania 阿尔巴尼亚", "Algeria 阿尔及利亚", "Andorra 安道尔共和国", "Anguilla 安圭拉岛", "Antigua and Barbuda 安提瓜和巴布达", "Argentina 阿根廷", "Armenia 亚美尼亚", "Ascension 阿森松", "Australia 澳大利亚", "Austria 奥地利", "Azerbaijan 阿塞拜疆", "Bahamas 巴哈马", "Bahrain 巴林", "Bangladesh 孟加拉国", "Barbados 巴巴多斯", "Belarus 白俄罗斯", "Belgium 比利时", "Belize 伯利兹", "Benin 贝宁", "Bermuda Is. 百慕大群岛", "Bolivia 玻利维亚", "Botswana 博茨瓦纳", "Brazil 巴西", "Brunei 文莱", "Bulgaria 保加利亚", "Burkina-faso 布基纳法索", "Burma 缅甸", "Burundi 布隆迪", "Cameroon 喀麦隆", "Canada 加拿大", "Cayman Is. 开曼群岛", "Central African Republic 中非共和国", "Chad 乍得", "Chile 智利", "China 中国", "Colombia 哥伦比亚", "Congo 刚果", "Cook Is. 库克群岛", "Costa Rica 哥斯达黎加", "Cuba 古巴", "Cyprus 塞浦路斯", "Czech Republic 捷克", "Denmark 丹麦", "Djibouti 吉布提", "Dominica Rep. 多米尼加共和国", "Ecuador 厄瓜多尔", "Egypt 埃及", "EI Salvador 萨尔瓦多", "Estonia 爱沙尼亚", "Ethiopia 埃塞俄比亚", "Fiji 斐济", "Finland 芬兰", "France 法国", "French Guiana 法属圭亚那", "Gabon 加蓬", "Gambia 冈比亚", "Georgia 格鲁吉亚", "Germany 德国", "Ghana 加纳", "Gibraltar 直布罗陀", "Greece 希腊", "Grenada 格林纳达", "Guam 关岛", "Guatemala 危地马拉", "Guinea 几内亚", "Guyana 圭亚那", "Haiti 海地", "Honduras 洪都拉斯", "Hongkong 香港", "Hungary 匈牙利", "Iceland 冰岛", "India 印度", "Indonesia 印度尼西亚", "Iran 伊朗", "Iraq 伊拉克", "Ireland 爱尔兰", "Israel 以色列", "Italy 意大利", "Ivory Coast 科特迪瓦", "Jamaica 牙买加", "Japan 日本", "Jordan 约旦", "Kampuchea (Cambodia ) 柬埔寨", "Kazakstan 哈萨克斯坦", "Kenya 肯尼亚", "Korea 韩国", "Kuwait 科威特", "Kyrgyzstan 吉尔吉斯坦", "Laos 老挝", "Latvia 拉脱维亚", "Lebanon 黎巴嫩", "Lesotho 莱索托", "Liberia 利比里亚", "Libya 利比亚", "Liechtenstein 列支敦士登", "Lithuania 立陶宛", "Luxembourg 卢森堡", "Macao 澳门", "Madagascar 马达加斯加", "Malawi 马拉维", "Malaysia 马来西亚", "Maldives 马尔代夫", "Mali 马里", "Malta 马耳他", "Mariana Is 马里亚那群岛", "Martinique 马提尼克", "Mauritius 毛里求斯", "Mexico 墨西哥", "Moldova, Republic of 摩尔多瓦", "Monaco 摩纳哥", "Mongolia 蒙古", "Montserrat Is 蒙特塞拉特岛", "Morocco 摩洛哥", "Mozambique 莫桑比克", "Namibia 纳米比亚", "Nauru 瑙鲁", "Nepal 尼泊尔", "Netheriands Antilles 荷属安的列斯", "Netherlands 荷兰", "New Zealand 新西兰", "Nicaragua 尼加拉瓜", "Niger 尼日尔", "Nigeria 尼日利亚", "North Korea 朝鲜", "Norway 挪威", "Oman 阿曼", "Pakistan 巴基斯坦", "Panama 巴拿马", "Papua New Cuinea 巴布亚新几内亚", "Paraguay 巴拉圭", "Peru 秘鲁", "Philippines 菲律宾", "Poland 波兰", "French Polynesia 法属玻利尼西亚", "Portugal 葡萄牙", "Puerto Rico 波多黎各", "Qatar 卡塔尔", "Reunion 留尼旺", "Romania 罗马尼亚", "Russia 俄罗斯", "Saint Lueia 圣卢西亚", "Saint Vincent 圣文森特岛", "Samoa Eastern 东萨摩亚(美)", "Samoa Western 西萨摩亚", "San Marino 圣马力诺", "Sao Tome and Principe 圣多美和普林西比", "Saudi Arabia 沙特阿拉伯", "Senegal 塞内加尔", "Seychelles 塞舌尔", "Sierra Leone 塞拉利昂", "Singapore 新加坡", "Slovakia 斯洛伐克", "Slovenia 斯洛文尼亚", "Solomon Is 所罗门群岛", "Somali 索马里", "South Africa 南非", "Spain 西班牙", "Sri Lanka 斯里兰卡", "St.Lucia 圣卢西亚", "St.Vincent 圣文森特", "Sudan 苏丹", "Suriname 苏里南", "Swaziland 斯威士兰", "Sweden 瑞典", "Switzerland 瑞士", "Syria 叙利亚", "Taiwan 台湾省", "Tajikstan 塔吉克斯坦", "Tanzania 坦桑尼亚", "Thailand 泰国", "Togo 多哥", "Tonga 汤加", "Trinidad and Tobago 特立尼达和多巴哥", "Tunisia 突尼斯", "Turkey 土耳其", "Turkmenistan 土库曼斯坦", "Uganda 乌干达", "Ukraine 乌克兰", "United Arab Emirates 阿拉伯联合酋长国", "United Kiongdom 英国", "United States of America 美国", "Uruguay 乌拉圭", "Uzbekistan 乌兹别克斯坦", "Venezuela 委内瑞拉", "Vietnam 越南", "Yemen 也门", "Yugoslavia 南斯拉夫", "Zimbabwe 津巴布韦", "Zaire 扎伊尔", "Zambia 赞比亚"})
        Me.CompanyCountry_ComboBox.Location = New System.Drawing.Point(423, 15)
        Me.CompanyCountry_ComboBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CompanyCountry_ComboBox.Name = "CompanyCountry_ComboBox"
        Me.CompanyCountry_ComboBox.Size = New System.Drawing.Size(142, 20)
        Me.CompanyCountry_ComboBox.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(373, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 895
        Me.Label19.Text = "国家 :"
        '
        'CompanyName_TextBox
        '
        Me.CompanyName_TextBox.BackColor = System.Drawing.Color.Yellow
        Me.CompanyName_TextBox.Location = New System.Drawing.Point(122, 16)
        Me.CompanyName_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CompanyName_TextBox.MaxLength = 50
        Me.CompanyName_TextBox.Name = "CompanyName_TextBox"
        Me.CompanyName_TextBox.Size = New System.Drawing.Size(183, 21)
        Me.CompanyName_TextBox.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "公司名称 :"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label214)
        Me.TabPage9.Controls.Add(Me.GroupBox16)
        Me.TabPage9.Controls.Add(Me.Label213)
        Me.TabPage9.Controls.Add(Me.flatness_Label)
        Me.TabPage9.Controls.Add(Me.MechRepeatability_TextBox)
        Me.TabPage9.Controls.Add(Me.Accuracy_Label)
        Me.TabPage9.Controls.Add(Me.noBearings_NumericUpDown)
        Me.TabPage9.Controls.Add(Me.Label176)
        Me.TabPage9.Controls.Add(Me.Bearing_Label)
        Me.TabPage9.Controls.Add(Me.MechAccuracy_TextBox)
        Me.TabPage9.Controls.Add(Me.Bearing_Type_ComboBox)
        Me.TabPage9.Controls.Add(Me.MechFlatness_TextBox)
        Me.TabPage9.Controls.Add(Me.Label198)
        Me.TabPage9.Controls.Add(Me.MechStraightness_TextBox)
        Me.TabPage9.Controls.Add(Me.MechUnit3_Label)
        Me.TabPage9.Controls.Add(Me.MechDetails_TextBox)
        Me.TabPage9.Controls.Add(Me.MechUnit2_Label)
        Me.TabPage9.Controls.Add(Me.Label34)
        Me.TabPage9.Controls.Add(Me.MechUnit1_Label)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(693, 148)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(21, 96)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(0, 13)
        Me.Label214.TabIndex = 891
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(5, 8)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox16.Size = New System.Drawing.Size(52, 106)
        Me.GroupBox16.TabIndex = 867
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Visible = False
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(146, 96)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(0, 13)
        Me.Label213.TabIndex = 890
        '
        'flatness_Label
        '
        Me.flatness_Label.AutoSize = True
        Me.flatness_Label.Location = New System.Drawing.Point(33, 48)
        Me.flatness_Label.Name = "flatness_Label"
        Me.flatness_Label.Size = New System.Drawing.Size(0, 13)
        Me.flatness_Label.TabIndex = 0
        '
        'MechRepeatability_TextBox
        '
        Me.MechRepeatability_TextBox.Location = New System.Drawing.Point(88, 93)
        Me.MechRepeatability_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MechRepeatability_TextBox.Name = "MechRepeatability_TextBox"
        Me.MechRepeatability_TextBox.Size = New System.Drawing.Size(51, 21)
        Me.MechRepeatability_TextBox.TabIndex = 3
        Me.MechRepeatability_TextBox.Visible = False
        '
        'Accuracy_Label
        '
        Me.Accuracy_Label.AutoSize = True
        Me.Accuracy_Label.Location = New System.Drawing.Point(33, 24)
        Me.Accuracy_Label.Name = "Accuracy_Label"
        Me.Accuracy_Label.Size = New System.Drawing.Size(0, 13)
        Me.Accuracy_Label.TabIndex = 1
        '
        'noBearings_NumericUpDown
        '
        Me.noBearings_NumericUpDown.Enabled = False
        Me.noBearings_NumericUpDown.Location = New System.Drawing.Point(523, 114)
        Me.noBearings_NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.noBearings_NumericUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.noBearings_NumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.noBearings_NumericUpDown.Name = "noBearings_NumericUpDown"
        Me.noBearings_NumericUpDown.Size = New System.Drawing.Size(100, 21)
        Me.noBearings_NumericUpDown.TabIndex = 5
        Me.noBearings_NumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.noBearings_NumericUpDown.Visible = False
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(45, 72)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(0, 13)
        Me.Label176.TabIndex = 2
        '
        'Bearing_Label
        '
        Me.Bearing_Label.AutoSize = True
        Me.Bearing_Label.Location = New System.Drawing.Point(402, 116)
        Me.Bearing_Label.Name = "Bearing_Label"
        Me.Bearing_Label.Size = New System.Drawing.Size(0, 13)
        Me.Bearing_Label.TabIndex = 887
        Me.Bearing_Label.Visible = False
        '
        'MechAccuracy_TextBox
        '
        Me.MechAccuracy_TextBox.Location = New System.Drawing.Point(88, 21)
        Me.MechAccuracy_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MechAccuracy_TextBox.Name = "MechAccuracy_TextBox"
        Me.MechAccuracy_TextBox.Size = New System.Drawing.Size(51, 21)
        Me.MechAccuracy_TextBox.TabIndex = 0
        Me.MechAccuracy_TextBox.Visible = False
        '
        'Bearing_Type_ComboBox
        '
        Me.Bearing_Type_ComboBox.FormattingEnabled = True
        Me.Bearing_Type_ComboBox.Items.AddRange(New Object() {"未选择", "滚珠轴承 (轨道式)", "滚珠轴承 (套管式)", "交叉滚子轴承", "空气轴承", "液压轴承", "其他"})
        Me.Bearing_Type_ComboBox.Location = New System.Drawing.Point(260, 113)
        Me.Bearing_Type_ComboBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bearing_Type_ComboBox.Name = "Bearing_Type_ComboBox"
        Me.Bearing_Type_ComboBox.Size = New System.Drawing.Size(130, 20)
        Me.Bearing_Type_ComboBox.TabIndex = 4
        Me.Bearing_Type_ComboBox.Visible = False
        '
        'MechFlatness_TextBox
        '
        Me.MechFlatness_TextBox.Location = New System.Drawing.Point(88, 45)
        Me.MechFlatness_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MechFlatness_TextBox.Name = "MechFlatness_TextBox"
        Me.MechFlatness_TextBox.Size = New System.Drawing.Size(51, 21)
        Me.MechFlatness_TextBox.TabIndex = 1
        Me.MechFlatness_TextBox.Visible = False
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(169, 116)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(0, 13)
        Me.Label198.TabIndex = 885
        Me.Label198.Visible = False
        '
        'MechStraightness_TextBox
        '
        Me.MechStraightness_TextBox.Location = New System.Drawing.Point(88, 69)
        Me.MechStraightness_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MechStraightness_TextBox.Name = "MechStraightness_TextBox"
        Me.MechStraightness_TextBox.Size = New System.Drawing.Size(51, 21)
        Me.MechStraightness_TextBox.TabIndex = 2
        Me.MechStraightness_TextBox.Visible = False
        '
        'MechUnit3_Label
        '
        Me.MechUnit3_Label.AutoSize = True
        Me.MechUnit3_Label.Location = New System.Drawing.Point(146, 72)
        Me.MechUnit3_Label.Name = "MechUnit3_Label"
        Me.MechUnit3_Label.Size = New System.Drawing.Size(0, 13)
        Me.MechUnit3_Label.TabIndex = 884
        '
        'MechDetails_TextBox
        '
        Me.MechDetails_TextBox.Location = New System.Drawing.Point(171, 36)
        Me.MechDetails_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MechDetails_TextBox.Multiline = True
        Me.MechDetails_TextBox.Name = "MechDetails_TextBox"
        Me.MechDetails_TextBox.Size = New System.Drawing.Size(517, 62)
        Me.MechDetails_TextBox.TabIndex = 6
        Me.MechDetails_TextBox.Visible = False
        '
        'MechUnit2_Label
        '
        Me.MechUnit2_Label.AutoSize = True
        Me.MechUnit2_Label.Location = New System.Drawing.Point(146, 48)
        Me.MechUnit2_Label.Name = "MechUnit2_Label"
        Me.MechUnit2_Label.Size = New System.Drawing.Size(0, 13)
        Me.MechUnit2_Label.TabIndex = 883
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(168, 21)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(0, 13)
        Me.Label34.TabIndex = 866
        '
        'MechUnit1_Label
        '
        Me.MechUnit1_Label.AutoSize = True
        Me.MechUnit1_Label.Location = New System.Drawing.Point(146, 24)
        Me.MechUnit1_Label.Name = "MechUnit1_Label"
        Me.MechUnit1_Label.Size = New System.Drawing.Size(0, 13)
        Me.MechUnit1_Label.TabIndex = 868
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Controls.Add(Me.TabPage15)
        Me.TabControl3.Controls.Add(Me.TabPage17)
        Me.TabControl3.Controls.Add(Me.TabPage16)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage12)
        Me.TabControl3.Location = New System.Drawing.Point(7, 162)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(704, 223)
        Me.TabControl3.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label151)
        Me.TabPage1.Controls.Add(Me.Re_Motor_PictureBox)
        Me.TabPage1.Controls.Add(Me.Label150)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
    End Sub

End Class
