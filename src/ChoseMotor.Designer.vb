<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChoseMotor
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbSuperSonic = New System.Windows.Forms.RadioButton()
        Me.rbVoice = New System.Windows.Forms.RadioButton()
        Me.rbAcm = New System.Windows.Forms.RadioButton()
        Me.rbAum = New System.Windows.Forms.RadioButton()
        Me.gbCoolMethod = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.gbEnvirment = New System.Windows.Forms.GroupBox()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.gbRunMethod = New System.Windows.Forms.GroupBox()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.gbStructure = New System.Windows.Forms.GroupBox()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.gbContactUS = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.gbCoolMethod.SuspendLayout()
        Me.gbEnvirment.SuspendLayout()
        Me.gbRunMethod.SuspendLayout()
        Me.gbStructure.SuspendLayout()
        Me.gbContactUS.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSuperSonic)
        Me.GroupBox1.Controls.Add(Me.rbVoice)
        Me.GroupBox1.Controls.Add(Me.rbAcm)
        Me.GroupBox1.Controls.Add(Me.rbAum)
        Me.GroupBox1.Location = New System.Drawing.Point(87, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 460)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "电机类型"
        '
        'rbSuperSonic
        '
        Me.rbSuperSonic.AutoSize = True
        Me.rbSuperSonic.Location = New System.Drawing.Point(60, 389)
        Me.rbSuperSonic.Name = "rbSuperSonic"
        Me.rbSuperSonic.Size = New System.Drawing.Size(103, 19)
        Me.rbSuperSonic.TabIndex = 0
        Me.rbSuperSonic.TabStop = True
        Me.rbSuperSonic.Text = "超声波电机"
        Me.rbSuperSonic.UseVisualStyleBackColor = True
        '
        'rbVoice
        '
        Me.rbVoice.AutoSize = True
        Me.rbVoice.Location = New System.Drawing.Point(60, 283)
        Me.rbVoice.Name = "rbVoice"
        Me.rbVoice.Size = New System.Drawing.Size(88, 19)
        Me.rbVoice.TabIndex = 0
        Me.rbVoice.TabStop = True
        Me.rbVoice.Text = "音圈电机"
        Me.rbVoice.UseVisualStyleBackColor = True
        '
        'rbAcm
        '
        Me.rbAcm.AutoSize = True
        Me.rbAcm.Location = New System.Drawing.Point(60, 176)
        Me.rbAcm.Name = "rbAcm"
        Me.rbAcm.Size = New System.Drawing.Size(133, 19)
        Me.rbAcm.TabIndex = 0
        Me.rbAcm.TabStop = True
        Me.rbAcm.Text = "有铁芯直线电机"
        Me.rbAcm.UseVisualStyleBackColor = True
        '
        'rbAum
        '
        Me.rbAum.AutoSize = True
        Me.rbAum.Location = New System.Drawing.Point(60, 56)
        Me.rbAum.Name = "rbAum"
        Me.rbAum.Size = New System.Drawing.Size(133, 19)
        Me.rbAum.TabIndex = 0
        Me.rbAum.TabStop = True
        Me.rbAum.Text = "无铁芯直线电机"
        Me.rbAum.UseVisualStyleBackColor = True
        '
        'gbCoolMethod
        '
        Me.gbCoolMethod.Controls.Add(Me.RadioButton7)
        Me.gbCoolMethod.Controls.Add(Me.RadioButton6)
        Me.gbCoolMethod.Controls.Add(Me.RadioButton5)
        Me.gbCoolMethod.Location = New System.Drawing.Point(340, 59)
        Me.gbCoolMethod.Name = "gbCoolMethod"
        Me.gbCoolMethod.Size = New System.Drawing.Size(533, 81)
        Me.gbCoolMethod.TabIndex = 1
        Me.gbCoolMethod.TabStop = False
        Me.gbCoolMethod.Text = "冷却方式"
        Me.gbCoolMethod.Visible = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(312, 46)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "水冷"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(165, 46)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "气冷"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(41, 46)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "普通"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'gbEnvirment
        '
        Me.gbEnvirment.Controls.Add(Me.RadioButton10)
        Me.gbEnvirment.Controls.Add(Me.RadioButton9)
        Me.gbEnvirment.Controls.Add(Me.RadioButton8)
        Me.gbEnvirment.Location = New System.Drawing.Point(340, 157)
        Me.gbEnvirment.Name = "gbEnvirment"
        Me.gbEnvirment.Size = New System.Drawing.Size(533, 81)
        Me.gbEnvirment.TabIndex = 1
        Me.gbEnvirment.TabStop = False
        Me.gbEnvirment.Text = "使用环境"
        Me.gbEnvirment.Visible = False
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(312, 35)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "真空"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(165, 35)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(141, 19)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "机床（油/腐蚀）"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(41, 35)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(118, 19)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "普通（洁净）"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'gbRunMethod
        '
        Me.gbRunMethod.Controls.Add(Me.RadioButton12)
        Me.gbRunMethod.Controls.Add(Me.RadioButton11)
        Me.gbRunMethod.Location = New System.Drawing.Point(340, 254)
        Me.gbRunMethod.Name = "gbRunMethod"
        Me.gbRunMethod.Size = New System.Drawing.Size(533, 81)
        Me.gbRunMethod.TabIndex = 1
        Me.gbRunMethod.TabStop = False
        Me.gbRunMethod.Text = "运行方式"
        Me.gbRunMethod.Visible = False
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(165, 34)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(73, 19)
        Me.RadioButton12.TabIndex = 1
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "圆弧型"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(41, 34)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "直线"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'gbStructure
        '
        Me.gbStructure.Controls.Add(Me.RadioButton15)
        Me.gbStructure.Controls.Add(Me.RadioButton13)
        Me.gbStructure.Controls.Add(Me.RadioButton14)
        Me.gbStructure.Location = New System.Drawing.Point(340, 351)
        Me.gbStructure.Name = "gbStructure"
        Me.gbStructure.Size = New System.Drawing.Size(533, 81)
        Me.gbStructure.TabIndex = 1
        Me.gbStructure.TabStop = False
        Me.gbStructure.Text = "结构方式"
        Me.gbStructure.Visible = False
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(313, 34)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(133, 19)
        Me.RadioButton15.TabIndex = 1
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "圆弧形音圈电机"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(189, 34)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(118, 19)
        Me.RadioButton13.TabIndex = 1
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "方形音圈电机"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(41, 34)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(133, 19)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "圆柱形音圈电机"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'gbContactUS
        '
        Me.gbContactUS.Controls.Add(Me.Label4)
        Me.gbContactUS.Controls.Add(Me.Label3)
        Me.gbContactUS.Controls.Add(Me.Label2)
        Me.gbContactUS.Controls.Add(Me.Label1)
        Me.gbContactUS.Location = New System.Drawing.Point(340, 438)
        Me.gbContactUS.Name = "gbContactUS"
        Me.gbContactUS.Size = New System.Drawing.Size(533, 81)
        Me.gbContactUS.TabIndex = 2
        Me.gbContactUS.TabStop = False
        Me.gbContactUS.Text = "联系我们"
        Me.gbContactUS.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(104, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(223, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "service@motor-vendor.example"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(104, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "000-00000000"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(38, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "邮箱："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "电话："
        '
        'ChoseMotor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 532)
        Me.Controls.Add(Me.gbContactUS)
        Me.Controls.Add(Me.gbStructure)
        Me.Controls.Add(Me.gbRunMethod)
        Me.Controls.Add(Me.gbEnvirment)
        Me.Controls.Add(Me.gbCoolMethod)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ChoseMotor"
        Me.Text = "电机筛选"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbCoolMethod.ResumeLayout(False)
        Me.gbCoolMethod.PerformLayout()
        Me.gbEnvirment.ResumeLayout(False)
        Me.gbEnvirment.PerformLayout()
        Me.gbRunMethod.ResumeLayout(False)
        Me.gbRunMethod.PerformLayout()
        Me.gbStructure.ResumeLayout(False)
        Me.gbStructure.PerformLayout()
        Me.gbContactUS.ResumeLayout(False)
        Me.gbContactUS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSuperSonic As System.Windows.Forms.RadioButton
    Friend WithEvents rbVoice As System.Windows.Forms.RadioButton
    Friend WithEvents rbAcm As System.Windows.Forms.RadioButton
    Friend WithEvents rbAum As System.Windows.Forms.RadioButton
    Friend WithEvents gbCoolMethod As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents gbEnvirment As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents gbRunMethod As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents gbStructure As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents gbContactUS As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
