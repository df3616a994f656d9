Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBox1.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "标准"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Enabled = False
        Me.RadioButton17.Location = New System.Drawing.Point(10, 234)
        Me.RadioButton17.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(119, 17)
        Me.RadioButton17.TabIndex = 0
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "超声波力矩电机"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.cbAKM)
        Me.TabPage20.Controls.Add(Me.cbAQM)
        Me.TabPage20.Controls.Add(Me.cbAJM)
        Me.TabPage20.Controls.Add(Me.cbACM)
        Me.TabPage20.Controls.Add(Me.rdbtnAUM)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(214, 115)
        Me.TabPage20.TabIndex = 2
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'cbAKM
        '
        Me.cbAKM.AutoSize = True
        Me.cbAKM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAKM.Location = New System.Drawing.Point(4, 6)
        Me.cbAKM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAKM.Name = "cbAKM"
        Me.cbAKM.Size = New System.Drawing.Size(65, 21)
        Me.cbAKM.TabIndex = 3
        Me.cbAKM.Text = "AKM"
        Me.cbAKM.UseVisualStyleBackColor = True
        '
        'cbAQM
        '
        Me.cbAQM.AutoSize = True
        Me.cbAQM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAQM.Location = New System.Drawing.Point(4, 47)
        Me.cbAQM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAQM.Name = "cbAQM"
        Me.cbAQM.Size = New System.Drawing.Size(65, 21)
        Me.cbAQM.TabIndex = 2
        Me.cbAQM.Text = "AQM"
        Me.cbAQM.UseVisualStyleBackColor = True
        '
        'cbAJM
        '
        Me.cbAJM.AutoSize = True
        Me.cbAJM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAJM.Location = New System.Drawing.Point(4, 26)
        Me.cbAJM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAJM.Name = "cbAJM"
        Me.cbAJM.Size = New System.Drawing.Size(60, 21)
        Me.cbAJM.TabIndex = 1
        Me.cbAJM.Text = "AJM"
        Me.cbAJM.UseVisualStyleBackColor = True
        '
        'cbACM
        '
        Me.cbACM.AutoSize = True
        Me.cbACM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbACM.Location = New System.Drawing.Point(4, 67)
        Me.cbACM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbACM.Name = "cbACM"
        Me.cbACM.Size = New System.Drawing.Size(70, 21)
        Me.cbACM.TabIndex = 0
        Me.cbACM.Text = "Others"
        Me.cbACM.UseVisualStyleBackColor = True
        '
        'rdbtnAUM
        '
        Me.rdbtnAUM.AutoSize = True
        Me.rdbtnAUM.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnAUM.Location = New System.Drawing.Point(141, 56)
        Me.rdbtnAUM.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnAUM.Name = "rdbtnAUM"
        Me.rdbtnAUM.Size = New System.Drawing.Size(73, 19)
        Me.rdbtnAUM.TabIndex = 875
        Me.rdbtnAUM.Text = "无铁芯"
        Me.rdbtnAUM.UseVisualStyleBackColor = False
        Me.rdbtnAUM.Visible = False
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.Label156)
        Me.TabPage21.Controls.Add(Me.rdbtnVOICE)
        Me.TabPage21.Controls.Add(Me.cbARCVoice)
        Me.TabPage21.Controls.Add(Me.rbSuperSonic)
        Me.TabPage21.Controls.Add(Me.cbSquareVoice)
        Me.TabPage21.Controls.Add(Me.cbCircleVoice)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(214, 115)
        Me.TabPage21.TabIndex = 3
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'rdbtnVOICE
        '
        Me.rdbtnVOICE.AutoSize = True
        Me.rdbtnVOICE.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rdbtnVOICE.Location = New System.Drawing.Point(2, 86)
        Me.rdbtnVOICE.Margin = New System.Windows.Forms.Padding(2)
        Me.rdbtnVOICE.Name = "rdbtnVOICE"
        Me.rdbtnVOICE.Size = New System.Drawing.Size(88, 19)
        Me.rdbtnVOICE.TabIndex = 875
        Me.rdbtnVOICE.Text = "音圈电机"
        Me.rdbtnVOICE.UseVisualStyleBackColor = True
        Me.rdbtnVOICE.Visible = False
        '
        'cbARCVoice
        '
        Me.cbARCVoice.AutoSize = True
        Me.cbARCVoice.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbARCVoice.Location = New System.Drawing.Point(1, 44)
        Me.cbARCVoice.Margin = New System.Windows.Forms.Padding(2)
        Me.cbARCVoice.Name = "cbARCVoice"
        Me.cbARCVoice.Size = New System.Drawing.Size(71, 18)
        Me.cbARCVoice.TabIndex = 879
        Me.cbARCVoice.Text = "圆弧形"
        Me.cbARCVoice.UseVisualStyleBackColor = True
        Me.cbARCVoice.Visible = False
        '
        'rbSuperSonic
        '
        Me.rbSuperSonic.AutoSize = True
        Me.rbSuperSonic.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rbSuperSonic.Location = New System.Drawing.Point(2, 106)
        Me.rbSuperSonic.Margin = New System.Windows.Forms.Padding(2)
        Me.rbSuperSonic.Name = "rbSuperSonic"
        Me.rbSuperSonic.Size = New System.Drawing.Size(103, 19)
        Me.rbSuperSonic.TabIndex = 878
        Me.rbSuperSonic.Text = "超声波电机"
        Me.rbSuperSonic.UseVisualStyleBackColor = True
        Me.rbSuperSonic.Visible = False
        '
        'cbSquareVoice
        '
        Me.cbSquareVoice.AutoSize = True
        Me.cbSquareVoice.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbSquareVoice.Location = New System.Drawing.Point(1, 26)
        Me.cbSquareVoice.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSquareVoice.Name = "cbSquareVoice"
        Me.cbSquareVoice.Size = New System.Drawing.Size(57, 18)
        Me.cbSquareVoice.TabIndex = 879
        Me.cbSquareVoice.Text = "方形"
        Me.cbSquareVoice.UseVisualStyleBackColor = True
        '
        'cbCircleVoice
        '
        Me.cbCircleVoice.AutoSize = True
        Me.cbCircleVoice.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbCircleVoice.Location = New System.Drawing.Point(1, 9)
        Me.cbCircleVoice.Margin = New System.Windows.Forms.Padding(2)
        Me.cbCircleVoice.Name = "cbCircleVoice"
        Me.cbCircleVoice.Size = New System.Drawing.Size(71, 18)
        Me.cbCircleVoice.TabIndex = 879
        Me.cbCircleVoice.Text = "圆柱形"
        Me.cbCircleVoice.UseVisualStyleBackColor = True
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.cbACW)
        Me.TabPage22.Controls.Add(Me.cbAXD)
        Me.TabPage22.Controls.Add(Me.cbACD)
        Me.TabPage22.Controls.Add(Me.cbADR)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(214, 115)
        Me.TabPage22.TabIndex = 4
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'cbACW
        '
        Me.cbACW.AutoSize = True
        Me.cbACW.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbACW.Location = New System.Drawing.Point(13, 69)
        Me.cbACW.Margin = New System.Windows.Forms.Padding(2)
        Me.cbACW.Name = "cbACW"
        Me.cbACW.Size = New System.Drawing.Size(65, 21)
        Me.cbACW.TabIndex = 7
        Me.cbACW.Text = "ACW"
        Me.cbACW.UseVisualStyleBackColor = True
        '
        'cbAXD
        '
        Me.cbAXD.AutoSize = True
        Me.cbAXD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbAXD.Location = New System.Drawing.Point(13, 48)
        Me.cbAXD.Margin = New System.Windows.Forms.Padding(2)
        Me.cbAXD.Name = "cbAXD"
        Me.cbAXD.Size = New System.Drawing.Size(62, 21)
        Me.cbAXD.TabIndex = 6
        Me.cbAXD.Text = "AXD"
        Me.cbAXD.UseVisualStyleBackColor = True
        '
        'cbACD
        '
        Me.cbACD.AutoSize = True
        Me.cbACD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbACD.Location = New System.Drawing.Point(13, 27)
        Me.cbACD.Margin = New System.Windows.Forms.Padding(2)
        Me.cbACD.Name = "cbACD"
        Me.cbACD.Size = New System.Drawing.Size(62, 21)
        Me.cbACD.TabIndex = 5
        Me.cbACD.Text = "ACD"
        Me.cbACD.UseVisualStyleBackColor = True
        '
        'cbADR
        '
        Me.cbADR.AutoSize = True
        Me.cbADR.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbADR.Location = New System.Drawing.Point(13, 6)
        Me.cbADR.Margin = New System.Windows.Forms.Padding(2)
        Me.cbADR.Name = "cbADR"
        Me.cbADR.Size = New System.Drawing.Size(62, 21)
        Me.cbADR.TabIndex = 4
        Me.cbADR.Text = "ADR"
        Me.cbADR.UseVisualStyleBackColor = True
        '
        'TabPage25
        '
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(214, 115)
        Me.TabPage25.TabIndex = 5
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TabControl6)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.CoilLengthB_Label)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.CoilWeightB_Label)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.CoilLengthB)
        Me.GroupBox2.Controls.Add(Me.CoilWeightB)
        Me.GroupBox2.Controls.Add(Me.ThermalResist_TextBox)
        Me.GroupBox2.Controls.Add(Me.SFactor_ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label70)
        Me.GroupBox2.Controls.Add(Me.CoilLengthAUnit_Label)
        Me.GroupBox2.Controls.Add(Me.CoilWeightBUnit_Label)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.ThermalCond_TextBox)
        Me.GroupBox2.Controls.Add(Me.Label67)
        Me.GroupBox2.Controls.Add(Me.CoilWeightAUnit_Label)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.Motor_Type_ComboBox)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.PeakPower)
        Me.GroupBox2.Controls.Add(Me.ContinuousPower)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.GroupBox2.Controls.Add(Me.PhaseResistance)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.PhaseInductance)
        Me.GroupBox2.Controls.Add(Me.PeakCurrent)
        Me.GroupBox2.Controls.Add(Me.ContinuousCurrent)
        Me.GroupBox2.Controls.Add(Me.BackEMFConstant)
        Me.GroupBox2.Controls.Add(Me.ForceConstant)
        Me.GroupBox2.Controls.Add(Me.MotorConstant)
        Me.GroupBox2.Controls.Add(Me.PeakForce)
        Me.GroupBox2.Controls.Add(Me.ContinuousForce)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.CoilWeightA)
        Me.GroupBox2.Controls.Add(Me.CoilLengthA_Label)
        Me.GroupBox2.Controls.Add(Me.CoilWeightA_Label)
        Me.GroupBox2.Controls.Add(Me.CoilLengthA)
        Me.GroupBox2.Location = New System.Drawing.Point(488, 3)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(275, 730)
        Me.GroupBox2.TabIndex = 84
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "入选电机数据"
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage19)
        Me.TabControl6.Controls.Add(Me.TabPage18)
        Me.TabControl6.Location = New System.Drawing.Point(0, 305)
        Me.TabControl6.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(271, 424)
        Me.TabControl6.TabIndex = 15
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.ListBox_Recommend)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage19.Size = New System.Drawing.Size(263, 398)
        Me.TabPage19.TabIndex = 1
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'ListBox_Recommend
        '
        Me.ListBox_Recommend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Recommend.FormattingEnabled = True
        Me.ListBox_Recommend.ItemHeight = 12
        Me.ListBox_Recommend.Location = New System.Drawing.Point(2, 2)
        Me.ListBox_Recommend.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ListBox_Recommend.Name = "ListBox_Recommend"
        Me.ListBox_Recommend.ScrollAlwaysVisible = True
        Me.ListBox_Recommend.Size = New System.Drawing.Size(259, 394)
        Me.ListBox_Recommend.TabIndex = 55
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.lblARCMotorInfo)
        Me.TabPage18.Controls.Add(Me.lblResultInfo)
        Me.TabPage18.Controls.Add(Me.Label170)
        Me.TabPage18.Controls.Add(Me.Label78)
        Me.TabPage18.Controls.Add(Me.Label168)
        Me.TabPage18.Controls.Add(Me.Label40)
        Me.TabPage18.Controls.Add(Me.Label186)
        Me.TabPage18.Controls.Add(Me.CoilTemp_TextBox)
        Me.TabPage18.Controls.Add(Me.txtPEAKLF)
        Me.TabPage18.Controls.Add(Me.Label39)
        Me.TabPage18.Controls.Add(Me.txtRMSLF)
        Me.TabPage18.Controls.Add(Me.Label43)
        Me.TabPage18.Controls.Add(Me.TextBox12)
        Me.TabPage18.Controls.Add(Me.Ic_TextBox)
        Me.TabPage18.Controls.Add(Me.Label169)
        Me.TabPage18.Controls.Add(Me.Label73)
        Me.TabPage18.Controls.Add(Me.Label167)
        Me.TabPage18.Controls.Add(Me.Label76)
        Me.TabPage18.Controls.Add(Me.Label236)
        Me.TabPage18.Controls.Add(Me.Ip_TextBox)
        Me.TabPage18.Controls.Add(Me.Label77)
        Me.TabPage18.Controls.Add(Me.Label75)
        Me.TabPage18.Controls.Add(Me.VBus_TextBox)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage18.Size = New System.Drawing.Size(263, 398)
        Me.TabPage18.TabIndex = 0
        Me.TabPage18.Text = "电机实际应用值"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'lblARCMotorInfo
        '
        Me.lblARCMotorInfo.Location = New System.Drawing.Point(1, 256)
        Me.lblARCMotorInfo.Name = "lblARCMotorInfo"
        Me.lblARCMotorInfo.Size = New System.Drawing.Size(258, 57)
        Me.lblARCMotorInfo.TabIndex = 16
        Me.lblARCMotorInfo.Text = " "
        '
        'lblResultInfo
        '
        Me.lblResultInfo.Location = New System.Drawing.Point(0, 173)
        Me.lblResultInfo.Name = "lblResultInfo"
        Me.lblResultInfo.Size = New System.Drawing.Size(258, 57)
        Me.lblResultInfo.TabIndex = 15
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(187, 152)
        Me.Label170.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(20, 17)
        Me.Label170.TabIndex = 14
        Me.Label170.Text = "%"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(8, 89)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(104, 12)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "直流母线电压"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(187, 131)
        Me.Label168.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(20, 17)
        Me.Label168.TabIndex = 14
        Me.Label168.Text = "%"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(10, 20)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 18)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "线圈温度"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.Black
        Me.Label186.Location = New System.Drawing.Point(187, 110)
        Me.Label186.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(20, 17)
        Me.Label186.TabIndex = 14
        Me.Label186.Text = "%"
        '
        'CoilTemp_TextBox
        '
        Me.CoilTemp_TextBox.Location = New System.Drawing.Point(118, 18)
        Me.CoilTemp_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilTemp_TextBox.Name = "CoilTemp_TextBox"
        Me.CoilTemp_TextBox.ReadOnly = True
        Me.CoilTemp_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.CoilTemp_TextBox.TabIndex = 4
        Me.CoilTemp_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPEAKLF
        '
        Me.txtPEAKLF.Location = New System.Drawing.Point(118, 150)
        Me.txtPEAKLF.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPEAKLF.Name = "txtPEAKLF"
        Me.txtPEAKLF.ReadOnly = True
        Me.txtPEAKLF.Size = New System.Drawing.Size(66, 21)
        Me.txtPEAKLF.TabIndex = 13
        Me.txtPEAKLF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(184, 20)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(23, 17)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "°C"
        '
        'txtRMSLF
        '
        Me.txtRMSLF.Location = New System.Drawing.Point(118, 128)
        Me.txtRMSLF.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRMSLF.Name = "txtRMSLF"
        Me.txtRMSLF.ReadOnly = True
        Me.txtRMSLF.Size = New System.Drawing.Size(66, 21)
        Me.txtRMSLF.TabIndex = 13
        Me.txtRMSLF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(31, 44)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(82, 12)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "连续电流"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(118, 106)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(66, 21)
        Me.TextBox12.TabIndex = 13
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Ic_TextBox
        '
        Me.Ic_TextBox.Location = New System.Drawing.Point(118, 40)
        Me.Ic_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Ic_TextBox.Name = "Ic_TextBox"
        Me.Ic_TextBox.ReadOnly = True
        Me.Ic_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.Ic_TextBox.TabIndex = 5
        Me.Ic_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label169
        '
        Me.Label169.ForeColor = System.Drawing.Color.Black
        Me.Label169.Location = New System.Drawing.Point(2, 152)
        Me.Label169.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(110, 12)
        Me.Label169.TabIndex = 12
        Me.Label169.Text = "Peak Load Factor "
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(187, 44)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 17)
        Me.Label73.TabIndex = 9
        Me.Label73.Text = "A"
        '
        'Label167
        '
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(0, 131)
        Me.Label167.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(112, 12)
        Me.Label167.TabIndex = 12
        Me.Label167.Text = "RMS Load Factor "
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(31, 66)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(82, 12)
        Me.Label76.TabIndex = 2
        Me.Label76.Text = "峰值电流"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label236
        '
        Me.Label236.ForeColor = System.Drawing.Color.Black
        Me.Label236.Location = New System.Drawing.Point(31, 110)
        Me.Label236.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(82, 12)
        Me.Label236.TabIndex = 12
        Me.Label236.Text = "安全系数"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ip_TextBox
        '
        Me.Ip_TextBox.Location = New System.Drawing.Point(118, 62)
        Me.Ip_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Ip_TextBox.Name = "Ip_TextBox"
        Me.Ip_TextBox.ReadOnly = True
        Me.Ip_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.Ip_TextBox.TabIndex = 6
        Me.Ip_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(187, 89)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 17)
        Me.Label77.TabIndex = 11
        Me.Label77.Text = "V"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(187, 66)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(17, 17)
        Me.Label75.TabIndex = 10
        Me.Label75.Text = "A"
        '
        'VBus_TextBox
        '
        Me.VBus_TextBox.Location = New System.Drawing.Point(118, 84)
        Me.VBus_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.VBus_TextBox.Name = "VBus_TextBox"
        Me.VBus_TextBox.ReadOnly = True
        Me.VBus_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.VBus_TextBox.TabIndex = 7
        Me.VBus_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(190, 378)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 17)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "°C/W"
        Me.Label38.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(45, 16)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 17)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "电机 : "
        '
        'CoilLengthB_Label
        '
        Me.CoilLengthB_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilLengthB_Label.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilLengthB_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthB_Label.Location = New System.Drawing.Point(11, 255)
        Me.CoilLengthB_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthB_Label.Name = "CoilLengthB_Label"
        Me.CoilLengthB_Label.Size = New System.Drawing.Size(104, 12)
        Me.CoilLengthB_Label.TabIndex = 14
        Me.CoilLengthB_Label.Text = "线圈长度："
        Me.CoilLengthB_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(190, 357)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 17)
        Me.Label36.TabIndex = 49
        Me.Label36.Text = "W/°C"
        Me.Label36.Visible = False
        '
        'CoilWeightB_Label
        '
        Me.CoilWeightB_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilWeightB_Label.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilWeightB_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightB_Label.Location = New System.Drawing.Point(11, 233)
        Me.CoilWeightB_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightB_Label.Name = "CoilWeightB_Label"
        Me.CoilWeightB_Label.Size = New System.Drawing.Size(104, 12)
        Me.CoilWeightB_Label.TabIndex = 13
        Me.CoilWeightB_Label.Text = "线圈重量："
        Me.CoilWeightB_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(188, 39)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(18, 17)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "N"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownHeight = 200
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.IntegralHeight = False
        Me.ComboBox1.Location = New System.Drawing.Point(102, 13)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(126, 20)
        Me.ComboBox1.TabIndex = 1
        '
        'CoilLengthB
        '
        Me.CoilLengthB.Location = New System.Drawing.Point(119, 247)
        Me.CoilLengthB.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilLengthB.Name = "CoilLengthB"
        Me.CoilLengthB.ReadOnly = True
        Me.CoilLengthB.Size = New System.Drawing.Size(66, 21)
        Me.CoilLengthB.TabIndex = 31
        Me.CoilLengthB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoilLengthB.Visible = False
        '
        'CoilWeightB
        '
        Me.CoilWeightB.Location = New System.Drawing.Point(119, 226)
        Me.CoilWeightB.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilWeightB.Name = "CoilWeightB"
        Me.CoilWeightB.ReadOnly = True
        Me.CoilWeightB.Size = New System.Drawing.Size(66, 21)
        Me.CoilWeightB.TabIndex = 30
        Me.CoilWeightB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ThermalResist_TextBox
        '
        Me.ThermalResist_TextBox.Location = New System.Drawing.Point(118, 374)
        Me.ThermalResist_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThermalResist_TextBox.Name = "ThermalResist_TextBox"
        Me.ThermalResist_TextBox.ReadOnly = True
        Me.ThermalResist_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.ThermalResist_TextBox.TabIndex = 33
        Me.ThermalResist_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThermalResist_TextBox.Visible = False
        '
        'SFactor_ComboBox
        '
        Me.SFactor_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SFactor_ComboBox.FormattingEnabled = True
        Me.SFactor_ComboBox.Items.AddRange(New Object() {"20%", "30%", "40%", "50%", "60%", "70%", "80%", "90%", "100%", "110%", "120%", "130%", "140%", "150%", "160%", "170%", "180%", "190%", "200%"})
        Me.SFactor_ComboBox.Location = New System.Drawing.Point(8, 356)
        Me.SFactor_ComboBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SFactor_ComboBox.Name = "SFactor_ComboBox"
        Me.SFactor_ComboBox.Size = New System.Drawing.Size(48, 20)
        Me.SFactor_ComboBox.TabIndex = 14
        Me.SFactor_ComboBox.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(189, 249)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(30, 17)
        Me.Label70.TabIndex = 48
        Me.Label70.Text = "mm"
        Me.Label70.Visible = False
        '
        'CoilLengthAUnit_Label
        '
        Me.CoilLengthAUnit_Label.AutoSize = True
        Me.CoilLengthAUnit_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilLengthAUnit_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthAUnit_Label.Location = New System.Drawing.Point(191, 336)
        Me.CoilLengthAUnit_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthAUnit_Label.Name = "CoilLengthAUnit_Label"
        Me.CoilLengthAUnit_Label.Size = New System.Drawing.Size(30, 17)
        Me.CoilLengthAUnit_Label.TabIndex = 52
        Me.CoilLengthAUnit_Label.Text = "mm"
        Me.CoilLengthAUnit_Label.Visible = False
        '
        'CoilWeightBUnit_Label
        '
        Me.CoilWeightBUnit_Label.AutoSize = True
        Me.CoilWeightBUnit_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilWeightBUnit_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightBUnit_Label.Location = New System.Drawing.Point(190, 230)
        Me.CoilWeightBUnit_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightBUnit_Label.Name = "CoilWeightBUnit_Label"
        Me.CoilWeightBUnit_Label.Size = New System.Drawing.Size(23, 17)
        Me.CoilWeightBUnit_Label.TabIndex = 47
        Me.CoilWeightBUnit_Label.Text = "kg"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(191, 404)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(21, 17)
        Me.Label68.TabIndex = 46
        Me.Label68.Text = "W"
        Me.Label68.Visible = False
        '
        'ThermalCond_TextBox
        '
        Me.ThermalCond_TextBox.Location = New System.Drawing.Point(118, 352)
        Me.ThermalCond_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThermalCond_TextBox.Name = "ThermalCond_TextBox"
        Me.ThermalCond_TextBox.ReadOnly = True
        Me.ThermalCond_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.ThermalCond_TextBox.TabIndex = 32
        Me.ThermalCond_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThermalCond_TextBox.Visible = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(191, 286)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(21, 17)
        Me.Label67.TabIndex = 45
        Me.Label67.Text = "W"
        Me.Label67.Visible = False
        '
        'CoilWeightAUnit_Label
        '
        Me.CoilWeightAUnit_Label.AutoSize = True
        Me.CoilWeightAUnit_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilWeightAUnit_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightAUnit_Label.Location = New System.Drawing.Point(191, 315)
        Me.CoilWeightAUnit_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightAUnit_Label.Name = "CoilWeightAUnit_Label"
        Me.CoilWeightAUnit_Label.Size = New System.Drawing.Size(23, 17)
        Me.CoilWeightAUnit_Label.TabIndex = 51
        Me.CoilWeightAUnit_Label.Text = "kg"
        Me.CoilWeightAUnit_Label.Visible = False
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(22, 380)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 12)
        Me.Label41.TabIndex = 16
        Me.Label41.Text = "热阻抗："
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Visible = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(189, 209)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(19, 17)
        Me.Label66.TabIndex = 44
        Me.Label66.Text = "Ω"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(189, 187)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(29, 17)
        Me.Label65.TabIndex = 43
        Me.Label65.Text = "mH"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(-1, 358)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(116, 12)
        Me.Label42.TabIndex = 15
        Me.Label42.Text = "热耗散常数："
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Visible = False
        '
        'Motor_Type_ComboBox
        '
        Me.Motor_Type_ComboBox.Font = New System.Drawing.Font("宋体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Motor_Type_ComboBox.FormattingEnabled = True
        Me.Motor_Type_ComboBox.Items.AddRange(New Object() {"ALL", "AUM", "ACM", "VOICE", "DDR", "AQM", "AKM", "AJM", "AHM", "AWM", "IRON", "IRONLESS"})
        Me.Motor_Type_ComboBox.Location = New System.Drawing.Point(8, 319)
        Me.Motor_Type_ComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Motor_Type_ComboBox.Name = "Motor_Type_ComboBox"
        Me.Motor_Type_ComboBox.Size = New System.Drawing.Size(48, 21)
        Me.Motor_Type_ComboBox.TabIndex = 872
        Me.Motor_Type_ComboBox.Text = "ALL"
        Me.Motor_Type_ComboBox.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(188, 165)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 17)
        Me.Label64.TabIndex = 42
        Me.Label64.Text = "Arms"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(187, 144)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(40, 17)
        Me.Label63.TabIndex = 41
        Me.Label63.Text = "Arms"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(185, 123)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(84, 17)
        Me.Label62.TabIndex = 40
        Me.Label62.Text = "Vpeak/(m/s)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(188, 103)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(54, 17)
        Me.Label61.TabIndex = 39
        Me.Label61.Text = "N/Arms"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(188, 82)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(80, 17)
        Me.Label60.TabIndex = 38
        Me.Label60.Text = "N/ SqRt(W)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(188, 61)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(18, 17)
        Me.Label59.TabIndex = 37
        Me.Label59.Text = "N"
        '
        'PeakPower
        '
        Me.PeakPower.Location = New System.Drawing.Point(119, 399)
        Me.PeakPower.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakPower.Name = "PeakPower"
        Me.PeakPower.ReadOnly = True
        Me.PeakPower.Size = New System.Drawing.Size(66, 21)
        Me.PeakPower.TabIndex = 29
        Me.PeakPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PeakPower.Visible = False
        '
        'ContinuousPower
        '
        Me.ContinuousPower.Location = New System.Drawing.Point(119, 284)
    End Sub

End Class
