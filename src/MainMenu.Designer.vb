<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        Me.Catalog = New System.Windows.Forms.Button()
        Me.MotorSizer_Button = New System.Windows.Forms.Button()
        Me.RotaryCatalog_Button = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Catalog
        '
        Me.Catalog.Location = New System.Drawing.Point(12, 58)
        Me.Catalog.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Catalog.Name = "Catalog"
        Me.Catalog.Size = New System.Drawing.Size(95, 26)
        Me.Catalog.TabIndex = 0
        Me.Catalog.Text = "Linear Catalog"
        Me.Catalog.UseVisualStyleBackColor = True
        '
        'MotorSizer_Button
        '
        Me.MotorSizer_Button.Location = New System.Drawing.Point(12, 95)
        Me.MotorSizer_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MotorSizer_Button.Name = "MotorSizer_Button"
        Me.MotorSizer_Button.Size = New System.Drawing.Size(95, 26)
        Me.MotorSizer_Button.TabIndex = 1
        Me.MotorSizer_Button.Text = "Motor Sizer"
        Me.MotorSizer_Button.UseVisualStyleBackColor = True
        '
        'RotaryCatalog_Button
        '
        Me.RotaryCatalog_Button.Location = New System.Drawing.Point(12, 19)
        Me.RotaryCatalog_Button.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RotaryCatalog_Button.Name = "RotaryCatalog_Button"
        Me.RotaryCatalog_Button.Size = New System.Drawing.Size(95, 26)
        Me.RotaryCatalog_Button.TabIndex = 2
        Me.RotaryCatalog_Button.Text = "Rotary Catalog"
        Me.RotaryCatalog_Button.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(116, 36)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(19, 18)
        Me.Label71.TabIndex = 776
        Me.Label71.Text = "©"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(116, 19)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(84, 13)
        Me.Label58.TabIndex = 777
        Me.Label58.Text = "Version 2.2"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(132, 36)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(126, 13)
        Me.Label72.TabIndex = 778
        Me.Label72.Text = "Copyright SYSTEMS"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(116, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 13)
        Me.Label1.TabIndex = 779
        Me.Label1.Text = "Programmed By Systems"
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 263)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.RotaryCatalog_Button)
        Me.Controls.Add(Me.MotorSizer_Button)
        Me.Controls.Add(Me.Catalog)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "MainMenu"
        Me.Text = "Main Menu v2.2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Catalog As System.Windows.Forms.Button
    Friend WithEvents MotorSizer_Button As System.Windows.Forms.Button
    Friend WithEvents RotaryCatalog_Button As System.Windows.Forms.Button
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
