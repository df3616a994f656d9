Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PhaseResistanceAll)
        Me.GroupBox6.Controls.Add(Me.PhaseInductanceAll)
        Me.GroupBox6.Controls.Add(Me.PeakCurrentAll)
        Me.GroupBox6.Controls.Add(Me.ContinuousCurrentAll)
        Me.GroupBox6.Controls.Add(Me.BackEMFConstantAll)
        Me.GroupBox6.Controls.Add(Me.ForceConstantAll)
        Me.GroupBox6.Controls.Add(Me.MotorConstantAll)
        Me.GroupBox6.Controls.Add(Me.PeakForceAll)
        Me.GroupBox6.Controls.Add(Me.ContinuousForceAll)
        Me.GroupBox6.Controls.Add(Me.CoilWeightAAll)
        Me.GroupBox6.Controls.Add(Me.CoilLengthAAll)
        Me.GroupBox6.Controls.Add(Me.Label98)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Controls.Add(Me.Label107)
        Me.GroupBox6.Controls.Add(Me.Label108)
        Me.GroupBox6.Controls.Add(Me.CoilLengthBAll_Label)
        Me.GroupBox6.Controls.Add(Me.CoilWeightBAll_Label)
        Me.GroupBox6.Controls.Add(Me.Label111)
        Me.GroupBox6.Controls.Add(Me.Label112)
        Me.GroupBox6.Controls.Add(Me.Label113)
        Me.GroupBox6.Controls.Add(Me.Label114)
        Me.GroupBox6.Controls.Add(Me.CoilLengthAUnitAll_Label)
        Me.GroupBox6.Controls.Add(Me.CoilWeightBUnitAll_Label)
        Me.GroupBox6.Controls.Add(Me.Label120)
        Me.GroupBox6.Controls.Add(Me.Label121)
        Me.GroupBox6.Controls.Add(Me.CoilWeightAUnitAll_Label)
        Me.GroupBox6.Controls.Add(Me.Label122)
        Me.GroupBox6.Controls.Add(Me.Label123)
        Me.GroupBox6.Controls.Add(Me.Label124)
        Me.GroupBox6.Controls.Add(Me.Label125)
        Me.GroupBox6.Controls.Add(Me.Label126)
        Me.GroupBox6.Controls.Add(Me.Label127)
        Me.GroupBox6.Controls.Add(Me.Label128)
        Me.GroupBox6.Controls.Add(Me.Label129)
        Me.GroupBox6.Controls.Add(Me.Label130)
        Me.GroupBox6.Controls.Add(Me.Label131)
        Me.GroupBox6.Controls.Add(Me.Label132)
        Me.GroupBox6.Controls.Add(Me.Label133)
        Me.GroupBox6.Controls.Add(Me.CoilWeightAAll_Label)
        Me.GroupBox6.Controls.Add(Me.Label134)
        Me.GroupBox6.Controls.Add(Me.CoilLengthAAll_Label)
        Me.GroupBox6.Controls.Add(Me.Label135)
        Me.GroupBox6.Controls.Add(Me.Label136)
        Me.GroupBox6.Controls.Add(Me.Label137)
        Me.GroupBox6.Controls.Add(Me.Label138)
        Me.GroupBox6.Controls.Add(Me.Label139)
        Me.GroupBox6.Controls.Add(Me.Label140)
        Me.GroupBox6.Location = New System.Drawing.Point(496, 6)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(266, 727)
        Me.GroupBox6.TabIndex = 853
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "入选电机数据"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownHeight = 200
        Me.ComboBox2.IntegralHeight = False
        Me.ComboBox2.Location = New System.Drawing.Point(65, 14)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(188, 20)
        Me.ComboBox2.TabIndex = 0
        '
        'ThermalResistAll_TextBox
        '
        Me.ThermalResistAll_TextBox.Location = New System.Drawing.Point(134, 328)
        Me.ThermalResistAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThermalResistAll_TextBox.Name = "ThermalResistAll_TextBox"
        Me.ThermalResistAll_TextBox.ReadOnly = True
        Me.ThermalResistAll_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.ThermalResistAll_TextBox.TabIndex = 832
        Me.ThermalResistAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThermalResistAll_TextBox.Visible = False
        '
        'ThermalCondAll_TextBox
        '
        Me.ThermalCondAll_TextBox.Location = New System.Drawing.Point(134, 307)
        Me.ThermalCondAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThermalCondAll_TextBox.Name = "ThermalCondAll_TextBox"
        Me.ThermalCondAll_TextBox.ReadOnly = True
        Me.ThermalCondAll_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.ThermalCondAll_TextBox.TabIndex = 831
        Me.ThermalCondAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThermalCondAll_TextBox.Visible = False
        '
        'CoilLengthBAll
        '
        Me.CoilLengthBAll.Location = New System.Drawing.Point(134, 246)
        Me.CoilLengthBAll.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilLengthBAll.Name = "CoilLengthBAll"
        Me.CoilLengthBAll.ReadOnly = True
        Me.CoilLengthBAll.Size = New System.Drawing.Size(66, 21)
        Me.CoilLengthBAll.TabIndex = 811
        Me.CoilLengthBAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CoilWeightBAll
        '
        Me.CoilWeightBAll.Location = New System.Drawing.Point(134, 225)
        Me.CoilWeightBAll.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilWeightBAll.Name = "CoilWeightBAll"
        Me.CoilWeightBAll.ReadOnly = True
        Me.CoilWeightBAll.Size = New System.Drawing.Size(66, 21)
        Me.CoilWeightBAll.TabIndex = 810
        Me.CoilWeightBAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakPowerAll
        '
        Me.PeakPowerAll.Location = New System.Drawing.Point(134, 289)
        Me.PeakPowerAll.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakPowerAll.Name = "PeakPowerAll"
        Me.PeakPowerAll.ReadOnly = True
        Me.PeakPowerAll.Size = New System.Drawing.Size(66, 21)
        Me.PeakPowerAll.TabIndex = 793
        Me.PeakPowerAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PeakPowerAll.Visible = False
        '
        'GenSimpleReport_Button
        '
        Me.GenSimpleReport_Button.Enabled = False
        Me.GenSimpleReport_Button.Location = New System.Drawing.Point(124, 701)
        Me.GenSimpleReport_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GenSimpleReport_Button.Name = "GenSimpleReport_Button"
        Me.GenSimpleReport_Button.Size = New System.Drawing.Size(75, 22)
        Me.GenSimpleReport_Button.TabIndex = 871
        Me.GenSimpleReport_Button.Text = "Gen Report"
        Me.GenSimpleReport_Button.UseVisualStyleBackColor = True
        Me.GenSimpleReport_Button.Visible = False
        '
        'ContinuousPowerAll
        '
        Me.ContinuousPowerAll.Location = New System.Drawing.Point(134, 268)
        Me.ContinuousPowerAll.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousPowerAll.Name = "ContinuousPowerAll"
        Me.ContinuousPowerAll.ReadOnly = True
        Me.ContinuousPowerAll.Size = New System.Drawing.Size(66, 21)
        Me.ContinuousPowerAll.TabIndex = 792
        Me.ContinuousPowerAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ContinuousPowerAll.Visible = False
        '
        'PhaseResistanceAll
        '
        Me.PhaseResistanceAll.Location = New System.Drawing.Point(134, 204)
        Me.PhaseResistanceAll.Margin = New System.Windows.Forms.Padding(2)
        Me.PhaseResistanceAll.Name = "PhaseResistanceAll"
        Me.PhaseResistanceAll.ReadOnly = True
        Me.PhaseResistanceAll.Size = New System.Drawing.Size(66, 21)
        Me.PhaseResistanceAll.TabIndex = 787
        Me.PhaseResistanceAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PhaseInductanceAll
        '
        Me.PhaseInductanceAll.Location = New System.Drawing.Point(134, 183)
        Me.PhaseInductanceAll.Margin = New System.Windows.Forms.Padding(2)
        Me.PhaseInductanceAll.Name = "PhaseInductanceAll"
        Me.PhaseInductanceAll.ReadOnly = True
        Me.PhaseInductanceAll.Size = New System.Drawing.Size(66, 21)
        Me.PhaseInductanceAll.TabIndex = 785
        Me.PhaseInductanceAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakCurrentAll
        '
        Me.PeakCurrentAll.Location = New System.Drawing.Point(134, 162)
        Me.PeakCurrentAll.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakCurrentAll.Name = "PeakCurrentAll"
        Me.PeakCurrentAll.ReadOnly = True
        Me.PeakCurrentAll.Size = New System.Drawing.Size(66, 21)
        Me.PeakCurrentAll.TabIndex = 784
        Me.PeakCurrentAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousCurrentAll
        '
        Me.ContinuousCurrentAll.Location = New System.Drawing.Point(134, 141)
        Me.ContinuousCurrentAll.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousCurrentAll.Name = "ContinuousCurrentAll"
        Me.ContinuousCurrentAll.ReadOnly = True
        Me.ContinuousCurrentAll.Size = New System.Drawing.Size(66, 21)
        Me.ContinuousCurrentAll.TabIndex = 783
        Me.ContinuousCurrentAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackEMFConstantAll
        '
        Me.BackEMFConstantAll.Location = New System.Drawing.Point(134, 120)
        Me.BackEMFConstantAll.Margin = New System.Windows.Forms.Padding(2)
        Me.BackEMFConstantAll.Name = "BackEMFConstantAll"
        Me.BackEMFConstantAll.ReadOnly = True
        Me.BackEMFConstantAll.Size = New System.Drawing.Size(66, 21)
        Me.BackEMFConstantAll.TabIndex = 782
        Me.BackEMFConstantAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ForceConstantAll
        '
        Me.ForceConstantAll.Location = New System.Drawing.Point(134, 99)
        Me.ForceConstantAll.Margin = New System.Windows.Forms.Padding(2)
        Me.ForceConstantAll.Name = "ForceConstantAll"
        Me.ForceConstantAll.ReadOnly = True
        Me.ForceConstantAll.Size = New System.Drawing.Size(66, 21)
        Me.ForceConstantAll.TabIndex = 781
        Me.ForceConstantAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MotorConstantAll
        '
        Me.MotorConstantAll.Location = New System.Drawing.Point(134, 78)
        Me.MotorConstantAll.Margin = New System.Windows.Forms.Padding(2)
        Me.MotorConstantAll.Name = "MotorConstantAll"
        Me.MotorConstantAll.ReadOnly = True
        Me.MotorConstantAll.Size = New System.Drawing.Size(66, 21)
        Me.MotorConstantAll.TabIndex = 780
        Me.MotorConstantAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakForceAll
        '
        Me.PeakForceAll.Location = New System.Drawing.Point(134, 57)
        Me.PeakForceAll.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakForceAll.Name = "PeakForceAll"
        Me.PeakForceAll.ReadOnly = True
        Me.PeakForceAll.Size = New System.Drawing.Size(66, 21)
        Me.PeakForceAll.TabIndex = 779
        Me.PeakForceAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousForceAll
        '
        Me.ContinuousForceAll.Location = New System.Drawing.Point(134, 36)
        Me.ContinuousForceAll.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousForceAll.Name = "ContinuousForceAll"
        Me.ContinuousForceAll.ReadOnly = True
        Me.ContinuousForceAll.Size = New System.Drawing.Size(66, 21)
        Me.ContinuousForceAll.TabIndex = 778
        Me.ContinuousForceAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CoilWeightAAll
        '
        Me.CoilWeightAAll.Location = New System.Drawing.Point(134, 354)
        Me.CoilWeightAAll.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilWeightAAll.Name = "CoilWeightAAll"
        Me.CoilWeightAAll.ReadOnly = True
        Me.CoilWeightAAll.Size = New System.Drawing.Size(66, 21)
        Me.CoilWeightAAll.TabIndex = 794
        Me.CoilWeightAAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CoilLengthAAll
        '
        Me.CoilLengthAAll.Location = New System.Drawing.Point(134, 376)
        Me.CoilLengthAAll.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilLengthAAll.Name = "CoilLengthAAll"
        Me.CoilLengthAAll.ReadOnly = True
        Me.CoilLengthAAll.Size = New System.Drawing.Size(66, 21)
        Me.CoilLengthAAll.TabIndex = 795
        Me.CoilLengthAAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoilLengthAAll.WordWrap = False
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(206, 336)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(40, 17)
        Me.Label98.TabIndex = 835
        Me.Label98.Text = "°C/W"
        Me.Label98.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblARCMotorInfoAll)
        Me.GroupBox7.Controls.Add(Me.lblResultInfoAll)
        Me.GroupBox7.Controls.Add(Me.Label171)
        Me.GroupBox7.Controls.Add(Me.Label172)
        Me.GroupBox7.Controls.Add(Me.txtPEALLF_ALL)
        Me.GroupBox7.Controls.Add(Me.txtRMSLF_ALL)
        Me.GroupBox7.Controls.Add(Me.Label173)
        Me.GroupBox7.Controls.Add(Me.Label174)
        Me.GroupBox7.Controls.Add(Me.Label237)
        Me.GroupBox7.Controls.Add(Me.TextBox15)
        Me.GroupBox7.Controls.Add(Me.Label238)
        Me.GroupBox7.Controls.Add(Me.Label99)
        Me.GroupBox7.Controls.Add(Me.VBusAll_TextBox)
        Me.GroupBox7.Controls.Add(Me.Label100)
        Me.GroupBox7.Controls.Add(Me.Label101)
        Me.GroupBox7.Controls.Add(Me.IpAll_TextBox)
        Me.GroupBox7.Controls.Add(Me.Label102)
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.IcAll_TextBox)
        Me.GroupBox7.Controls.Add(Me.Label104)
        Me.GroupBox7.Controls.Add(Me.Label105)
        Me.GroupBox7.Controls.Add(Me.CoilTempAll_TextBox)
        Me.GroupBox7.Controls.Add(Me.Label106)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(11, 394)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(247, 303)
        Me.GroupBox7.TabIndex = 816
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "其他"
        '
        'lblARCMotorInfoAll
        '
        Me.lblARCMotorInfoAll.Location = New System.Drawing.Point(1, 231)
        Me.lblARCMotorInfoAll.Name = "lblARCMotorInfoAll"
        Me.lblARCMotorInfoAll.Size = New System.Drawing.Size(244, 33)
        Me.lblARCMotorInfoAll.TabIndex = 854
        Me.lblARCMotorInfoAll.Text = " "
        '
        'lblResultInfoAll
        '
        Me.lblResultInfoAll.Location = New System.Drawing.Point(1, 178)
        Me.lblResultInfoAll.Name = "lblResultInfoAll"
        Me.lblResultInfoAll.Size = New System.Drawing.Size(244, 33)
        Me.lblResultInfoAll.TabIndex = 853
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Black
        Me.Label171.Location = New System.Drawing.Point(202, 142)
        Me.Label171.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(20, 17)
        Me.Label171.TabIndex = 851
        Me.Label171.Text = "%"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.Location = New System.Drawing.Point(202, 121)
        Me.Label172.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(20, 17)
        Me.Label172.TabIndex = 852
        Me.Label172.Text = "%"
        '
        'txtPEALLF_ALL
        '
        Me.txtPEALLF_ALL.Location = New System.Drawing.Point(122, 140)
        Me.txtPEALLF_ALL.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPEALLF_ALL.Name = "txtPEALLF_ALL"
        Me.txtPEALLF_ALL.ReadOnly = True
        Me.txtPEALLF_ALL.Size = New System.Drawing.Size(67, 21)
        Me.txtPEALLF_ALL.TabIndex = 850
        Me.txtPEALLF_ALL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRMSLF_ALL
        '
        Me.txtRMSLF_ALL.Location = New System.Drawing.Point(122, 118)
        Me.txtRMSLF_ALL.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRMSLF_ALL.Name = "txtRMSLF_ALL"
        Me.txtRMSLF_ALL.ReadOnly = True
        Me.txtRMSLF_ALL.Size = New System.Drawing.Size(67, 21)
        Me.txtRMSLF_ALL.TabIndex = 849
        Me.txtRMSLF_ALL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label173
        '
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(0, 142)
        Me.Label173.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(119, 12)
        Me.Label173.TabIndex = 847
        Me.Label173.Text = "Peak Load Factor "
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label174
        '
        Me.Label174.ForeColor = System.Drawing.Color.Black
        Me.Label174.Location = New System.Drawing.Point(4, 121)
        Me.Label174.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(115, 12)
        Me.Label174.TabIndex = 848
        Me.Label174.Text = "RMS Load Factor "
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.ForeColor = System.Drawing.Color.Black
        Me.Label237.Location = New System.Drawing.Point(202, 96)
        Me.Label237.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(20, 17)
        Me.Label237.TabIndex = 846
        Me.Label237.Text = "%"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(122, 96)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(67, 21)
        Me.TextBox15.TabIndex = 845
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label238
        '
        Me.Label238.ForeColor = System.Drawing.Color.Black
        Me.Label238.Location = New System.Drawing.Point(17, 101)
        Me.Label238.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(100, 12)
        Me.Label238.TabIndex = 844
        Me.Label238.Text = "安全系数："
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(202, 74)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(17, 17)
        Me.Label99.TabIndex = 843
        Me.Label99.Text = "V"
        '
        'VBusAll_TextBox
        '
        Me.VBusAll_TextBox.Location = New System.Drawing.Point(122, 74)
        Me.VBusAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.VBusAll_TextBox.Name = "VBusAll_TextBox"
        Me.VBusAll_TextBox.ReadOnly = True
        Me.VBusAll_TextBox.Size = New System.Drawing.Size(67, 21)
        Me.VBusAll_TextBox.TabIndex = 842
        Me.VBusAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(-7, 78)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(122, 12)
        Me.Label100.TabIndex = 841
        Me.Label100.Text = "直流母线电压："
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(202, 53)
        Me.Label101.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(17, 17)
        Me.Label101.TabIndex = 840
        Me.Label101.Text = "A"
        '
        'IpAll_TextBox
        '
        Me.IpAll_TextBox.Location = New System.Drawing.Point(122, 52)
        Me.IpAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.IpAll_TextBox.Name = "IpAll_TextBox"
        Me.IpAll_TextBox.ReadOnly = True
        Me.IpAll_TextBox.Size = New System.Drawing.Size(67, 21)
        Me.IpAll_TextBox.TabIndex = 839
        Me.IpAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(17, 58)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(100, 12)
        Me.Label102.TabIndex = 838
        Me.Label102.Text = "峰值电流："
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(202, 32)
        Me.Label103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(17, 17)
        Me.Label103.TabIndex = 837
        Me.Label103.Text = "A"
        '
        'IcAll_TextBox
        '
        Me.IcAll_TextBox.Location = New System.Drawing.Point(122, 30)
        Me.IcAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.IcAll_TextBox.Name = "IcAll_TextBox"
        Me.IcAll_TextBox.ReadOnly = True
        Me.IcAll_TextBox.Size = New System.Drawing.Size(67, 21)
        Me.IcAll_TextBox.TabIndex = 837
        Me.IcAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label104
        '
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(17, 37)
        Me.Label104.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(100, 12)
        Me.Label104.TabIndex = 837
        Me.Label104.Text = "连续电流："
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(202, 11)
        Me.Label105.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(23, 17)
        Me.Label105.TabIndex = 834
        Me.Label105.Text = "°C"
        '
        'CoilTempAll_TextBox
        '
        Me.CoilTempAll_TextBox.Location = New System.Drawing.Point(122, 8)
        Me.CoilTempAll_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilTempAll_TextBox.Name = "CoilTempAll_TextBox"
        Me.CoilTempAll_TextBox.ReadOnly = True
        Me.CoilTempAll_TextBox.Size = New System.Drawing.Size(67, 21)
        Me.CoilTempAll_TextBox.TabIndex = 833
        Me.CoilTempAll_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label106
        '
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(18, 16)
        Me.Label106.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(100, 12)
        Me.Label106.TabIndex = 830
        Me.Label106.Text = "线圈温度："
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(206, 314)
        Me.Label107.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(40, 17)
        Me.Label107.TabIndex = 836
        Me.Label107.Text = "W/°C"
        Me.Label107.Visible = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(9, 17)
        Me.Label108.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(53, 17)
        Me.Label108.TabIndex = 817
        Me.Label108.Text = "电机 : "
        '
        'CoilLengthBAll_Label
        '
        Me.CoilLengthBAll_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilLengthBAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthBAll_Label.Location = New System.Drawing.Point(4, 249)
        Me.CoilLengthBAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthBAll_Label.Name = "CoilLengthBAll_Label"
        Me.CoilLengthBAll_Label.Size = New System.Drawing.Size(124, 12)
        Me.CoilLengthBAll_Label.TabIndex = 815
        Me.CoilLengthBAll_Label.Text = "线圈长度："
        Me.CoilLengthBAll_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CoilWeightBAll_Label
        '
        Me.CoilWeightBAll_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilWeightBAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightBAll_Label.Location = New System.Drawing.Point(4, 227)
        Me.CoilWeightBAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightBAll_Label.Name = "CoilWeightBAll_Label"
        Me.CoilWeightBAll_Label.Size = New System.Drawing.Size(124, 12)
        Me.CoilWeightBAll_Label.TabIndex = 814
        Me.CoilWeightBAll_Label.Text = "线圈重量："
        Me.CoilWeightBAll_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(202, 42)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(18, 17)
        Me.Label111.TabIndex = 813
        Me.Label111.Text = "N"
        '
        'Label112
        '
        Me.Label112.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(16, 332)
        Me.Label112.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(113, 12)
        Me.Label112.TabIndex = 829
        Me.Label112.Text = "热阻抗："
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label112.Visible = False
        '
        'Label113
        '
        Me.Label113.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(-7, 310)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(136, 12)
        Me.Label113.TabIndex = 828
        Me.Label113.Text = "热耗散常数："
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label113.Visible = False
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(206, 253)
        Me.Label114.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(30, 17)
        Me.Label114.TabIndex = 809
        Me.Label114.Text = "mm"
        '
        'CoilLengthAUnitAll_Label
        '
        Me.CoilLengthAUnitAll_Label.AutoSize = True
        Me.CoilLengthAUnitAll_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilLengthAUnitAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthAUnitAll_Label.Location = New System.Drawing.Point(208, 378)
        Me.CoilLengthAUnitAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthAUnitAll_Label.Name = "CoilLengthAUnitAll_Label"
        Me.CoilLengthAUnitAll_Label.Size = New System.Drawing.Size(30, 17)
        Me.CoilLengthAUnitAll_Label.TabIndex = 807
        Me.CoilLengthAUnitAll_Label.Text = "mm"
        '
        'CoilWeightBUnitAll_Label
        '
        Me.CoilWeightBUnitAll_Label.AutoSize = True
        Me.CoilWeightBUnitAll_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilWeightBUnitAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightBUnitAll_Label.Location = New System.Drawing.Point(206, 231)
        Me.CoilWeightBUnitAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightBUnitAll_Label.Name = "CoilWeightBUnitAll_Label"
        Me.CoilWeightBUnitAll_Label.Size = New System.Drawing.Size(23, 17)
        Me.CoilWeightBUnitAll_Label.TabIndex = 808
        Me.CoilWeightBUnitAll_Label.Text = "kg"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(206, 295)
        Me.Label120.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(21, 17)
        Me.Label120.TabIndex = 805
        Me.Label120.Text = "W"
        Me.Label120.Visible = False
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(206, 274)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(21, 17)
        Me.Label121.TabIndex = 804
        Me.Label121.Text = "W"
        Me.Label121.Visible = False
        '
        'CoilWeightAUnitAll_Label
        '
        Me.CoilWeightAUnitAll_Label.AutoSize = True
        Me.CoilWeightAUnitAll_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoilWeightAUnitAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightAUnitAll_Label.Location = New System.Drawing.Point(208, 358)
        Me.CoilWeightAUnitAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightAUnitAll_Label.Name = "CoilWeightAUnitAll_Label"
        Me.CoilWeightAUnitAll_Label.Size = New System.Drawing.Size(23, 17)
        Me.CoilWeightAUnitAll_Label.TabIndex = 806
        Me.CoilWeightAUnitAll_Label.Text = "kg"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(203, 209)
        Me.Label122.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(42, 17)
        Me.Label122.TabIndex = 803
        Me.Label122.Text = "ohms"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(203, 187)
        Me.Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(29, 17)
        Me.Label123.TabIndex = 802
        Me.Label123.Text = "mH"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(202, 167)
        Me.Label124.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(17, 17)
        Me.Label124.TabIndex = 801
        Me.Label124.Text = "A"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(201, 145)
        Me.Label125.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(17, 17)
        Me.Label125.TabIndex = 800
        Me.Label125.Text = "A"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(200, 124)
        Me.Label126.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(53, 17)
        Me.Label126.TabIndex = 799
        Me.Label126.Text = "V/(m/s)"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(202, 102)
        Me.Label127.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(31, 17)
        Me.Label127.TabIndex = 798
        Me.Label127.Text = "N/A"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(202, 82)
        Me.Label128.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(80, 17)
        Me.Label128.TabIndex = 797
        Me.Label128.Text = "N/ SqRt(W)"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(202, 60)
        Me.Label129.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(18, 17)
        Me.Label129.TabIndex = 796
        Me.Label129.Text = "N"
        '
        'Label130
        '
        Me.Label130.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(4, 291)
        Me.Label130.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(124, 12)
        Me.Label130.TabIndex = 789
        Me.Label130.Text = "最大功率："
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label130.Visible = False
        '
        'Label131
        '
        Me.Label131.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(4, 270)
        Me.Label131.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(124, 12)
        Me.Label131.TabIndex = 788
        Me.Label131.Text = "额定功率："
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label131.Visible = False
        '
        'Label132
        '
        Me.Label132.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(4, 205)
        Me.Label132.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(124, 12)
        Me.Label132.TabIndex = 786
        Me.Label132.Text = "电阻："
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label133
        '
        Me.Label133.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(27, 183)
        Me.Label133.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(102, 12)
        Me.Label133.TabIndex = 777
        Me.Label133.Text = "电感："
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CoilWeightAAll_Label
        '
        Me.CoilWeightAAll_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilWeightAAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightAAll_Label.Location = New System.Drawing.Point(-28, 354)
        Me.CoilWeightAAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightAAll_Label.Name = "CoilWeightAAll_Label"
        Me.CoilWeightAAll_Label.Size = New System.Drawing.Size(158, 12)
        Me.CoilWeightAAll_Label.TabIndex = 790
        Me.CoilWeightAAll_Label.Text = "Coil Weight A："
        Me.CoilWeightAAll_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label134
        '
        Me.Label134.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(4, 163)
        Me.Label134.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(124, 12)
        Me.Label134.TabIndex = 776
        Me.Label134.Text = "峰值电流："
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CoilLengthAAll_Label
        '
        Me.CoilLengthAAll_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilLengthAAll_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthAAll_Label.Location = New System.Drawing.Point(-28, 374)
        Me.CoilLengthAAll_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthAAll_Label.Name = "CoilLengthAAll_Label"
        Me.CoilLengthAAll_Label.Size = New System.Drawing.Size(158, 12)
        Me.CoilLengthAAll_Label.TabIndex = 791
        Me.CoilLengthAAll_Label.Text = "Coil Length A："
        Me.CoilLengthAAll_Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label135
        '
        Me.Label135.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(4, 141)
        Me.Label135.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(124, 12)
        Me.Label135.TabIndex = 775
        Me.Label135.Text = "连续电流："
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label136
        '
        Me.Label136.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(-18, 120)
        Me.Label136.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(147, 12)
        Me.Label136.TabIndex = 774
        Me.Label136.Text = "反电动势常数："
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label137
        '
        Me.Label137.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(4, 98)
        Me.Label137.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(124, 12)
        Me.Label137.TabIndex = 773
        Me.Label137.Text = "推力常数："
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label138
        '
        Me.Label138.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(4, 78)
        Me.Label138.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(124, 12)
        Me.Label138.TabIndex = 772
        Me.Label138.Text = "电机常数："
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label139
        '
        Me.Label139.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(4, 56)
        Me.Label139.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(124, 12)
        Me.Label139.TabIndex = 771
        Me.Label139.Text = "峰值推力："
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label140
        '
        Me.Label140.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(4, 38)
        Me.Label140.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(124, 12)
        Me.Label140.TabIndex = 770
        Me.Label140.Text = "持续推力："
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label211)
        Me.GroupBox21.Controls.Add(Me.Label92)
        Me.GroupBox21.Controls.Add(Me.MavVelAll_Label)
        Me.GroupBox21.Controls.Add(Me.Label94)
        Me.GroupBox21.Controls.Add(Me.Label93)
        Me.GroupBox21.Controls.Add(Me.Label90)
        Me.GroupBox21.Controls.Add(Me.Label89)

    End Sub

End Class
