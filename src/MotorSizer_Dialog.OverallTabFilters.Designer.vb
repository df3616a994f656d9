Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 20)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage5.Size = New System.Drawing.Size(767, 734)
        Me.TabPage5.TabIndex = 1
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.cbACR_all)
        Me.GroupBox26.Controls.Add(Me.cbDDR_all)
        Me.GroupBox26.Controls.Add(Me.cbSuperSonic_all)
        Me.GroupBox26.Controls.Add(Me.cbVoice_all)
        Me.GroupBox26.Controls.Add(Me.cbIronless_all)
        Me.GroupBox26.Controls.Add(Me.cbIron_all)
        Me.GroupBox26.Controls.Add(Me.MotorTypeAll_ComboBox)
        Me.GroupBox26.Location = New System.Drawing.Point(6, 258)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox26.Size = New System.Drawing.Size(240, 57)
        Me.GroupBox26.TabIndex = 898
        Me.GroupBox26.TabStop = False
        '
        'cbACR_all
        '
        Me.cbACR_all.AutoSize = True
        Me.cbACR_all.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.cbACR_all.Location = New System.Drawing.Point(6, 32)
        Me.cbACR_all.Name = "cbACR_all"
        Me.cbACR_all.Size = New System.Drawing.Size(61, 22)
        Me.cbACR_all.TabIndex = 899
        Me.cbACR_all.Text = "ACR"
        Me.cbACR_all.UseVisualStyleBackColor = True
        '
        'cbDDR_all
        '
        Me.cbDDR_all.AutoSize = True
        Me.cbDDR_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbDDR_all.Location = New System.Drawing.Point(6, 10)
        Me.cbDDR_all.Name = "cbDDR_all"
        Me.cbDDR_all.Size = New System.Drawing.Size(62, 21)
        Me.cbDDR_all.TabIndex = 898
        Me.cbDDR_all.Text = "DDR"
        Me.cbDDR_all.UseVisualStyleBackColor = True
        '
        'cbSuperSonic_all
        '
        Me.cbSuperSonic_all.AutoSize = True
        Me.cbSuperSonic_all.Location = New System.Drawing.Point(106, 33)
        Me.cbSuperSonic_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSuperSonic_all.Name = "cbSuperSonic_all"
        Me.cbSuperSonic_all.Size = New System.Drawing.Size(93, 17)
        Me.cbSuperSonic_all.TabIndex = 897
        Me.cbSuperSonic_all.TabStop = True
        Me.cbSuperSonic_all.Text = "超声波电机"
        Me.cbSuperSonic_all.UseVisualStyleBackColor = True
        Me.cbSuperSonic_all.Visible = False
        '
        'cbVoice_all
        '
        Me.cbVoice_all.AutoSize = True
        Me.cbVoice_all.Location = New System.Drawing.Point(106, 15)
        Me.cbVoice_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbVoice_all.Name = "cbVoice_all"
        Me.cbVoice_all.Size = New System.Drawing.Size(80, 17)
        Me.cbVoice_all.TabIndex = 896
        Me.cbVoice_all.TabStop = True
        Me.cbVoice_all.Text = "音圈电机"
        Me.cbVoice_all.UseVisualStyleBackColor = True
        '
        'cbIronless_all
        '
        Me.cbIronless_all.AutoSize = True
        Me.cbIronless_all.Location = New System.Drawing.Point(5, 33)
        Me.cbIronless_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIronless_all.Name = "cbIronless_all"
        Me.cbIronless_all.Size = New System.Drawing.Size(67, 17)
        Me.cbIronless_all.TabIndex = 895
        Me.cbIronless_all.TabStop = True
        Me.cbIronless_all.Text = "无铁芯"
        Me.cbIronless_all.UseVisualStyleBackColor = True
        '
        'cbIron_all
        '
        Me.cbIron_all.AutoSize = True
        Me.cbIron_all.Location = New System.Drawing.Point(5, 14)
        Me.cbIron_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIron_all.Name = "cbIron_all"
        Me.cbIron_all.Size = New System.Drawing.Size(67, 17)
        Me.cbIron_all.TabIndex = 894
        Me.cbIron_all.TabStop = True
        Me.cbIron_all.Text = "有铁芯"
        Me.cbIron_all.UseVisualStyleBackColor = True
        '
        'MotorTypeAll_ComboBox
        '
        Me.MotorTypeAll_ComboBox.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MotorTypeAll_ComboBox.FormattingEnabled = True
        Me.MotorTypeAll_ComboBox.Items.AddRange(New Object() {"ALL", "AUM", "ACM", "VOICE", "DDR", "AQM", "AKM", "AJM", "AHM", "AWM", "IRON", "IRONLESS"})
        Me.MotorTypeAll_ComboBox.Location = New System.Drawing.Point(181, 14)
        Me.MotorTypeAll_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MotorTypeAll_ComboBox.Name = "MotorTypeAll_ComboBox"
        Me.MotorTypeAll_ComboBox.Size = New System.Drawing.Size(54, 21)
        Me.MotorTypeAll_ComboBox.TabIndex = 893
        Me.MotorTypeAll_ComboBox.Text = "ALL"
        Me.MotorTypeAll_ComboBox.Visible = False
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.cbAirCool_all)
        Me.GroupBox29.Controls.Add(Me.cbWaterCool_all)
        Me.GroupBox29.Controls.Add(Me.cbConmomCool_all)
        Me.GroupBox29.Controls.Add(Me.TextBox7)
        Me.GroupBox29.Controls.Add(Me.Label155)
        Me.GroupBox29.Location = New System.Drawing.Point(9, 189)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox29.Size = New System.Drawing.Size(240, 74)
        Me.GroupBox29.TabIndex = 897
        Me.GroupBox29.TabStop = False
        '
        'cbAirCool_all
        '
        Me.cbAirCool_all.AutoSize = True
        Me.cbAirCool_all.Location = New System.Drawing.Point(105, 10)
        Me.cbAirCool_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAirCool_all.Name = "cbAirCool_all"
        Me.cbAirCool_all.Size = New System.Drawing.Size(55, 17)
        Me.cbAirCool_all.TabIndex = 884
        Me.cbAirCool_all.Text = "气冷"
        Me.cbAirCool_all.UseVisualStyleBackColor = True
        '
        'cbWaterCool_all
        '
        Me.cbWaterCool_all.AutoSize = True
        Me.cbWaterCool_all.Location = New System.Drawing.Point(4, 30)
        Me.cbWaterCool_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbWaterCool_all.Name = "cbWaterCool_all"
        Me.cbWaterCool_all.Size = New System.Drawing.Size(55, 17)
        Me.cbWaterCool_all.TabIndex = 883
        Me.cbWaterCool_all.Text = "水冷"
        Me.cbWaterCool_all.UseVisualStyleBackColor = True
        '
        'cbConmomCool_all
        '
        Me.cbConmomCool_all.AutoSize = True
        Me.cbConmomCool_all.Location = New System.Drawing.Point(4, 10)
        Me.cbConmomCool_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbConmomCool_all.Name = "cbConmomCool_all"
        Me.cbConmomCool_all.Size = New System.Drawing.Size(81, 17)
        Me.cbConmomCool_all.TabIndex = 882
        Me.cbConmomCool_all.Text = "普通冷却"
        Me.cbConmomCool_all.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(95, 44)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(116, 21)
        Me.TextBox7.TabIndex = 881
        Me.TextBox7.Visible = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Enabled = False
        Me.Label155.Location = New System.Drawing.Point(6, 51)
        Me.Label155.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(59, 13)
        Me.Label155.TabIndex = 880
        Me.Label155.Text = "线圈长度"
        Me.Label155.Visible = False
        '
        'ListBox_RecommendAll
        '
        Me.ListBox_RecommendAll.FormattingEnabled = True
        Me.ListBox_RecommendAll.ItemHeight = 12
        Me.ListBox_RecommendAll.Location = New System.Drawing.Point(261, 286)
        Me.ListBox_RecommendAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ListBox_RecommendAll.Name = "ListBox_RecommendAll"
        Me.ListBox_RecommendAll.ScrollAlwaysVisible = True
        Me.ListBox_RecommendAll.Size = New System.Drawing.Size(226, 304)
        Me.ListBox_RecommendAll.TabIndex = 4
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(259, 274)
        Me.Label159.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(72, 13)
        Me.Label159.TabIndex = 860
        Me.Label159.Text = "推荐的电机"
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage8)
        Me.TabControl5.Controls.Add(Me.TabPage13)
        Me.TabControl5.Controls.Add(Me.TabPage23)
        Me.TabControl5.Controls.Add(Me.TabPage24)
        Me.TabControl5.Controls.Add(Me.TabPage26)
        Me.TabControl5.Location = New System.Drawing.Point(2, 317)
        Me.TabControl5.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(247, 261)
        Me.TabControl5.TabIndex = 896
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.cbAUM_all)
        Me.TabPage8.Controls.Add(Me.cbAWM_all)
        Me.TabPage8.Controls.Add(Me.cbAHM_all)
        Me.TabPage8.Controls.Add(Me.rdbtnAUM_ALL)
        Me.TabPage8.Controls.Add(Me.rdbtnALL_All)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Size = New System.Drawing.Size(239, 235)
        Me.TabPage8.TabIndex = 0
        '
        'cbAUM_all
        '
        Me.cbAUM_all.AutoSize = True
        Me.cbAUM_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAUM_all.Location = New System.Drawing.Point(4, 31)
        Me.cbAUM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAUM_all.Name = "cbAUM_all"
        Me.cbAUM_all.Size = New System.Drawing.Size(65, 21)
        Me.cbAUM_all.TabIndex = 881
        Me.cbAUM_all.Text = "AUM"
        Me.cbAUM_all.UseVisualStyleBackColor = True
        '
        'cbAWM_all
        '
        Me.cbAWM_all.AutoSize = True
        Me.cbAWM_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAWM_all.Location = New System.Drawing.Point(4, 7)
        Me.cbAWM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAWM_all.Name = "cbAWM_all"
        Me.cbAWM_all.Size = New System.Drawing.Size(67, 21)
        Me.cbAWM_all.TabIndex = 882
        Me.cbAWM_all.Text = "AWM"
        Me.cbAWM_all.UseVisualStyleBackColor = True
        '
        'cbAHM_all
        '
        Me.cbAHM_all.AutoSize = True
        Me.cbAHM_all.Location = New System.Drawing.Point(118, 16)
        Me.cbAHM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAHM_all.Name = "cbAHM_all"
        Me.cbAHM_all.Size = New System.Drawing.Size(50, 17)
        Me.cbAHM_all.TabIndex = 883
        Me.cbAHM_all.Text = "AHM"
        Me.cbAHM_all.UseVisualStyleBackColor = True
        Me.cbAHM_all.Visible = False
        '
        'rdbtnAUM_ALL
        '
        Me.rdbtnAUM_ALL.AutoSize = True
        Me.rdbtnAUM_ALL.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnAUM_ALL.Location = New System.Drawing.Point(119, 48)
        Me.rdbtnAUM_ALL.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnAUM_ALL.Name = "rdbtnAUM_ALL"
        Me.rdbtnAUM_ALL.Size = New System.Drawing.Size(70, 18)
        Me.rdbtnAUM_ALL.TabIndex = 876
        Me.rdbtnAUM_ALL.Text = "无铁芯"
        Me.rdbtnAUM_ALL.UseVisualStyleBackColor = True
        Me.rdbtnAUM_ALL.Visible = False
        '
        'rdbtnALL_All
        '
        Me.rdbtnALL_All.AutoSize = True
        Me.rdbtnALL_All.Checked = True
        Me.rdbtnALL_All.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnALL_All.Location = New System.Drawing.Point(2, 158)
        Me.rdbtnALL_All.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnALL_All.Name = "rdbtnALL_All"
        Me.rdbtnALL_All.Size = New System.Drawing.Size(154, 18)
        Me.rdbtnALL_All.TabIndex = 879
        Me.rdbtnALL_All.TabStop = True
        Me.rdbtnALL_All.Text = "无铁芯与有铁芯电机"
        Me.rdbtnALL_All.UseVisualStyleBackColor = True
        Me.rdbtnALL_All.Visible = False
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage13.Controls.Add(Me.GroupBox17)
        Me.TabPage13.Controls.Add(Me.GroupBox28)
        Me.TabPage13.Controls.Add(Me.RadioButton18)
        Me.TabPage13.Controls.Add(Me.RadioButton19)
        Me.TabPage13.Controls.Add(Me.RadioButton20)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage13.Size = New System.Drawing.Size(239, 235)
        Me.TabPage13.TabIndex = 1
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.CheckBox6)
        Me.GroupBox17.Controls.Add(Me.CheckBox7)
        Me.GroupBox17.Controls.Add(Me.CheckBox10)
        Me.GroupBox17.Enabled = False
        Me.GroupBox17.Location = New System.Drawing.Point(71, 34)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox17.Size = New System.Drawing.Size(167, 30)
        Me.GroupBox17.TabIndex = 5
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "冷却方式"
        Me.GroupBox17.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(52, 12)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "气冷"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(110, 12)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox7.TabIndex = 0
        Me.CheckBox7.Text = "水冷"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(10, 12)
        Me.CheckBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox10.TabIndex = 0
        Me.CheckBox10.Text = "普通"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label160)
        Me.GroupBox28.Controls.Add(Me.Label161)
        Me.GroupBox28.Controls.Add(Me.TextBox4)
        Me.GroupBox28.Controls.Add(Me.CheckBox11)
        Me.GroupBox28.Controls.Add(Me.CheckBox12)
        Me.GroupBox28.Enabled = False
        Me.GroupBox28.Location = New System.Drawing.Point(71, 1)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox28.Size = New System.Drawing.Size(167, 30)
        Me.GroupBox28.TabIndex = 6
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "中孔直径"
        Me.GroupBox28.Visible = False
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(92, 13)
        Me.Label160.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(20, 13)
        Me.Label160.TabIndex = 2
        Me.Label160.Text = "≥"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(148, 12)
        Me.Label161.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(21, 13)
        Me.Label161.TabIndex = 2
        Me.Label161.Text = "mm"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(110, 9)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(37, 21)
        Me.TextBox4.TabIndex = 1
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(52, 13)
        Me.CheckBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.Text = "特殊"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Text = "标准"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Enabled = False
        Me.RadioButton18.Location = New System.Drawing.Point(2, 79)
        Me.RadioButton18.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(119, 17)
        Me.RadioButton18.TabIndex = 4
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "超声波力矩电机"
        Me.RadioButton18.UseVisualStyleBackColor = True
        Me.RadioButton18.Visible = False
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Enabled = False
        Me.RadioButton19.Location = New System.Drawing.Point(2, 49)
        Me.RadioButton19.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton19.TabIndex = 3
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "无铁芯"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Enabled = False
        Me.RadioButton20.Location = New System.Drawing.Point(4, 8)
        Me.RadioButton20.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton20.TabIndex = 2
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "有铁芯"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.cbAKM_all)
        Me.TabPage23.Controls.Add(Me.cbAQM_all)
        Me.TabPage23.Controls.Add(Me.cbAJM_all)
        Me.TabPage23.Controls.Add(Me.cbACM_all)
        Me.TabPage23.Controls.Add(Me.rdbtnACM_ALL)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(239, 235)
        Me.TabPage23.TabIndex = 2
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'cbAKM_all
        '
        Me.cbAKM_all.AutoSize = True
        Me.cbAKM_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAKM_all.Location = New System.Drawing.Point(8, 54)
        Me.cbAKM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAKM_all.Name = "cbAKM_all"
        Me.cbAKM_all.Size = New System.Drawing.Size(65, 21)
        Me.cbAKM_all.TabIndex = 881
        Me.cbAKM_all.Text = "AKM"
        Me.cbAKM_all.UseVisualStyleBackColor = True
        '
        'cbAQM_all
        '
        Me.cbAQM_all.AutoSize = True
        Me.cbAQM_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAQM_all.Location = New System.Drawing.Point(8, 32)
        Me.cbAQM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAQM_all.Name = "cbAQM_all"
        Me.cbAQM_all.Size = New System.Drawing.Size(65, 21)
        Me.cbAQM_all.TabIndex = 880
        Me.cbAQM_all.Text = "AQM"
        Me.cbAQM_all.UseVisualStyleBackColor = True
        '
        'cbAJM_all
        '
        Me.cbAJM_all.AutoSize = True
        Me.cbAJM_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAJM_all.Location = New System.Drawing.Point(8, 10)
        Me.cbAJM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAJM_all.Name = "cbAJM_all"
        Me.cbAJM_all.Size = New System.Drawing.Size(60, 21)
        Me.cbAJM_all.TabIndex = 879
        Me.cbAJM_all.Text = "AJM"
        Me.cbAJM_all.UseVisualStyleBackColor = True
        '
        'cbACM_all
        '
        Me.cbACM_all.AutoSize = True
        Me.cbACM_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbACM_all.Location = New System.Drawing.Point(8, 75)
        Me.cbACM_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbACM_all.Name = "cbACM_all"
        Me.cbACM_all.Size = New System.Drawing.Size(70, 21)
        Me.cbACM_all.TabIndex = 878
        Me.cbACM_all.Text = "Others"
        Me.cbACM_all.UseVisualStyleBackColor = True
        '
        'rdbtnACM_ALL
        '
        Me.rdbtnACM_ALL.AutoSize = True
        Me.rdbtnACM_ALL.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnACM_ALL.Location = New System.Drawing.Point(156, 21)
        Me.rdbtnACM_ALL.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnACM_ALL.Name = "rdbtnACM_ALL"
        Me.rdbtnACM_ALL.Size = New System.Drawing.Size(70, 18)
        Me.rdbtnACM_ALL.TabIndex = 877
        Me.rdbtnACM_ALL.Text = "有铁芯"
        Me.rdbtnACM_ALL.UseVisualStyleBackColor = True
        Me.rdbtnACM_ALL.Visible = False
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.cbARCVoice_all)
        Me.TabPage24.Controls.Add(Me.rdbtnVOICE_ALL)
        Me.TabPage24.Controls.Add(Me.cbSquareVoice_all)
        Me.TabPage24.Controls.Add(Me.rbSuperSonic_all)
        Me.TabPage24.Controls.Add(Me.cbCircleVoice_all)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(239, 235)
        Me.TabPage24.TabIndex = 3
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'cbARCVoice_all
        '
        Me.cbARCVoice_all.AutoSize = True
        Me.cbARCVoice_all.Location = New System.Drawing.Point(20, 75)
        Me.cbARCVoice_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbARCVoice_all.Name = "cbARCVoice_all"
        Me.cbARCVoice_all.Size = New System.Drawing.Size(68, 17)
        Me.cbARCVoice_all.TabIndex = 884
        Me.cbARCVoice_all.Text = "圆弧形"
        Me.cbARCVoice_all.UseVisualStyleBackColor = True
        Me.cbARCVoice_all.Visible = False
        '
        'rdbtnVOICE_ALL
        '
        Me.rdbtnVOICE_ALL.AutoSize = True
        Me.rdbtnVOICE_ALL.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.rdbtnVOICE_ALL.Location = New System.Drawing.Point(123, 5)
        Me.rdbtnVOICE_ALL.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnVOICE_ALL.Name = "rdbtnVOICE_ALL"
        Me.rdbtnVOICE_ALL.Size = New System.Drawing.Size(93, 21)
        Me.rdbtnVOICE_ALL.TabIndex = 878
        Me.rdbtnVOICE_ALL.Text = "音圈电机"
        Me.rdbtnVOICE_ALL.UseVisualStyleBackColor = True
        Me.rdbtnVOICE_ALL.Visible = False
        '
        'cbSquareVoice_all
        '
        Me.cbSquareVoice_all.AutoSize = True
        Me.cbSquareVoice_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbSquareVoice_all.Location = New System.Drawing.Point(8, 42)
        Me.cbSquareVoice_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSquareVoice_all.Name = "cbSquareVoice_all"
        Me.cbSquareVoice_all.Size = New System.Drawing.Size(62, 21)
        Me.cbSquareVoice_all.TabIndex = 883
        Me.cbSquareVoice_all.Text = "方形"
        Me.cbSquareVoice_all.UseVisualStyleBackColor = True
        '
        'rbSuperSonic_all
        '
        Me.rbSuperSonic_all.AutoSize = True
        Me.rbSuperSonic_all.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rbSuperSonic_all.Location = New System.Drawing.Point(18, 121)
        Me.rbSuperSonic_all.Margin = New System.Windows.Forms.Padding(2)
        Me.rbSuperSonic_all.Name = "rbSuperSonic_all"
        Me.rbSuperSonic_all.Size = New System.Drawing.Size(98, 18)
        Me.rbSuperSonic_all.TabIndex = 880
        Me.rbSuperSonic_all.TabStop = True
        Me.rbSuperSonic_all.Text = "超声波电机"
        Me.rbSuperSonic_all.UseVisualStyleBackColor = True
        Me.rbSuperSonic_all.Visible = False
        '
        'cbCircleVoice_all
        '
        Me.cbCircleVoice_all.AutoSize = True
        Me.cbCircleVoice_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbCircleVoice_all.Location = New System.Drawing.Point(8, 6)
        Me.cbCircleVoice_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbCircleVoice_all.Name = "cbCircleVoice_all"
        Me.cbCircleVoice_all.Size = New System.Drawing.Size(78, 21)
        Me.cbCircleVoice_all.TabIndex = 887
        Me.cbCircleVoice_all.Text = "圆柱形"
        Me.cbCircleVoice_all.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.cbACW_all)
        Me.TabPage26.Controls.Add(Me.cbAXD_all)
        Me.TabPage26.Controls.Add(Me.cbACD_all)
        Me.TabPage26.Controls.Add(Me.cbADR_all)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(239, 235)
        Me.TabPage26.TabIndex = 4
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'cbACW_all
        '
        Me.cbACW_all.AutoSize = True
        Me.cbACW_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbACW_all.Location = New System.Drawing.Point(9, 75)
        Me.cbACW_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbACW_all.Name = "cbACW_all"
        Me.cbACW_all.Size = New System.Drawing.Size(65, 21)
        Me.cbACW_all.TabIndex = 11
        Me.cbACW_all.Text = "ACW"
        Me.cbACW_all.UseVisualStyleBackColor = True
        '
        'cbAXD_all
        '
        Me.cbAXD_all.AutoSize = True
        Me.cbAXD_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAXD_all.Location = New System.Drawing.Point(9, 54)
        Me.cbAXD_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAXD_all.Name = "cbAXD_all"
        Me.cbAXD_all.Size = New System.Drawing.Size(62, 21)
        Me.cbAXD_all.TabIndex = 10
        Me.cbAXD_all.Text = "AXD"
        Me.cbAXD_all.UseVisualStyleBackColor = True
        '
        'cbACD_all
        '
        Me.cbACD_all.AutoSize = True
        Me.cbACD_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbACD_all.Location = New System.Drawing.Point(9, 33)
        Me.cbACD_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbACD_all.Name = "cbACD_all"
        Me.cbACD_all.Size = New System.Drawing.Size(62, 21)
        Me.cbACD_all.TabIndex = 9
        Me.cbACD_all.Text = "ACD"
        Me.cbACD_all.UseVisualStyleBackColor = True
        '
        'cbADR_all
        '
        Me.cbADR_all.AutoSize = True
        Me.cbADR_all.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbADR_all.Location = New System.Drawing.Point(9, 12)
        Me.cbADR_all.Margin = New System.Windows.Forms.Padding(2)
        Me.cbADR_all.Name = "cbADR_all"
        Me.cbADR_all.Size = New System.Drawing.Size(62, 21)
        Me.cbADR_all.TabIndex = 8
        Me.cbADR_all.Text = "ADR"
        Me.cbADR_all.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 578)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(486, 155)
        Me.TabControl1.TabIndex = 894
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox30)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(478, 129)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "应用信息"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox30.Controls.Add(Me.GroupBox15)
        Me.GroupBox30.Controls.Add(Me.Label207)
        Me.GroupBox30.Controls.Add(Me.DescApplication_TextBox)
        Me.GroupBox30.Controls.Add(Me.GroupBox14)
        Me.GroupBox30.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox30.Size = New System.Drawing.Size(418, 127)
        Me.GroupBox30.TabIndex = 892
        Me.GroupBox30.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Quantity_NumericUpDown)
        Me.GroupBox15.Controls.Add(Me.Label33)
        Me.GroupBox15.Controls.Add(Me.DOD_DateTimePicker)
        Me.GroupBox15.Controls.Add(Me.Label29)
        Me.GroupBox15.Location = New System.Drawing.Point(208, 61)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox15.Size = New System.Drawing.Size(224, 55)
        Me.GroupBox15.TabIndex = 866
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "时间表"
        '
        'Quantity_NumericUpDown
        '
        Me.Quantity_NumericUpDown.Location = New System.Drawing.Point(76, 8)
        Me.Quantity_NumericUpDown.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Quantity_NumericUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Quantity_NumericUpDown.Name = "Quantity_NumericUpDown"
        Me.Quantity_NumericUpDown.Size = New System.Drawing.Size(108, 21)
        Me.Quantity_NumericUpDown.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 38)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(73, 13)
        Me.Label33.TabIndex = 883
        Me.Label33.Text = "送货时间 :"
        Me.Label33.Visible = False
        '
        'DOD_DateTimePicker
        '
        Me.DOD_DateTimePicker.Enabled = False
        Me.DOD_DateTimePicker.Location = New System.Drawing.Point(79, 32)
        Me.DOD_DateTimePicker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DOD_DateTimePicker.Name = "DOD_DateTimePicker"
        Me.DOD_DateTimePicker.Size = New System.Drawing.Size(109, 21)
        Me.DOD_DateTimePicker.TabIndex = 1
        Me.DOD_DateTimePicker.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "预计数量 :"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.ForeColor = System.Drawing.Color.Black
        Me.Label207.Location = New System.Drawing.Point(6, 15)
        Me.Label207.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(33, 13)
        Me.Label207.TabIndex = 864
        Me.Label207.Text = "概述"
        '
        'DescApplication_TextBox
        '
        Me.DescApplication_TextBox.Location = New System.Drawing.Point(4, 28)
        Me.DescApplication_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DescApplication_TextBox.Multiline = True
        Me.DescApplication_TextBox.Name = "DescApplication_TextBox"
        Me.DescApplication_TextBox.Size = New System.Drawing.Size(198, 89)
        Me.DescApplication_TextBox.TabIndex = 0
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.New_RadioButton)
        Me.GroupBox14.Controls.Add(Me.Existing_RadioButton)
        Me.GroupBox14.Location = New System.Drawing.Point(208, 10)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox14.Size = New System.Drawing.Size(210, 48)
        Me.GroupBox14.TabIndex = 865
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "机器"
        '
        'New_RadioButton
        '
        Me.New_RadioButton.AutoSize = True
        Me.New_RadioButton.Location = New System.Drawing.Point(4, 18)
        Me.New_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.New_RadioButton.Name = "New_RadioButton"
        Me.New_RadioButton.Size = New System.Drawing.Size(93, 17)
        Me.New_RadioButton.TabIndex = 0
        Me.New_RadioButton.Text = "组装新机器"
        Me.New_RadioButton.UseVisualStyleBackColor = True
        '
        'Existing_RadioButton
        '
        Me.Existing_RadioButton.AutoSize = True
        Me.Existing_RadioButton.Location = New System.Drawing.Point(106, 15)
        Me.Existing_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Existing_RadioButton.Name = "Existing_RadioButton"
        Me.Existing_RadioButton.Size = New System.Drawing.Size(106, 17)
        Me.Existing_RadioButton.TabIndex = 1
        Me.Existing_RadioButton.Text = "升级现有机器"
        Me.Existing_RadioButton.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Pre_Motor_PictureBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(478, 129)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "电机预览"
        '
        'Pre_Motor_PictureBox
        '
        Me.Pre_Motor_PictureBox.Location = New System.Drawing.Point(1, 5)
        Me.Pre_Motor_PictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Pre_Motor_PictureBox.Name = "Pre_Motor_PictureBox"
        Me.Pre_Motor_PictureBox.Size = New System.Drawing.Size(436, 124)
        Me.Pre_Motor_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pre_Motor_PictureBox.TabIndex = 0
        Me.Pre_Motor_PictureBox.TabStop = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Label144)
        Me.GroupBox24.Controls.Add(Me.CheckBox17)
        Me.GroupBox24.Controls.Add(Me.WindowAll_ComboBox)
        Me.GroupBox24.Controls.Add(Me.Label37)
        Me.GroupBox24.Controls.Add(Me.Label82)
        Me.GroupBox24.Controls.Add(Me.Label145)
        Me.GroupBox24.Controls.Add(Me.WindowAll_Down_ComboBox)
        Me.GroupBox24.Location = New System.Drawing.Point(8, 69)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox24.Size = New System.Drawing.Size(241, 110)
        Me.GroupBox24.TabIndex = 891
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "安全余量"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(200, 62)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(44, 16)
        Me.Label144.TabIndex = 859
        Me.Label144.Text = "300 %"
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(107, 87)
        Me.CheckBox17.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox17.TabIndex = 860
        Me.CheckBox17.Text = "加上限"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'WindowAll_ComboBox
        '
        Me.WindowAll_ComboBox.BackColor = System.Drawing.SystemColors.Control
        Me.WindowAll_ComboBox.Enabled = False
        Me.WindowAll_ComboBox.LargeChange = 25
        Me.WindowAll_ComboBox.Location = New System.Drawing.Point(44, 52)
        Me.WindowAll_ComboBox.Margin = New System.Windows.Forms.Padding(1)
        Me.WindowAll_ComboBox.Maximum = 800
        Me.WindowAll_ComboBox.Minimum = 100
        Me.WindowAll_ComboBox.Name = "WindowAll_ComboBox"
        Me.WindowAll_ComboBox.Size = New System.Drawing.Size(166, 56)
        Me.WindowAll_ComboBox.TabIndex = 3
        Me.WindowAll_ComboBox.TickFrequency = 25
        Me.WindowAll_ComboBox.Value = 300
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(3, 58)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 17)
        Me.Label37.TabIndex = 57
        Me.Label37.Text = "上限"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(4, 17)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(36, 17)
        Me.Label82.TabIndex = 56
        Me.Label82.Text = "下限"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(205, 15)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(37, 16)
        Me.Label145.TabIndex = 55
        Me.Label145.Text = "30 %"
        '
        'WindowAll_Down_ComboBox
        '
        Me.WindowAll_Down_ComboBox.Location = New System.Drawing.Point(44, 15)
        Me.WindowAll_Down_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.WindowAll_Down_ComboBox.Maximum = 100
        Me.WindowAll_Down_ComboBox.Minimum = 10
        Me.WindowAll_Down_ComboBox.Name = "WindowAll_Down_ComboBox"
        Me.WindowAll_Down_ComboBox.Size = New System.Drawing.Size(188, 56)
        Me.WindowAll_Down_ComboBox.TabIndex = 54
        Me.WindowAll_Down_ComboBox.Tag = ""
        Me.WindowAll_Down_ComboBox.TickFrequency = 5
        Me.WindowAll_Down_ComboBox.Value = 30
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CreatedDateMirror_DateTimePicker)
        Me.GroupBox13.Controls.Add(Me.TextBox13)
        Me.GroupBox13.Controls.Add(Me.Label72)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Controls.Add(Me.TextBox14)
        Me.GroupBox13.Controls.Add(Me.Label71)
        Me.GroupBox13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox13.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox13.Size = New System.Drawing.Size(472, 56)
        Me.GroupBox13.TabIndex = 880
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "轴信息"
        '
        'CreatedDateMirror_DateTimePicker
        '
        Me.CreatedDateMirror_DateTimePicker.CustomFormat = "dd-MM-yyyy"
        Me.CreatedDateMirror_DateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CreatedDateMirror_DateTimePicker.Location = New System.Drawing.Point(360, 31)
        Me.CreatedDateMirror_DateTimePicker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CreatedDateMirror_DateTimePicker.MaxDate = New Date(4000, 12, 31, 0, 0, 0, 0)
        Me.CreatedDateMirror_DateTimePicker.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.CreatedDateMirror_DateTimePicker.Name = "CreatedDateMirror_DateTimePicker"
        Me.CreatedDateMirror_DateTimePicker.Size = New System.Drawing.Size(98, 21)
        Me.CreatedDateMirror_DateTimePicker.TabIndex = 2
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(210, 30)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(102, 21)
        Me.TextBox13.TabIndex = 1
        Me.TextBox13.Text = "Axis 1"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(358, 17)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(126, 13)
        Me.Label72.TabIndex = 881
        Me.Label72.Text = "日期（日-月-年） :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(208, 16)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 13)
        Me.Label58.TabIndex = 854
        Me.Label58.Text = "轴名称 :"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(8, 30)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(163, 21)
        Me.TextBox14.TabIndex = 0
        Me.TextBox14.Text = "General Machine"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 16)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(73, 13)
        Me.Label71.TabIndex = 853
        Me.Label71.Text = "机器名称 :"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.ComboBox2)
        Me.GroupBox6.Controls.Add(Me.ThermalResistAll_TextBox)
        Me.GroupBox6.Controls.Add(Me.ThermalCondAll_TextBox)
        Me.GroupBox6.Controls.Add(Me.CoilLengthBAll)
        Me.GroupBox6.Controls.Add(Me.CoilWeightBAll)
        Me.GroupBox6.Controls.Add(Me.PeakPowerAll)
        Me.GroupBox6.Controls.Add(Me.GenSimpleReport_Button)
        Me.GroupBox6.Controls.Add(Me.ContinuousPowerAll)
    End Sub

End Class
