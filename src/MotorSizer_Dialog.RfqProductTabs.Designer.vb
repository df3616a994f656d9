Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'TabPage1
        '
        Me.TabPage1.Size = New System.Drawing.Size(696, 197)
        Me.TabPage1.TabIndex = 9
        Me.TabPage1.Text = "当前选定电机"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(136, 46)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(189, 13)
        Me.LinkLabel1.TabIndex = 895
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.motion-vendor.example"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(15, 46)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(140, 13)
        Me.Label151.TabIndex = 894
        Me.Label151.Text = "控制器用户手册 URL :"
        '
        'Re_Motor_PictureBox
        '
        Me.Re_Motor_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Re_Motor_PictureBox.ImageLocation = ""
        Me.Re_Motor_PictureBox.Location = New System.Drawing.Point(407, 12)
        Me.Re_Motor_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Re_Motor_PictureBox.Name = "Re_Motor_PictureBox"
        Me.Re_Motor_PictureBox.Size = New System.Drawing.Size(280, 180)
        Me.Re_Motor_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Re_Motor_PictureBox.TabIndex = 893
        Me.Re_Motor_PictureBox.TabStop = False
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(10, 12)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(73, 13)
        Me.Label150.TabIndex = 892
        Me.Label150.Text = "入选电机 :"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(107, 9)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(137, 21)
        Me.TextBox1.TabIndex = 891
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton6)
        Me.Panel7.Controls.Add(Me.RichTextBox5)
        Me.Panel7.Controls.Add(Me.Label149)
        Me.Panel7.Location = New System.Drawing.Point(12, 76)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(340, 116)
        Me.Panel7.TabIndex = 890
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(11, 83)
        Me.RadioButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "其他(联系我们)"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Location = New System.Drawing.Point(84, 11)
        Me.RichTextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(251, 60)
        Me.RichTextBox5.TabIndex = 1
        Me.RichTextBox5.Text = ""
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(12, 14)
        Me.Label149.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(72, 13)
        Me.Label149.TabIndex = 0
        Me.Label149.Text = "应用描述："
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.LinkLabelDriver)
        Me.TabPage15.Controls.Add(Me.Label56)
        Me.TabPage15.Controls.Add(Me.Label152)
        Me.TabPage15.Controls.Add(Me.txtDriveer)
        Me.TabPage15.Controls.Add(Me.Panel13)
        Me.TabPage15.Controls.Add(Me.Drive_URLQSG_LinkLabel)
        Me.TabPage15.Controls.Add(Me.Label115)
        Me.TabPage15.Controls.Add(Me.Drive_ContCurrent)
        Me.TabPage15.Controls.Add(Me.Drive_URLManual_LinkLabel)
        Me.TabPage15.Controls.Add(Me.Drive_PeakCurrent)
        Me.TabPage15.Controls.Add(Me.Label141)
        Me.TabPage15.Controls.Add(Me.Drive_Supply)
        Me.TabPage15.Controls.Add(Me.Label119)
        Me.TabPage15.Controls.Add(Me.Drive_PictureBox)
        Me.TabPage15.Controls.Add(Me.Label142)
        Me.TabPage15.Controls.Add(Me.Label208)
        Me.TabPage15.Controls.Add(Me.Label118)
        Me.TabPage15.Controls.Add(Me.SelectedDrive_ComboBox)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(696, 197)
        Me.TabPage15.TabIndex = 4
        Me.TabPage15.Text = "驱动器"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'LinkLabelDriver
        '
        Me.LinkLabelDriver.AutoSize = True
        Me.LinkLabelDriver.Location = New System.Drawing.Point(140, 43)
        Me.LinkLabelDriver.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabelDriver.Name = "LinkLabelDriver"
        Me.LinkLabelDriver.Size = New System.Drawing.Size(189, 13)
        Me.LinkLabelDriver.TabIndex = 900
        Me.LinkLabelDriver.TabStop = True
        Me.LinkLabelDriver.Text = "http://www.motion-vendor.example"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(19, 43)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(140, 13)
        Me.Label56.TabIndex = 899
        Me.Label56.Text = "控制器用户手册 URL :"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(14, 9)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(53, 13)
        Me.Label152.TabIndex = 898
        Me.Label152.Text = "驱动器:"
        '
        'txtDriveer
        '
        Me.txtDriveer.Location = New System.Drawing.Point(111, 6)
        Me.txtDriveer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDriveer.Name = "txtDriveer"
        Me.txtDriveer.Size = New System.Drawing.Size(137, 21)
        Me.txtDriveer.TabIndex = 897
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.RadioButton7)
        Me.Panel13.Controls.Add(Me.rtxtDriver)
        Me.Panel13.Controls.Add(Me.Label153)
        Me.Panel13.Location = New System.Drawing.Point(16, 73)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(340, 116)
        Me.Panel13.TabIndex = 896
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(11, 83)
        Me.RadioButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton7.TabIndex = 2
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "其他(联系我们)"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'rtxtDriver
        '
        Me.rtxtDriver.Location = New System.Drawing.Point(80, 11)
        Me.rtxtDriver.Margin = New System.Windows.Forms.Padding(2)
        Me.rtxtDriver.Name = "rtxtDriver"
        Me.rtxtDriver.Size = New System.Drawing.Size(251, 60)
        Me.rtxtDriver.TabIndex = 1
        Me.rtxtDriver.Text = ""
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(12, 14)
        Me.Label153.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(72, 13)
        Me.Label153.TabIndex = 0
        Me.Label153.Text = "应用描述："
        '
        'Drive_URLQSG_LinkLabel
        '
        Me.Drive_URLQSG_LinkLabel.AutoSize = True
        Me.Drive_URLQSG_LinkLabel.Location = New System.Drawing.Point(205, 63)
        Me.Drive_URLQSG_LinkLabel.Name = "Drive_URLQSG_LinkLabel"
        Me.Drive_URLQSG_LinkLabel.Size = New System.Drawing.Size(196, 13)
        Me.Drive_URLQSG_LinkLabel.TabIndex = 16
        Me.Drive_URLQSG_LinkLabel.TabStop = True
        Me.Drive_URLQSG_LinkLabel.Text = "http://www.motion-vendor.example/"
        Me.Drive_URLQSG_LinkLabel.Visible = False
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(122, 21)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(112, 13)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "伺服驱动器推荐 :"
        Me.Label115.Visible = False
        '
        'Drive_ContCurrent
        '
        Me.Drive_ContCurrent.AutoSize = True
        Me.Drive_ContCurrent.Location = New System.Drawing.Point(225, 47)
        Me.Drive_ContCurrent.Name = "Drive_ContCurrent"
        Me.Drive_ContCurrent.Size = New System.Drawing.Size(0, 13)
        Me.Drive_ContCurrent.TabIndex = 5
        Me.Drive_ContCurrent.Visible = False
        '
        'Drive_URLManual_LinkLabel
        '
        Me.Drive_URLManual_LinkLabel.AutoSize = True
        Me.Drive_URLManual_LinkLabel.Location = New System.Drawing.Point(205, 35)
        Me.Drive_URLManual_LinkLabel.Name = "Drive_URLManual_LinkLabel"
        Me.Drive_URLManual_LinkLabel.Size = New System.Drawing.Size(0, 13)
        Me.Drive_URLManual_LinkLabel.TabIndex = 15
        Me.Drive_URLManual_LinkLabel.Visible = False
        '
        'Drive_PeakCurrent
        '
        Me.Drive_PeakCurrent.AutoSize = True
        Me.Drive_PeakCurrent.Location = New System.Drawing.Point(225, 76)
        Me.Drive_PeakCurrent.Name = "Drive_PeakCurrent"
        Me.Drive_PeakCurrent.Size = New System.Drawing.Size(0, 13)
        Me.Drive_PeakCurrent.TabIndex = 4
        Me.Drive_PeakCurrent.Visible = False
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(136, 35)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(73, 13)
        Me.Label141.TabIndex = 8
        Me.Label141.Text = "用户手册 :"
        Me.Label141.Visible = False
        '
        'Drive_Supply
        '
        Me.Drive_Supply.AutoSize = True
        Me.Drive_Supply.Location = New System.Drawing.Point(202, 9)
        Me.Drive_Supply.Name = "Drive_Supply"
        Me.Drive_Supply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Drive_Supply.Size = New System.Drawing.Size(0, 13)
        Me.Drive_Supply.TabIndex = 12
        Me.Drive_Supply.Visible = False
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(158, 76)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(73, 13)
        Me.Label119.TabIndex = 3
        Me.Label119.Text = "峰值电流 :"
        Me.Label119.Visible = False
        '
        'Drive_PictureBox
        '
        Me.Drive_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Drive_PictureBox.ImageLocation = ""
        Me.Drive_PictureBox.Location = New System.Drawing.Point(401, 9)
        Me.Drive_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Drive_PictureBox.Name = "Drive_PictureBox"
        Me.Drive_PictureBox.Size = New System.Drawing.Size(286, 180)
        Me.Drive_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Drive_PictureBox.TabIndex = 7
        Me.Drive_PictureBox.TabStop = False
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(112, 63)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(99, 13)
        Me.Label142.TabIndex = 9
        Me.Label142.Text = "快速启动向导 :"
        Me.Label142.Visible = False
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(160, 9)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(47, 13)
        Me.Label208.TabIndex = 11
        Me.Label208.Text = "电源 :"
        Me.Label208.Visible = False
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(158, 47)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(73, 13)
        Me.Label118.TabIndex = 2
        Me.Label118.Text = "连续电流 :"
        Me.Label118.Visible = False
        '
        'SelectedDrive_ComboBox
        '
        Me.SelectedDrive_ComboBox.FormattingEnabled = True
        Me.SelectedDrive_ComboBox.Location = New System.Drawing.Point(228, 19)
        Me.SelectedDrive_ComboBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SelectedDrive_ComboBox.Name = "SelectedDrive_ComboBox"
        Me.SelectedDrive_ComboBox.Size = New System.Drawing.Size(121, 20)
        Me.SelectedDrive_ComboBox.TabIndex = 0
        Me.SelectedDrive_ComboBox.Visible = False
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.Panel3)
        Me.TabPage17.Controls.Add(Me.Controler_PictureBox)
        Me.TabPage17.Controls.Add(Me.ServoDriveURL_TextBox)
        Me.TabPage17.Controls.Add(Me.Label35)
        Me.TabPage17.Controls.Add(Me.Label69)
        Me.TabPage17.Controls.Add(Me.ServoDrive_TextBox)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(696, 197)
        Me.TabPage17.TabIndex = 6
        Me.TabPage17.Text = "控制器"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton4)
        Me.Panel3.Controls.Add(Me.rtxtControler)
        Me.Panel3.Controls.Add(Me.Label85)
        Me.Panel3.Location = New System.Drawing.Point(11, 66)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(340, 116)
        Me.Panel3.TabIndex = 890
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(11, 83)
        Me.RadioButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "其他(联系我们)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'rtxtControler
        '
        Me.rtxtControler.Location = New System.Drawing.Point(80, 11)
        Me.rtxtControler.Margin = New System.Windows.Forms.Padding(2)
        Me.rtxtControler.Name = "rtxtControler"
        Me.rtxtControler.Size = New System.Drawing.Size(251, 60)
        Me.rtxtControler.TabIndex = 1
        Me.rtxtControler.Text = ""
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(12, 14)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(72, 13)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "应用描述："
        '
        'Controler_PictureBox
        '
        Me.Controler_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controler_PictureBox.ImageLocation = ""
        Me.Controler_PictureBox.Location = New System.Drawing.Point(406, 14)
        Me.Controler_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Controler_PictureBox.Name = "Controler_PictureBox"
        Me.Controler_PictureBox.Size = New System.Drawing.Size(280, 180)
        Me.Controler_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Controler_PictureBox.TabIndex = 887
        Me.Controler_PictureBox.TabStop = False
        '
        'ServoDriveURL_TextBox
        '
        Me.ServoDriveURL_TextBox.AutoSize = True
        Me.ServoDriveURL_TextBox.Location = New System.Drawing.Point(130, 40)
        Me.ServoDriveURL_TextBox.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ServoDriveURL_TextBox.Name = "ServoDriveURL_TextBox"
        Me.ServoDriveURL_TextBox.Size = New System.Drawing.Size(189, 13)
        Me.ServoDriveURL_TextBox.TabIndex = 886
        Me.ServoDriveURL_TextBox.TabStop = True
        Me.ServoDriveURL_TextBox.Text = "http://www.motion-vendor.example"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(86, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "入选控制器 :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(9, 40)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(140, 13)
        Me.Label69.TabIndex = 885
        Me.Label69.Text = "控制器用户手册 URL :"
        '
        'ServoDrive_TextBox
        '
        Me.ServoDrive_TextBox.Location = New System.Drawing.Point(106, 11)
        Me.ServoDrive_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ServoDrive_TextBox.Name = "ServoDrive_TextBox"
        Me.ServoDrive_TextBox.Size = New System.Drawing.Size(137, 21)
        Me.ServoDrive_TextBox.TabIndex = 0
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.Panel4)
        Me.TabPage16.Controls.Add(Me.Encoder_PictureBox)
        Me.TabPage16.Controls.Add(Me.EncoderURL_TextBox)
        Me.TabPage16.Controls.Add(Me.Label57)
        Me.TabPage16.Controls.Add(Me.Encoder_TextBox)
        Me.TabPage16.Controls.Add(Me.Label197)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(696, 197)
        Me.TabPage16.TabIndex = 5
        Me.TabPage16.Text = "编码器"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton5)
        Me.Panel4.Controls.Add(Me.rtxtEncoder)
        Me.Panel4.Controls.Add(Me.Label148)
        Me.Panel4.Location = New System.Drawing.Point(8, 66)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(340, 116)
        Me.Panel4.TabIndex = 890
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(11, 83)
        Me.RadioButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "其他(联系我们)"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'rtxtEncoder
        '
        Me.rtxtEncoder.Location = New System.Drawing.Point(80, 11)
        Me.rtxtEncoder.Margin = New System.Windows.Forms.Padding(2)
        Me.rtxtEncoder.Name = "rtxtEncoder"
        Me.rtxtEncoder.Size = New System.Drawing.Size(251, 60)
        Me.rtxtEncoder.TabIndex = 1
        Me.rtxtEncoder.Text = ""
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(12, 14)
        Me.Label148.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(72, 13)
        Me.Label148.TabIndex = 0
        Me.Label148.Text = "应用描述："
        '
        'Encoder_PictureBox
        '
        Me.Encoder_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Encoder_PictureBox.ImageLocation = ""
        Me.Encoder_PictureBox.Location = New System.Drawing.Point(400, 11)
        Me.Encoder_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Encoder_PictureBox.Name = "Encoder_PictureBox"
        Me.Encoder_PictureBox.Size = New System.Drawing.Size(286, 180)
        Me.Encoder_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Encoder_PictureBox.TabIndex = 889
        Me.Encoder_PictureBox.TabStop = False
        '
        'EncoderURL_TextBox
        '
        Me.EncoderURL_TextBox.AutoSize = True
        Me.EncoderURL_TextBox.Location = New System.Drawing.Point(120, 42)
        Me.EncoderURL_TextBox.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.EncoderURL_TextBox.Name = "EncoderURL_TextBox"
        Me.EncoderURL_TextBox.Size = New System.Drawing.Size(189, 13)
        Me.EncoderURL_TextBox.TabIndex = 888
        Me.EncoderURL_TextBox.TabStop = True
        Me.EncoderURL_TextBox.Text = "http://www.motion-vendor.example"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 13)
        Me.Label57.TabIndex = 883
        Me.Label57.Text = "编码器 :"
        '
        'Encoder_TextBox
        '
        Me.Encoder_TextBox.Location = New System.Drawing.Point(62, 11)
        Me.Encoder_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Encoder_TextBox.Name = "Encoder_TextBox"
        Me.Encoder_TextBox.Size = New System.Drawing.Size(137, 21)
        Me.Encoder_TextBox.TabIndex = 2
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(6, 40)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(140, 13)
        Me.Label197.TabIndex = 887
        Me.Label197.Text = "编码器用户手册 URL :"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Panel1)
        Me.TabPage10.Controls.Add(Me.SingStage_PictureBox)
        Me.TabPage10.Controls.Add(Me.singStage_LinkLabel)
        Me.TabPage10.Controls.Add(Me.Label190)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(696, 197)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "单轴模组"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Location = New System.Drawing.Point(16, 62)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 116)
        Me.Panel1.TabIndex = 889
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(11, 83)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "其他(联系我们)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(80, 11)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(251, 60)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(12, 14)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(72, 13)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "应用描述："
        '
        'SingStage_PictureBox
        '
        Me.SingStage_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SingStage_PictureBox.ImageLocation = ""
        Me.SingStage_PictureBox.Location = New System.Drawing.Point(406, 6)
        Me.SingStage_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SingStage_PictureBox.Name = "SingStage_PictureBox"
        Me.SingStage_PictureBox.Size = New System.Drawing.Size(281, 180)
        Me.SingStage_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SingStage_PictureBox.TabIndex = 888
        Me.SingStage_PictureBox.TabStop = False
        '
        'singStage_LinkLabel
        '
        Me.singStage_LinkLabel.AutoSize = True
        Me.singStage_LinkLabel.Location = New System.Drawing.Point(134, 30)
        Me.singStage_LinkLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.singStage_LinkLabel.Name = "singStage_LinkLabel"
        Me.singStage_LinkLabel.Size = New System.Drawing.Size(189, 13)
        Me.singStage_LinkLabel.TabIndex = 1
        Me.singStage_LinkLabel.TabStop = True
        Me.singStage_LinkLabel.Text = "http://www.motion-vendor.example"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(14, 30)
        Me.Label190.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(124, 13)
        Me.Label190.TabIndex = 0
        Me.Label190.Text = "单轴模组用户手册："
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Panel2)
        Me.TabPage12.Controls.Add(Me.MultyStage_PictureBox)
        Me.TabPage12.Controls.Add(Me.Label191)
        Me.TabPage12.Controls.Add(Me.mutiStage_LinkLabel)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(696, 197)
        Me.TabPage12.TabIndex = 8
        Me.TabPage12.Text = "精密运动平台"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton3)
        Me.Panel2.Controls.Add(Me.RichTextBox2)
        Me.Panel2.Controls.Add(Me.Label84)
        Me.Panel2.Location = New System.Drawing.Point(18, 62)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(340, 116)
        Me.Panel2.TabIndex = 890
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(11, 83)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "其他(联系我们)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(80, 11)
        Me.RichTextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(251, 60)
        Me.RichTextBox2.TabIndex = 1
        Me.RichTextBox2.Text = ""
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(12, 14)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(72, 13)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "应用描述："
        '
        'MultyStage_PictureBox
        '
        Me.MultyStage_PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MultyStage_PictureBox.ImageLocation = ""
        Me.MultyStage_PictureBox.Location = New System.Drawing.Point(406, 6)
        Me.MultyStage_PictureBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MultyStage_PictureBox.Name = "MultyStage_PictureBox"
        Me.MultyStage_PictureBox.Size = New System.Drawing.Size(280, 180)
        Me.MultyStage_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MultyStage_PictureBox.TabIndex = 888
        Me.MultyStage_PictureBox.TabStop = False
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(16, 30)
        Me.Label191.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(150, 13)
        Me.Label191.TabIndex = 1
        Me.Label191.Text = "精密运动平台用户手册："
        '
        'mutiStage_LinkLabel
        '
        Me.mutiStage_LinkLabel.AutoSize = True
        Me.mutiStage_LinkLabel.Location = New System.Drawing.Point(149, 30)
        Me.mutiStage_LinkLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.mutiStage_LinkLabel.Name = "mutiStage_LinkLabel"
        Me.mutiStage_LinkLabel.Size = New System.Drawing.Size(189, 13)
        Me.mutiStage_LinkLabel.TabIndex = 0
        Me.mutiStage_LinkLabel.TabStop = True
        Me.mutiStage_LinkLabel.Text = "http://www.motion-vendor.example"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Panel6)
        Me.GroupBox22.Controls.Add(Me.multiStage_CheckBox)
        Me.GroupBox22.Controls.Add(Me.singleStage_CheckBox)
        Me.GroupBox22.Controls.Add(Me.RFQServodrive_CheckBox)
        Me.GroupBox22.Controls.Add(Me.RFQMC_CheckBox)
        Me.GroupBox22.Controls.Add(Me.RFQEncoder_CheckBox)
        Me.GroupBox22.Controls.Add(Me.lblCurrentMotor)
        Me.GroupBox22.Controls.Add(Me.Panel10)
        Me.GroupBox22.Controls.Add(Me.Panel9)
        Me.GroupBox22.Controls.Add(Me.Panel8)
        Me.GroupBox22.Controls.Add(Me.RFQMotor_CheckBox)
        Me.GroupBox22.Location = New System.Drawing.Point(7, 15)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox22.Size = New System.Drawing.Size(701, 142)
        Me.GroupBox22.TabIndex = 2
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "需要恒达精密提供以下产品"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton24)
        Me.Panel6.Controls.Add(Me.RadioButton23)
        Me.Panel6.Controls.Add(Me.RadioButton22)
        Me.Panel6.Controls.Add(Me.RadioButton21)
        Me.Panel6.Location = New System.Drawing.Point(437, 42)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(109, 86)
        Me.Panel6.TabIndex = 10
        Me.Panel6.Visible = False
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(7, 64)
        Me.RadioButton24.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton24.TabIndex = 3
        Me.RadioButton24.Text = "其他(联系我们)"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(7, 46)
        Me.RadioButton23.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton23.TabIndex = 2
        Me.RadioButton23.Text = "绝对值式"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(7, 26)
        Me.RadioButton22.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton22.TabIndex = 1
        Me.RadioButton22.Text = "模拟量增量式"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Checked = True
        Me.RadioButton21.Location = New System.Drawing.Point(7, 6)
        Me.RadioButton21.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton21.TabIndex = 0
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "数字量增量式"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'multiStage_CheckBox
        '
        Me.multiStage_CheckBox.AutoSize = True
        Me.multiStage_CheckBox.Location = New System.Drawing.Point(0, 105)
        Me.multiStage_CheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.multiStage_CheckBox.Name = "multiStage_CheckBox"
        Me.multiStage_CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.multiStage_CheckBox.TabIndex = 9
        Me.multiStage_CheckBox.Text = "精密运动平台"
        Me.multiStage_CheckBox.UseVisualStyleBackColor = True
        '
        'singleStage_CheckBox
        '
        Me.singleStage_CheckBox.AutoSize = True
        Me.singleStage_CheckBox.Location = New System.Drawing.Point(3, 66)
        Me.singleStage_CheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.singleStage_CheckBox.Name = "singleStage_CheckBox"
        Me.singleStage_CheckBox.Size = New System.Drawing.Size(81, 17)
        Me.singleStage_CheckBox.TabIndex = 8
        Me.singleStage_CheckBox.Text = "单轴模组"
        Me.singleStage_CheckBox.UseVisualStyleBackColor = True
        '
        'RFQServodrive_CheckBox
        '
        Me.RFQServodrive_CheckBox.AutoSize = True
        Me.RFQServodrive_CheckBox.Location = New System.Drawing.Point(157, 18)
        Me.RFQServodrive_CheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQServodrive_CheckBox.Name = "RFQServodrive_CheckBox"
        Me.RFQServodrive_CheckBox.Size = New System.Drawing.Size(68, 17)
        Me.RFQServodrive_CheckBox.TabIndex = 1
        Me.RFQServodrive_CheckBox.Text = "驱动器"
        Me.RFQServodrive_CheckBox.UseVisualStyleBackColor = True
        '
        'RFQMC_CheckBox
        '
        Me.RFQMC_CheckBox.AutoSize = True
        Me.RFQMC_CheckBox.Location = New System.Drawing.Point(558, 18)
        Me.RFQMC_CheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQMC_CheckBox.Name = "RFQMC_CheckBox"
        Me.RFQMC_CheckBox.Size = New System.Drawing.Size(68, 17)
        Me.RFQMC_CheckBox.TabIndex = 3
        Me.RFQMC_CheckBox.Text = "控制器"
        Me.RFQMC_CheckBox.UseVisualStyleBackColor = True
        '
        'RFQEncoder_CheckBox
        '
        Me.RFQEncoder_CheckBox.AutoSize = True
        Me.RFQEncoder_CheckBox.Location = New System.Drawing.Point(410, 18)
        Me.RFQEncoder_CheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQEncoder_CheckBox.Name = "RFQEncoder_CheckBox"
        Me.RFQEncoder_CheckBox.Size = New System.Drawing.Size(68, 17)
        Me.RFQEncoder_CheckBox.TabIndex = 2
        Me.RFQEncoder_CheckBox.Text = "编码器"
        Me.RFQEncoder_CheckBox.UseVisualStyleBackColor = True
        '
        'lblCurrentMotor
        '
        Me.lblCurrentMotor.AutoSize = True
        Me.lblCurrentMotor.Location = New System.Drawing.Point(6, 42)
        Me.lblCurrentMotor.Name = "lblCurrentMotor"
        Me.lblCurrentMotor.Size = New System.Drawing.Size(85, 13)
        Me.lblCurrentMotor.TabIndex = 4
        Me.lblCurrentMotor.Text = "当前电机型号"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RFQres3_RadioButton)
        Me.Panel10.Controls.Add(Me.Label222)
        Me.Panel10.Controls.Add(Me.RFQres2_TextBox)
        Me.Panel10.Controls.Add(Me.RFQres1_RadioButton)
        Me.Panel10.Controls.Add(Me.RFQres2_RadioButton)
        Me.Panel10.Controls.Add(Me.Label221)
        Me.Panel10.Location = New System.Drawing.Point(298, 42)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(130, 86)
        Me.Panel10.TabIndex = 6
        Me.Panel10.Visible = False
        '
        'RFQres3_RadioButton
        '
        Me.RFQres3_RadioButton.AutoSize = True
        Me.RFQres3_RadioButton.Checked = True
        Me.RFQres3_RadioButton.Location = New System.Drawing.Point(14, 62)
        Me.RFQres3_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQres3_RadioButton.Name = "RFQres3_RadioButton"
        Me.RFQres3_RadioButton.Size = New System.Drawing.Size(132, 17)
        Me.RFQres3_RadioButton.TabIndex = 5
        Me.RFQres3_RadioButton.TabStop = True
        Me.RFQres3_RadioButton.Text = "其他（联系我们）"
        Me.RFQres3_RadioButton.UseVisualStyleBackColor = True
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(76, 41)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(33, 13)
        Me.Label222.TabIndex = 4
        Me.Label222.Text = "微米"
        '
        'RFQres2_TextBox
        '
        Me.RFQres2_TextBox.Location = New System.Drawing.Point(34, 37)
        Me.RFQres2_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQres2_TextBox.Name = "RFQres2_TextBox"
        Me.RFQres2_TextBox.Size = New System.Drawing.Size(37, 21)
        Me.RFQres2_TextBox.TabIndex = 3
        '
        'RFQres1_RadioButton
        '
        Me.RFQres1_RadioButton.AutoSize = True
        Me.RFQres1_RadioButton.Location = New System.Drawing.Point(14, 19)
        Me.RFQres1_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQres1_RadioButton.Name = "RFQres1_RadioButton"
        Me.RFQres1_RadioButton.Size = New System.Drawing.Size(68, 17)
        Me.RFQres1_RadioButton.TabIndex = 1
        Me.RFQres1_RadioButton.Text = "1 微米"
        Me.RFQres1_RadioButton.UseVisualStyleBackColor = True
        '
        'RFQres2_RadioButton
        '
        Me.RFQres2_RadioButton.AutoSize = True
        Me.RFQres2_RadioButton.Location = New System.Drawing.Point(14, 40)
        Me.RFQres2_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQres2_RadioButton.Name = "RFQres2_RadioButton"
        Me.RFQres2_RadioButton.Size = New System.Drawing.Size(17, 16)
        Me.RFQres2_RadioButton.TabIndex = 2
        Me.RFQres2_RadioButton.UseVisualStyleBackColor = True
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(11, 6)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(60, 13)
        Me.Label221.TabIndex = 0
        Me.Label221.Text = "分辨率 :"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RFQPower_CheckBox)
        Me.Panel9.Controls.Add(Me.Label209)
        Me.Panel9.Controls.Add(Me.RFQCables_CheckBox)
        Me.Panel9.Location = New System.Drawing.Point(158, 41)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(76, 94)
        Me.Panel9.TabIndex = 5
        '
        'RFQPower_CheckBox
        '
        Me.RFQPower_CheckBox.AutoSize = True
        Me.RFQPower_CheckBox.Checked = True
        Me.RFQPower_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RFQPower_CheckBox.Location = New System.Drawing.Point(19, 47)
        Me.RFQPower_CheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQPower_CheckBox.Name = "RFQPower_CheckBox"
        Me.RFQPower_CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.RFQPower_CheckBox.TabIndex = 2
        Me.RFQPower_CheckBox.Text = "电源"
        Me.RFQPower_CheckBox.UseVisualStyleBackColor = True
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(3, 5)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(40, 13)
        Me.Label209.TabIndex = 0
        Me.Label209.Text = "包括:"
        '
        'RFQCables_CheckBox
        '
        Me.RFQCables_CheckBox.AutoSize = True
        Me.RFQCables_CheckBox.Checked = True
        Me.RFQCables_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RFQCables_CheckBox.Location = New System.Drawing.Point(19, 25)
        Me.RFQCables_CheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQCables_CheckBox.Name = "RFQCables_CheckBox"
        Me.RFQCables_CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.RFQCables_CheckBox.TabIndex = 1
        Me.RFQCables_CheckBox.Text = "电缆"
        Me.RFQCables_CheckBox.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RFQMC1_RadioButton)
        Me.Panel8.Controls.Add(Me.RFQMC2_RadioButton)
        Me.Panel8.Controls.Add(Me.RFQMC4_RadioButton)
        Me.Panel8.Controls.Add(Me.RFQMC3_RadioButton)
        Me.Panel8.Location = New System.Drawing.Point(558, 41)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(132, 94)
        Me.Panel8.TabIndex = 7
        Me.Panel8.Visible = False
        '
        'RFQMC1_RadioButton
        '
        Me.RFQMC1_RadioButton.AutoSize = True
        Me.RFQMC1_RadioButton.Checked = True
        Me.RFQMC1_RadioButton.Location = New System.Drawing.Point(13, 4)
        Me.RFQMC1_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQMC1_RadioButton.Name = "RFQMC1_RadioButton"
        Me.RFQMC1_RadioButton.Size = New System.Drawing.Size(80, 17)
        Me.RFQMC1_RadioButton.TabIndex = 0
        Me.RFQMC1_RadioButton.TabStop = True
        Me.RFQMC1_RadioButton.Text = "厂家推荐"
        Me.RFQMC1_RadioButton.UseVisualStyleBackColor = True
        '
        'RFQMC2_RadioButton
        '
        Me.RFQMC2_RadioButton.AutoSize = True
        Me.RFQMC2_RadioButton.Location = New System.Drawing.Point(13, 25)
        Me.RFQMC2_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQMC2_RadioButton.Name = "RFQMC2_RadioButton"
        Me.RFQMC2_RadioButton.Size = New System.Drawing.Size(93, 17)
        Me.RFQMC2_RadioButton.TabIndex = 1
        Me.RFQMC2_RadioButton.Text = "脉冲和方向"
        Me.RFQMC2_RadioButton.UseVisualStyleBackColor = True
        '
        'RFQMC4_RadioButton
        '
        Me.RFQMC4_RadioButton.AutoSize = True
        Me.RFQMC4_RadioButton.Location = New System.Drawing.Point(13, 67)
        Me.RFQMC4_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQMC4_RadioButton.Name = "RFQMC4_RadioButton"
        Me.RFQMC4_RadioButton.Size = New System.Drawing.Size(80, 17)
        Me.RFQMC4_RadioButton.TabIndex = 3
        Me.RFQMC4_RadioButton.Text = "网络模式"
        Me.RFQMC4_RadioButton.UseVisualStyleBackColor = True
        '
        'RFQMC3_RadioButton
        '
        Me.RFQMC3_RadioButton.AutoSize = True
        Me.RFQMC3_RadioButton.Location = New System.Drawing.Point(13, 46)
        Me.RFQMC3_RadioButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQMC3_RadioButton.Name = "RFQMC3_RadioButton"
        Me.RFQMC3_RadioButton.Size = New System.Drawing.Size(127, 17)
        Me.RFQMC3_RadioButton.TabIndex = 2
        Me.RFQMC3_RadioButton.Text = "模拟电流 / 速度"
        Me.RFQMC3_RadioButton.UseVisualStyleBackColor = True
        '
        'RFQMotor_CheckBox
        '
        Me.RFQMotor_CheckBox.AutoSize = True
        Me.RFQMotor_CheckBox.Location = New System.Drawing.Point(6, 18)
        Me.RFQMotor_CheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RFQMotor_CheckBox.Name = "RFQMotor_CheckBox"
        Me.RFQMotor_CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.RFQMotor_CheckBox.TabIndex = 0
        Me.RFQMotor_CheckBox.Text = "电机"
        Me.RFQMotor_CheckBox.UseVisualStyleBackColor = True
        '
        'delete_Button
        '
        Me.delete_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.delete_Button.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
    End Sub


End Class
