Imports ZedGraph
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.DateTime
Imports System.Drawing.SystemIcons
Imports System.Resources
Imports System.Security.Cryptography

Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        'cbSuperSonic
        Me.cbSuperSonic.TabIndex = 6
        Me.cbSuperSonic.Text = "超声波电机"
        Me.cbSuperSonic.UseVisualStyleBackColor = True
        Me.cbSuperSonic.Visible = False
        'cbVoice
        Me.cbVoice.AutoSize = True
        Me.cbVoice.Location = New System.Drawing.Point(2, 58)
        Me.cbVoice.Margin = New System.Windows.Forms.Padding(2)
        Me.cbVoice.Name = "cbVoice"
        Me.cbVoice.Size = New System.Drawing.Size(80, 17)
        Me.cbVoice.TabIndex = 5
        Me.cbVoice.Text = "音圈电机"
        Me.cbVoice.UseVisualStyleBackColor = True
        'cbIronless
        Me.cbIronless.AutoSize = True
        Me.cbIronless.Location = New System.Drawing.Point(2, 34)
        Me.cbIronless.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIronless.Name = "cbIronless"
        Me.cbIronless.Size = New System.Drawing.Size(67, 17)
        Me.cbIronless.TabIndex = 4
        Me.cbIronless.Text = "无铁芯"
        Me.cbIronless.UseVisualStyleBackColor = True
        'cbIron
        Me.cbIron.AutoSize = True
        Me.cbIron.Location = New System.Drawing.Point(2, 12)
        Me.cbIron.Margin = New System.Windows.Forms.Padding(2)
        Me.cbIron.Name = "cbIron"
        Me.cbIron.Size = New System.Drawing.Size(67, 17)
        Me.cbIron.TabIndex = 3
        Me.cbIron.Text = "有铁芯"
        Me.cbIron.UseVisualStyleBackColor = True
        'Label74
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(2, 642)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(46, 13)
        Me.Label74.TabIndex = 888
        Me.Label74.Text = "序号："
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.cbAirCool)
        Me.GroupBox3.Controls.Add(Me.cbWaterCool)
        Me.GroupBox3.Controls.Add(Me.cbConmomCool)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.Label154)
        Me.GroupBox3.Location = New System.Drawing.Point(266, 430)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(222, 69)
        Me.GroupBox3.TabIndex = 887
        Me.GroupBox3.TabStop = False
        'cbAirCool
        Me.cbAirCool.AutoSize = True
        Me.cbAirCool.Location = New System.Drawing.Point(108, 12)
        Me.cbAirCool.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAirCool.Name = "cbAirCool"
        Me.cbAirCool.Size = New System.Drawing.Size(55, 17)
        Me.cbAirCool.TabIndex = 884
        Me.cbAirCool.Text = "气冷"
        Me.cbAirCool.UseVisualStyleBackColor = True
        'cbWaterCool
        Me.cbWaterCool.AutoSize = True
        Me.cbWaterCool.Location = New System.Drawing.Point(4, 30)
        Me.cbWaterCool.Margin = New System.Windows.Forms.Padding(2)
        Me.cbWaterCool.Name = "cbWaterCool"
        Me.cbWaterCool.Size = New System.Drawing.Size(55, 17)
        Me.cbWaterCool.TabIndex = 883
        Me.cbWaterCool.Text = "水冷"
        Me.cbWaterCool.UseVisualStyleBackColor = True
        'cbConmomCool
        Me.cbConmomCool.AutoSize = True
        Me.cbConmomCool.Location = New System.Drawing.Point(4, 10)
        Me.cbConmomCool.Margin = New System.Windows.Forms.Padding(2)
        Me.cbConmomCool.Name = "cbConmomCool"
        Me.cbConmomCool.Size = New System.Drawing.Size(81, 17)
        Me.cbConmomCool.TabIndex = 882
        Me.cbConmomCool.Text = "普通冷却"
        Me.cbConmomCool.UseVisualStyleBackColor = True
        'TextBox6
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(96, 44)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(116, 21)
        Me.TextBox6.TabIndex = 881
        Me.TextBox6.Visible = False
        'Label154
        Me.Label154.AutoSize = True
        Me.Label154.Enabled = False
        Me.Label154.Location = New System.Drawing.Point(4, 50)
        Me.Label154.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(59, 13)
        Me.Label154.TabIndex = 880
        Me.Label154.Text = "线圈长度"
        Me.Label154.Visible = False
        'btnRotaryInertia
        Me.btnRotaryInertia.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnRotaryInertia.Location = New System.Drawing.Point(366, 72)
        Me.btnRotaryInertia.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRotaryInertia.Name = "btnRotaryInertia"
        Me.btnRotaryInertia.Size = New System.Drawing.Size(116, 32)
        Me.btnRotaryInertia.TabIndex = 43
        Me.btnRotaryInertia.Text = "Moment of Inertia"
        Me.btnRotaryInertia.UseVisualStyleBackColor = True
        Me.btnRotaryInertia.Visible = True
        'btnDeleAll
        Me.btnDeleAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleAll.Location = New System.Drawing.Point(2, 704)
        Me.btnDeleAll.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDeleAll.Name = "btnDeleAll"
        Me.btnDeleAll.Size = New System.Drawing.Size(256, 26)
        Me.btnDeleAll.TabIndex = 886
        Me.btnDeleAll.Text = "删除所有曲线"
        Me.btnDeleAll.UseVisualStyleBackColor = True
        'btnRepeAdd
        Me.btnRepeAdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRepeAdd.Location = New System.Drawing.Point(122, 673)
        Me.btnRepeAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRepeAdd.Name = "btnRepeAdd"
        Me.btnRepeAdd.Size = New System.Drawing.Size(136, 26)
        Me.btnRepeAdd.TabIndex = 886
        Me.btnRepeAdd.Text = "添加相同曲线"
        Me.btnRepeAdd.UseVisualStyleBackColor = True
        'cbSCurve
        Me.cbSCurve.AutoSize = True
        Me.cbSCurve.Location = New System.Drawing.Point(266, 82)
        Me.cbSCurve.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSCurve.Name = "cbSCurve"
        Me.cbSCurve.Size = New System.Drawing.Size(78, 17)
        Me.cbSCurve.TabIndex = 0
        Me.cbSCurve.Text = "S-Curve"
        Me.cbSCurve.UseVisualStyleBackColor = True
        'RepeCount_TextBox
        Me.RepeCount_TextBox.Location = New System.Drawing.Point(66, 674)
        Me.RepeCount_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.RepeCount_TextBox.Name = "RepeCount_TextBox"
        Me.RepeCount_TextBox.Size = New System.Drawing.Size(52, 21)
        Me.RepeCount_TextBox.TabIndex = 885
        Me.RepeCount_TextBox.Text = "2"
        'Label165
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(3, 676)
        Me.Label165.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(46, 13)
        Me.Label165.TabIndex = 883
        Me.Label165.Text = "数量："
        'CalDecTime_TextBox
        Me.CalDecTime_TextBox.Location = New System.Drawing.Point(369, 269)
        Me.CalDecTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalDecTime_TextBox.Name = "CalDecTime_TextBox"
        Me.CalDecTime_TextBox.ReadOnly = True
        Me.CalDecTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalDecTime_TextBox.TabIndex = 60
        Me.CalDecTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CalMaxVeloTime_TextBox
        Me.CalMaxVeloTime_TextBox.Location = New System.Drawing.Point(369, 248)
        Me.CalMaxVeloTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalMaxVeloTime_TextBox.Name = "CalMaxVeloTime_TextBox"
        Me.CalMaxVeloTime_TextBox.ReadOnly = True
        Me.CalMaxVeloTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalMaxVeloTime_TextBox.TabIndex = 59
        Me.CalMaxVeloTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CalAccTime_TextBox
        Me.CalAccTime_TextBox.Location = New System.Drawing.Point(369, 227)
        Me.CalAccTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalAccTime_TextBox.Name = "CalAccTime_TextBox"
        Me.CalAccTime_TextBox.ReadOnly = True
        Me.CalAccTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalAccTime_TextBox.TabIndex = 58
        Me.CalAccTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CalTotalTime_TextBox
        Me.CalTotalTime_TextBox.Location = New System.Drawing.Point(369, 290)
        Me.CalTotalTime_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalTotalTime_TextBox.Name = "CalTotalTime_TextBox"
        Me.CalTotalTime_TextBox.ReadOnly = True
        Me.CalTotalTime_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalTotalTime_TextBox.TabIndex = 61
        Me.CalTotalTime_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CalPeakForce_TextBox
        Me.CalPeakForce_TextBox.Location = New System.Drawing.Point(369, 206)
        Me.CalPeakForce_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalPeakForce_TextBox.Name = "CalPeakForce_TextBox"
        Me.CalPeakForce_TextBox.ReadOnly = True
        Me.CalPeakForce_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalPeakForce_TextBox.TabIndex = 57
        Me.CalPeakForce_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CalRMSForce_TextBox
        Me.CalRMSForce_TextBox.Location = New System.Drawing.Point(369, 185)
        Me.CalRMSForce_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CalRMSForce_TextBox.Name = "CalRMSForce_TextBox"
        Me.CalRMSForce_TextBox.ReadOnly = True
        Me.CalRMSForce_TextBox.Size = New System.Drawing.Size(48, 21)
        Me.CalRMSForce_TextBox.TabIndex = 56
        Me.CalRMSForce_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label204
        Me.Label204.AutoSize = True
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.Location = New System.Drawing.Point(422, 296)
        Me.Label204.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(14, 13)
        Me.Label204.TabIndex = 67
        Me.Label204.Text = "s"
        'Label203
        Me.Label203.AutoSize = True
        Me.Label203.ForeColor = System.Drawing.Color.Black
        Me.Label203.Location = New System.Drawing.Point(422, 274)
        Me.Label203.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(14, 13)
        Me.Label203.TabIndex = 66
        Me.Label203.Text = "s"
        'Label202
        Me.Label202.AutoSize = True
        Me.Label202.ForeColor = System.Drawing.Color.Black
        Me.Label202.Location = New System.Drawing.Point(422, 253)
        Me.Label202.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(14, 13)
        Me.Label202.TabIndex = 65
        Me.Label202.Text = "s"
        'Label201
        Me.Label201.AutoSize = True
        Me.Label201.ForeColor = System.Drawing.Color.Black
        Me.Label201.Location = New System.Drawing.Point(422, 231)
        Me.Label201.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(14, 13)
        Me.Label201.TabIndex = 64
        Me.Label201.Text = "s"
        'Label200
        Me.Label200.AutoSize = True
        Me.Label200.ForeColor = System.Drawing.Color.Black
        Me.Label200.Location = New System.Drawing.Point(422, 210)
        Me.Label200.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(14, 13)
        Me.Label200.TabIndex = 63
        Me.Label200.Text = "N"
        'Label199
        Me.Label199.AutoSize = True
        Me.Label199.ForeColor = System.Drawing.Color.Black
        Me.Label199.Location = New System.Drawing.Point(422, 188)
        Me.Label199.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(14, 13)
        Me.Label199.TabIndex = 62
        Me.Label199.Text = "N"
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(268, 272)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 12)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "减速时间 ："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(272, 251)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 12)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "匀速运动时间 ："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label7
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(268, 230)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 12)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "加速时间 ："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label22
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(287, 293)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 49
        Me.Label22.Text = "总循环周期 ："
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label88
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(268, 188)
        Me.Label88.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(96, 12)
        Me.Label88.TabIndex = 44
        Me.Label88.Text = "持续推力 ："
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label87
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(268, 209)
        Me.Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(96, 12)
        Me.Label87.TabIndex = 45
        Me.Label87.Text = "峰值推力 ："
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'profileno_Label2
        Me.profileno_Label2.AutoSize = True
        Me.profileno_Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.profileno_Label2.ForeColor = System.Drawing.Color.Blue
        Me.profileno_Label2.Location = New System.Drawing.Point(59, 126)
        Me.profileno_Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.profileno_Label2.Name = "profileno_Label2"
        Me.profileno_Label2.Size = New System.Drawing.Size(70, 15)
        Me.profileno_Label2.TabIndex = 15
        Me.profileno_Label2.Text = "Label56"
        'GroupBox23
        Me.GroupBox23.Controls.Add(Me.CheckBox16)
        Me.GroupBox23.Controls.Add(Me.TrackBar_Window)
        Me.GroupBox23.Controls.Add(Me.Label81)
        Me.GroupBox23.Controls.Add(Me.Label80)
        Me.GroupBox23.Controls.Add(Me.Label_Window_down)
        Me.GroupBox23.Controls.Add(Me.Label_Window)
        Me.GroupBox23.Controls.Add(Me.TrackBar_Window_Down)
        Me.GroupBox23.Location = New System.Drawing.Point(266, 319)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox23.Size = New System.Drawing.Size(221, 109)
        Me.GroupBox23.TabIndex = 874
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "安全余量"
        'CheckBox16
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(108, 83)
        Me.CheckBox16.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox16.TabIndex = 58
        Me.CheckBox16.Text = "加上限"
        Me.CheckBox16.UseVisualStyleBackColor = True
        'TrackBar_Window
        Me.TrackBar_Window.BackColor = System.Drawing.SystemColors.Control
        Me.TrackBar_Window.CausesValidation = False
        Me.TrackBar_Window.Enabled = False
        Me.TrackBar_Window.LargeChange = 25
        Me.TrackBar_Window.Location = New System.Drawing.Point(4, 58)
        Me.TrackBar_Window.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TrackBar_Window.Maximum = 800
        Me.TrackBar_Window.Minimum = 100
        Me.TrackBar_Window.Name = "TrackBar_Window"
        Me.TrackBar_Window.Size = New System.Drawing.Size(195, 56)
        Me.TrackBar_Window.TabIndex = 53
        Me.TrackBar_Window.TickFrequency = 25
        Me.TrackBar_Window.Value = 300
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(-1, 44)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(36, 17)
        Me.Label81.TabIndex = 57
        Me.Label81.Text = "上限"
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(0, 14)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(36, 17)
        Me.Label80.TabIndex = 56
        Me.Label80.Text = "下限"
        'Label_Window_down
        Me.Label_Window_down.AutoSize = True
        Me.Label_Window_down.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Window_down.Location = New System.Drawing.Point(171, 17)
        Me.Label_Window_down.Name = "Label_Window_down"
        Me.Label_Window_down.Size = New System.Drawing.Size(37, 16)
        Me.Label_Window_down.TabIndex = 55
        Me.Label_Window_down.Text = "30 %"
        'Label_Window
        Me.Label_Window.AutoSize = True
        Me.Label_Window.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Window.Location = New System.Drawing.Point(171, 45)
        Me.Label_Window.Name = "Label_Window"
        Me.Label_Window.Size = New System.Drawing.Size(44, 16)
        Me.Label_Window.TabIndex = 51
        Me.Label_Window.Text = "300 %"
        'TrackBar_Window_Down
        Me.TrackBar_Window_Down.Location = New System.Drawing.Point(11, 22)
        Me.TrackBar_Window_Down.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar_Window_Down.Maximum = 100
        Me.TrackBar_Window_Down.Minimum = 10
        Me.TrackBar_Window_Down.Name = "TrackBar_Window_Down"
        Me.TrackBar_Window_Down.Size = New System.Drawing.Size(188, 56)
        Me.TrackBar_Window_Down.TabIndex = 54
        Me.TrackBar_Window_Down.Tag = ""
        Me.TrackBar_Window_Down.TickFrequency = 5
        Me.TrackBar_Window_Down.Value = 30
        'profileNo
        Me.profileNo.Location = New System.Drawing.Point(66, 640)
        Me.profileNo.Margin = New System.Windows.Forms.Padding(2)
        Me.profileNo.Name = "profileNo"
        Me.profileNo.Size = New System.Drawing.Size(52, 21)
        Me.profileNo.TabIndex = 873
        Me.profileNo.Text = "1"
        'btnEditProfile
        Me.btnEditProfile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEditProfile.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnEditProfile.Location = New System.Drawing.Point(124, 638)
        Me.btnEditProfile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEditProfile.Name = "btnEditProfile"
        Me.btnEditProfile.Size = New System.Drawing.Size(134, 26)
        Me.btnEditProfile.TabIndex = 872
        Me.btnEditProfile.Text = "查看轨迹"
        Me.btnEditProfile.UseVisualStyleBackColor = False
        'Arrow_PictureBox
        Me.Arrow_PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.Arrow_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Arrow_PictureBox.Location = New System.Drawing.Point(226, 355)
        Me.Arrow_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Arrow_PictureBox.Name = "Arrow_PictureBox"
        Me.Arrow_PictureBox.Size = New System.Drawing.Size(33, 30)
        Me.Arrow_PictureBox.TabIndex = 871
        Me.Arrow_PictureBox.TabStop = False
        'new_Button
        Me.new_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.new_Button.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.new_Button.Location = New System.Drawing.Point(2, 576)
        Me.new_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.new_Button.Name = "new_Button"
        Me.new_Button.Size = New System.Drawing.Size(256, 26)
        Me.new_Button.TabIndex = 4
        Me.new_Button.Text = "新建曲线"
        Me.new_Button.UseVisualStyleBackColor = False
        'GroupBox11
        Me.GroupBox11.Controls.Add(Me.motiontype_TrackBar)
        Me.GroupBox11.Controls.Add(Me.TextBox8)
        Me.GroupBox11.Controls.Add(Me.Label95)
        Me.GroupBox11.Location = New System.Drawing.Point(266, 116)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox11.Size = New System.Drawing.Size(221, 50)
        Me.GroupBox11.TabIndex = 43
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "加速时间比运行时间"
        'motiontype_TrackBar
        Me.motiontype_TrackBar.BackColor = System.Drawing.SystemColors.Control
        Me.motiontype_TrackBar.Enabled = False
        Me.motiontype_TrackBar.LargeChange = 10
        Me.motiontype_TrackBar.Location = New System.Drawing.Point(6, 18)
        Me.motiontype_TrackBar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.motiontype_TrackBar.Maximum = 100
        Me.motiontype_TrackBar.Minimum = 10
        Me.motiontype_TrackBar.Name = "motiontype_TrackBar"
        Me.motiontype_TrackBar.Size = New System.Drawing.Size(89, 56)
        Me.motiontype_TrackBar.TabIndex = 0
        Me.motiontype_TrackBar.TickFrequency = 10
        Me.motiontype_TrackBar.Value = 30
        'TextBox8
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(117, 14)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(38, 21)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Text = "3"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label95
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(92, 18)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(20, 15)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "1 :"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.CreatedDate_DateTimePicker)
        Me.GroupBox10.Controls.Add(Me.Label205)
        Me.GroupBox10.Controls.Add(Me.AxisName_TextBox)
        Me.GroupBox10.Controls.Add(Me.Label177)
        Me.GroupBox10.Controls.Add(Me.MachineName_TextBox)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox10.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox10.Size = New System.Drawing.Size(474, 56)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "轴信息"
        'CreatedDate_DateTimePicker
        Me.CreatedDate_DateTimePicker.CustomFormat = "dd-MM-yyyy"
        Me.CreatedDate_DateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CreatedDate_DateTimePicker.Location = New System.Drawing.Point(352, 29)
        Me.CreatedDate_DateTimePicker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CreatedDate_DateTimePicker.MaxDate = New Date(4000, 12, 31, 0, 0, 0, 0)
        Me.CreatedDate_DateTimePicker.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.CreatedDate_DateTimePicker.Name = "CreatedDate_DateTimePicker"
        Me.CreatedDate_DateTimePicker.Size = New System.Drawing.Size(118, 21)
        Me.CreatedDate_DateTimePicker.TabIndex = 5
        'Label205
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(350, 14)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(125, 13)
        Me.Label205.TabIndex = 2
        Me.Label205.Text = "日期（日-月-年）："
        'AxisName_TextBox
        Me.AxisName_TextBox.Location = New System.Drawing.Point(214, 31)
        Me.AxisName_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.AxisName_TextBox.Name = "AxisName_TextBox"
        Me.AxisName_TextBox.Size = New System.Drawing.Size(107, 21)
        Me.AxisName_TextBox.TabIndex = 4
        Me.AxisName_TextBox.Text = "Axis 1"
        'Label177
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(212, 17)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(60, 13)
        Me.Label177.TabIndex = 1
        Me.Label177.Text = "轴名称 :"
        'MachineName_TextBox
        Me.MachineName_TextBox.Location = New System.Drawing.Point(8, 30)
        Me.MachineName_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MachineName_TextBox.Name = "MachineName_TextBox"
        Me.MachineName_TextBox.Size = New System.Drawing.Size(165, 21)
        Me.MachineName_TextBox.TabIndex = 3
        Me.MachineName_TextBox.Text = "常规机器"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "机器名称 :"
        'Panel5
        Me.Panel5.Controls.Add(Me.Up_RadioButton)
        Me.Panel5.Controls.Add(Me.Down_RadioButton)
        Me.Panel5.Location = New System.Drawing.Point(113, 358)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(103, 25)
        Me.Panel5.TabIndex = 856
        'Up_RadioButton
        Me.Up_RadioButton.AutoSize = True
        Me.Up_RadioButton.Location = New System.Drawing.Point(2, 5)
        Me.Up_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Up_RadioButton.Name = "Up_RadioButton"
        Me.Up_RadioButton.Size = New System.Drawing.Size(41, 17)
        Me.Up_RadioButton.TabIndex = 0
        Me.Up_RadioButton.Text = "上"
        Me.Up_RadioButton.UseVisualStyleBackColor = True
        'Down_RadioButton
        Me.Down_RadioButton.AutoSize = True
        Me.Down_RadioButton.Location = New System.Drawing.Point(42, 5)
        Me.Down_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Down_RadioButton.Name = "Down_RadioButton"
        Me.Down_RadioButton.Size = New System.Drawing.Size(41, 17)
        Me.Down_RadioButton.TabIndex = 1
        Me.Down_RadioButton.Text = "下"
        Me.Down_RadioButton.UseVisualStyleBackColor = True
        'prompt
        Me.prompt.AutoSize = True
        Me.prompt.BackColor = System.Drawing.Color.LightCyan
        Me.prompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prompt.Location = New System.Drawing.Point(4, 492)
        Me.prompt.MaximumSize = New System.Drawing.Size(240, 0)
        Me.prompt.Name = "prompt"
        Me.prompt.Size = New System.Drawing.Size(0, 16)
        Me.prompt.TabIndex = 81
        'ClearData_Button
        Me.ClearData_Button.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ClearData_Button.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ClearData_Button.Location = New System.Drawing.Point(2, 604)
        Me.ClearData_Button.Margin = New System.Windows.Forms.Padding(2)
        Me.ClearData_Button.Name = "ClearData_Button"
        Me.ClearData_Button.Size = New System.Drawing.Size(256, 26)
        Me.ClearData_Button.TabIndex = 17
        Me.ClearData_Button.Text = "删除曲线"
        Me.ClearData_Button.UseVisualStyleBackColor = False
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.Trapezoid_RadioButton)
        Me.GroupBox5.Controls.Add(Me.Triangle_RadioButton)
        Me.GroupBox5.Location = New System.Drawing.Point(116, 62)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(124, 62)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "运动图形状"
        'Trapezoid_RadioButton
        Me.Trapezoid_RadioButton.AutoSize = True
        Me.Trapezoid_RadioButton.Checked = True
        Me.Trapezoid_RadioButton.ForeColor = System.Drawing.Color.Black
        Me.Trapezoid_RadioButton.Location = New System.Drawing.Point(11, 18)
        Me.Trapezoid_RadioButton.Margin = New System.Windows.Forms.Padding(2)
        Me.Trapezoid_RadioButton.Name = "Trapezoid_RadioButton"
        Me.Trapezoid_RadioButton.Size = New System.Drawing.Size(54, 17)
        Me.Trapezoid_RadioButton.TabIndex = 0
        Me.Trapezoid_RadioButton.TabStop = True
        Me.Trapezoid_RadioButton.Text = "梯形"
        Me.Trapezoid_RadioButton.UseVisualStyleBackColor = True
        'Triangle_RadioButton
        Me.Triangle_RadioButton.AutoSize = True
        Me.Triangle_RadioButton.ForeColor = System.Drawing.Color.Black
        Me.Triangle_RadioButton.Location = New System.Drawing.Point(11, 42)
        Me.Triangle_RadioButton.Margin = New System.Windows.Forms.Padding(2)
        Me.Triangle_RadioButton.Name = "Triangle_RadioButton"
        Me.Triangle_RadioButton.Size = New System.Drawing.Size(67, 17)
        Me.Triangle_RadioButton.TabIndex = 1
        Me.Triangle_RadioButton.TabStop = True
        Me.Triangle_RadioButton.Text = "三角形"
        Me.Triangle_RadioButton.UseVisualStyleBackColor = True
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.applicationtype_radio)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(103, 62)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "运动模式"
        'applicationtype_radio
        Me.applicationtype_radio.AutoSize = True
        Me.applicationtype_radio.Checked = True
        Me.applicationtype_radio.ForeColor = System.Drawing.Color.Black
        Me.applicationtype_radio.Location = New System.Drawing.Point(10, 18)
        Me.applicationtype_radio.Margin = New System.Windows.Forms.Padding(2)
        Me.applicationtype_radio.Name = "applicationtype_radio"
        Me.applicationtype_radio.Size = New System.Drawing.Size(67, 17)
        Me.applicationtype_radio.TabIndex = 0
        Me.applicationtype_radio.TabStop = True
        Me.applicationtype_radio.Text = "点对点"
        Me.applicationtype_radio.UseVisualStyleBackColor = True
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(10, 42)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "自定义"
        Me.RadioButton2.UseVisualStyleBackColor = True
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(223, 149)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "kg"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(107, 127)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "用户输入"
        'TabControl2
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage20)
        Me.TabControl2.Controls.Add(Me.TabPage21)
        Me.TabControl2.Controls.Add(Me.TabPage22)
        Me.TabControl2.Controls.Add(Me.TabPage25)
        Me.TabControl2.Location = New System.Drawing.Point(266, 591)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(222, 141)
        Me.TabControl2.TabIndex = 881
        'TabPage6
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.cbAUM)
        Me.TabPage6.Controls.Add(Me.cbAWM)
        Me.TabPage6.Controls.Add(Me.cbAHM)
        Me.TabPage6.Controls.Add(Me.rdbtnALL)
        Me.TabPage6.Controls.Add(Me.rdbtnACM)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Size = New System.Drawing.Size(214, 115)
        Me.TabPage6.TabIndex = 0
        'cbAUM
        Me.cbAUM.AutoSize = True
        Me.cbAUM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAUM.Location = New System.Drawing.Point(4, 30)
        Me.cbAUM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAUM.Name = "cbAUM"
        Me.cbAUM.Size = New System.Drawing.Size(65, 21)
        Me.cbAUM.TabIndex = 880
        Me.cbAUM.Text = "AUM"
        Me.cbAUM.UseVisualStyleBackColor = True
        'cbAWM
        Me.cbAWM.AutoSize = True
        Me.cbAWM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAWM.Location = New System.Drawing.Point(5, 8)
        Me.cbAWM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAWM.Name = "cbAWM"
        Me.cbAWM.Size = New System.Drawing.Size(67, 21)
        Me.cbAWM.TabIndex = 880
        Me.cbAWM.Text = "AWM"
        Me.cbAWM.UseVisualStyleBackColor = True
        'cbAHM
        Me.cbAHM.AutoSize = True
        Me.cbAHM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAHM.Location = New System.Drawing.Point(99, 4)
        Me.cbAHM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAHM.Name = "cbAHM"
        Me.cbAHM.Size = New System.Drawing.Size(65, 21)
        Me.cbAHM.TabIndex = 880
        Me.cbAHM.Text = "AHM"
        Me.cbAHM.UseVisualStyleBackColor = True
        Me.cbAHM.Visible = False
        'rdbtnALL
        Me.rdbtnALL.AutoSize = True
        Me.rdbtnALL.Checked = True
        Me.rdbtnALL.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnALL.Location = New System.Drawing.Point(3, 97)
        Me.rdbtnALL.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnALL.Name = "rdbtnALL"
        Me.rdbtnALL.Size = New System.Drawing.Size(163, 19)
        Me.rdbtnALL.TabIndex = 875
        Me.rdbtnALL.TabStop = True
        Me.rdbtnALL.Text = "有铁芯与无铁芯电机"
        Me.rdbtnALL.UseVisualStyleBackColor = True
        Me.rdbtnALL.Visible = False
        'rdbtnACM
        Me.rdbtnACM.AutoSize = True
        Me.rdbtnACM.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnACM.Location = New System.Drawing.Point(6, 75)
        Me.rdbtnACM.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnACM.Name = "rdbtnACM"
        Me.rdbtnACM.Size = New System.Drawing.Size(73, 19)
        Me.rdbtnACM.TabIndex = 875
        Me.rdbtnACM.Text = "有铁芯"
        Me.rdbtnACM.UseVisualStyleBackColor = True
        Me.rdbtnACM.Visible = False
        'TabPage7
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.GroupBox27)
        Me.TabPage7.Controls.Add(Me.GroupBox12)
        Me.TabPage7.Controls.Add(Me.RadioButton17)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Size = New System.Drawing.Size(214, 115)
        Me.TabPage7.TabIndex = 1
        'GroupBox27
        Me.GroupBox27.Controls.Add(Me.CheckBox5)
        Me.GroupBox27.Controls.Add(Me.CheckBox4)
        Me.GroupBox27.Controls.Add(Me.CheckBox3)
        Me.GroupBox27.Enabled = False
        Me.GroupBox27.Location = New System.Drawing.Point(8, 54)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox27.Size = New System.Drawing.Size(167, 30)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "冷却方式"
        Me.GroupBox27.Visible = False
        'CheckBox5
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(52, 12)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.Text = "气冷"
        Me.CheckBox5.UseVisualStyleBackColor = True
        'CheckBox4
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(110, 12)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "水冷"
        Me.CheckBox4.UseVisualStyleBackColor = True
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(10, 12)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "普通"
        Me.CheckBox3.UseVisualStyleBackColor = True
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.Label158)
        Me.GroupBox12.Controls.Add(Me.Label157)
        Me.GroupBox12.Controls.Add(Me.TextBox3)
        Me.GroupBox12.Controls.Add(Me.CheckBox2)
        Me.GroupBox12.Controls.Add(Me.CheckBox1)
        Me.GroupBox12.Enabled = False
        Me.GroupBox12.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox12.Size = New System.Drawing.Size(167, 30)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "中孔直径"
        Me.GroupBox12.Visible = False
        'Label158
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(92, 13)
        Me.Label158.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(20, 13)
        Me.Label158.TabIndex = 2
        Me.Label158.Text = "≥"
        'Label157
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(148, 12)
        Me.Label157.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(21, 13)
        Me.Label157.TabIndex = 2
        Me.Label157.Text = "mm"
        'TextBox3
        Me.TextBox3.Location = New System.Drawing.Point(110, 9)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(37, 21)
        Me.TextBox3.TabIndex = 1
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(52, 13)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "特殊"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
    End Sub

End Class
