<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rotary_Catalog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rotary_Catalog))
        Me.Delete_Button = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.Not_Save = New System.Windows.Forms.Button()
        Me.Edit_Button = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.RRotorInertia_TextBox = New System.Windows.Forms.TextBox()
        Me.RMaximumSpeed_TextBox = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.RPhaseResistance_TextBox = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.RPhaseInductance_TextBox = New System.Windows.Forms.TextBox()
        Me.RPeakCurrent_TextBox = New System.Windows.Forms.TextBox()
        Me.RContinuousCurrent_TextBox = New System.Windows.Forms.TextBox()
        Me.RBackEMFConstant_TextBox = New System.Windows.Forms.TextBox()
        Me.RTorqueConstant_TextBox = New System.Windows.Forms.TextBox()
        Me.RMotorConstant_TextBox = New System.Windows.Forms.TextBox()
        Me.RPeakTorque_TextBox = New System.Windows.Forms.TextBox()
        Me.RContinuousTorque_TextBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.RMaximumMomentLoad_TextBox = New System.Windows.Forms.TextBox()
        Me.RMaximumAxialLoad_TextBox = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RResolution_TextBox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RNumberOfPoles_TextBox = New System.Windows.Forms.TextBox()
        Me.RHeight_TextBox = New System.Windows.Forms.TextBox()
        Me.RDiameter_TextBox = New System.Windows.Forms.TextBox()
        Me.RMass_TextBox = New System.Windows.Forms.TextBox()
        Me.RAxialRunOut_TextBox = New System.Windows.Forms.TextBox()
        Me.RRadialRunOut_TextBox = New System.Windows.Forms.TextBox()
        Me.RRepeatability_TextBox = New System.Windows.Forms.TextBox()
        Me.RAccuracy_TextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RAxialRunOut = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.W = New System.Windows.Forms.Label()
        Me.RPeakPower_TextBox = New System.Windows.Forms.TextBox()
        Me.RContinuousPower_TextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Delete_Button
        '
        Me.Delete_Button.Location = New System.Drawing.Point(233, 14)
        Me.Delete_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Delete_Button.Name = "Delete_Button"
        Me.Delete_Button.Size = New System.Drawing.Size(91, 25)
        Me.Delete_Button.TabIndex = 231
        Me.Delete_Button.Text = "Delete"
        Me.Delete_Button.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(163, 92)
        Me.AddButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(91, 25)
        Me.AddButton.TabIndex = 230
        Me.AddButton.Text = "Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Location = New System.Drawing.Point(59, 92)
        Me.Save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(84, 25)
        Me.Save.TabIndex = 229
        Me.Save.Text = "Save"
        Me.Save.UseVisualStyleBackColor = True
        '
        'Not_Save
        '
        Me.Not_Save.Location = New System.Drawing.Point(163, 54)
        Me.Not_Save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Not_Save.Name = "Not_Save"
        Me.Not_Save.Size = New System.Drawing.Size(91, 24)
        Me.Not_Save.TabIndex = 228
        Me.Not_Save.Text = "Restore"
        Me.Not_Save.UseVisualStyleBackColor = True
        '
        'Edit_Button
        '
        Me.Edit_Button.Location = New System.Drawing.Point(59, 54)
        Me.Edit_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Edit_Button.Name = "Edit_Button"
        Me.Edit_Button.Size = New System.Drawing.Size(84, 25)
        Me.Edit_Button.TabIndex = 227
        Me.Edit_Button.Text = "Edit"
        Me.Edit_Button.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(56, 14)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(145, 23)
        Me.ComboBox1.TabIndex = 226
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 3)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(89, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(4, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 27)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(635, 481)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(195, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(721, 172)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 17)
        Me.Label8.TabIndex = 270
        Me.Label8.Text = "Nm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(721, 145)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 17)
        Me.Label7.TabIndex = 269
        Me.Label7.Text = "N"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(337, 405)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(46, 17)
        Me.Label68.TabIndex = 268
        Me.Label68.Text = "kgm2"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(337, 380)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 17)
        Me.Label67.TabIndex = 267
        Me.Label67.Text = "rpm"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(337, 354)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(46, 17)
        Me.Label66.TabIndex = 266
        Me.Label66.Text = "ohms"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(337, 329)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(31, 17)
        Me.Label65.TabIndex = 265
        Me.Label65.Text = "mH"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(337, 303)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(18, 17)
        Me.Label64.TabIndex = 264
        Me.Label64.Text = "A"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(337, 278)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(18, 17)
        Me.Label63.TabIndex = 263
        Me.Label63.Text = "A"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(337, 253)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(50, 17)
        Me.Label62.TabIndex = 262
        Me.Label62.Text = "V/rpm"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(337, 225)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(46, 17)
        Me.Label61.TabIndex = 261
        Me.Label61.Text = "Nm/A"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(337, 198)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(90, 17)
        Me.Label60.TabIndex = 260
        Me.Label60.Text = "N/ SqRt(W)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(337, 174)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(31, 17)
        Me.Label59.TabIndex = 259
        Me.Label59.Text = "Nm"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(337, 149)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(31, 17)
        Me.Label58.TabIndex = 258
        Me.Label58.Text = "Nm"
        '
        'RRotorInertia_TextBox
        '
        Me.RRotorInertia_TextBox.Location = New System.Drawing.Point(233, 399)
        Me.RRotorInertia_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RRotorInertia_TextBox.Name = "RRotorInertia_TextBox"
        Me.RRotorInertia_TextBox.ReadOnly = True
        Me.RRotorInertia_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RRotorInertia_TextBox.TabIndex = 255
        Me.RRotorInertia_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RMaximumSpeed_TextBox
        '
        Me.RMaximumSpeed_TextBox.Location = New System.Drawing.Point(233, 374)
        Me.RMaximumSpeed_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RMaximumSpeed_TextBox.Name = "RMaximumSpeed_TextBox"
        Me.RMaximumSpeed_TextBox.ReadOnly = True
        Me.RMaximumSpeed_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RMaximumSpeed_TextBox.TabIndex = 254
        Me.RMaximumSpeed_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(52, 403)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(111, 15)
        Me.Label55.TabIndex = 251
        Me.Label55.Text = "Rotor Inertia"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(52, 377)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(111, 15)
        Me.Label54.TabIndex = 250
        Me.Label54.Text = "Maximum Speed"
        '
        'RPhaseResistance_TextBox
        '
        Me.RPhaseResistance_TextBox.Location = New System.Drawing.Point(233, 348)
        Me.RPhaseResistance_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RPhaseResistance_TextBox.Name = "RPhaseResistance_TextBox"
        Me.RPhaseResistance_TextBox.ReadOnly = True
        Me.RPhaseResistance_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RPhaseResistance_TextBox.TabIndex = 249
        Me.RPhaseResistance_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(51, 352)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(135, 15)
        Me.Label53.TabIndex = 248
        Me.Label53.Text = "Phase resistance"
        '
        'RPhaseInductance_TextBox
        '
        Me.RPhaseInductance_TextBox.Location = New System.Drawing.Point(233, 323)
        Me.RPhaseInductance_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RPhaseInductance_TextBox.Name = "RPhaseInductance_TextBox"
        Me.RPhaseInductance_TextBox.ReadOnly = True
        Me.RPhaseInductance_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RPhaseInductance_TextBox.TabIndex = 247
        Me.RPhaseInductance_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RPeakCurrent_TextBox
        '
        Me.RPeakCurrent_TextBox.Location = New System.Drawing.Point(233, 298)
        Me.RPeakCurrent_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RPeakCurrent_TextBox.Name = "RPeakCurrent_TextBox"
        Me.RPeakCurrent_TextBox.ReadOnly = True
        Me.RPeakCurrent_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RPeakCurrent_TextBox.TabIndex = 246
        Me.RPeakCurrent_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RContinuousCurrent_TextBox
        '
        Me.RContinuousCurrent_TextBox.Location = New System.Drawing.Point(233, 272)
        Me.RContinuousCurrent_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RContinuousCurrent_TextBox.Name = "RContinuousCurrent_TextBox"
        Me.RContinuousCurrent_TextBox.ReadOnly = True
        Me.RContinuousCurrent_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RContinuousCurrent_TextBox.TabIndex = 245
        Me.RContinuousCurrent_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RBackEMFConstant_TextBox
        '
        Me.RBackEMFConstant_TextBox.Location = New System.Drawing.Point(233, 247)
        Me.RBackEMFConstant_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RBackEMFConstant_TextBox.Name = "RBackEMFConstant_TextBox"
        Me.RBackEMFConstant_TextBox.ReadOnly = True
        Me.RBackEMFConstant_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RBackEMFConstant_TextBox.TabIndex = 244
        Me.RBackEMFConstant_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RTorqueConstant_TextBox
        '
        Me.RTorqueConstant_TextBox.Location = New System.Drawing.Point(233, 222)
        Me.RTorqueConstant_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RTorqueConstant_TextBox.Name = "RTorqueConstant_TextBox"
        Me.RTorqueConstant_TextBox.ReadOnly = True
        Me.RTorqueConstant_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RTorqueConstant_TextBox.TabIndex = 243
        Me.RTorqueConstant_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RMotorConstant_TextBox
        '
        Me.RMotorConstant_TextBox.Location = New System.Drawing.Point(233, 196)
        Me.RMotorConstant_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RMotorConstant_TextBox.Name = "RMotorConstant_TextBox"
        Me.RMotorConstant_TextBox.ReadOnly = True
        Me.RMotorConstant_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RMotorConstant_TextBox.TabIndex = 242
        Me.RMotorConstant_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RPeakTorque_TextBox
        '
        Me.RPeakTorque_TextBox.Location = New System.Drawing.Point(233, 171)
        Me.RPeakTorque_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RPeakTorque_TextBox.Name = "RPeakTorque_TextBox"
        Me.RPeakTorque_TextBox.ReadOnly = True
        Me.RPeakTorque_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RPeakTorque_TextBox.TabIndex = 241
        Me.RPeakTorque_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RContinuousTorque_TextBox
        '
        Me.RContinuousTorque_TextBox.Location = New System.Drawing.Point(233, 145)
        Me.RContinuousTorque_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RContinuousTorque_TextBox.Name = "RContinuousTorque_TextBox"
        Me.RContinuousTorque_TextBox.ReadOnly = True
        Me.RContinuousTorque_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RContinuousTorque_TextBox.TabIndex = 240
        Me.RContinuousTorque_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(51, 327)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(135, 15)
        Me.Label52.TabIndex = 239
        Me.Label52.Text = "Phase Inductance"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(52, 301)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(103, 15)
        Me.Label51.TabIndex = 238
        Me.Label51.Text = "Peak Current"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(52, 276)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(151, 15)
        Me.Label50.TabIndex = 237
        Me.Label50.Text = "Continuous Current"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(52, 250)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(143, 15)
        Me.Label49.TabIndex = 236
        Me.Label49.Text = "Back EMF Constant"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(52, 225)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(127, 15)
        Me.Label48.TabIndex = 235
        Me.Label48.Text = "Torque Constant"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(52, 200)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(119, 15)
        Me.Label47.TabIndex = 234
        Me.Label47.Text = "Motor Constant"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(52, 174)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(95, 15)
        Me.Label46.TabIndex = 233
        Me.Label46.Text = "Peak Torque"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(51, 149)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(143, 15)
        Me.Label45.TabIndex = 232
        Me.Label45.Text = "Continuous Torque"
        '
        'RMaximumMomentLoad_TextBox
        '
        Me.RMaximumMomentLoad_TextBox.Location = New System.Drawing.Point(617, 168)
        Me.RMaximumMomentLoad_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RMaximumMomentLoad_TextBox.Name = "RMaximumMomentLoad_TextBox"
        Me.RMaximumMomentLoad_TextBox.ReadOnly = True
        Me.RMaximumMomentLoad_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RMaximumMomentLoad_TextBox.TabIndex = 257
        Me.RMaximumMomentLoad_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RMaximumAxialLoad_TextBox
        '
        Me.RMaximumAxialLoad_TextBox.Location = New System.Drawing.Point(617, 142)
        Me.RMaximumAxialLoad_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RMaximumAxialLoad_TextBox.Name = "RMaximumAxialLoad_TextBox"
        Me.RMaximumAxialLoad_TextBox.ReadOnly = True
        Me.RMaximumAxialLoad_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RMaximumAxialLoad_TextBox.TabIndex = 256
        Me.RMaximumAxialLoad_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(435, 145)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(151, 15)
        Me.Label56.TabIndex = 252
        Me.Label56.Text = "Maximum Axial Load"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(435, 172)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(159, 15)
        Me.Label57.TabIndex = 253
        Me.Label57.Text = "Maximum Moment Load"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(721, 404)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 17)
        Me.Label5.TabIndex = 305
        Me.Label5.Text = "cnt/rev"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(721, 378)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 17)
        Me.Label6.TabIndex = 304
        Me.Label6.Text = "poles"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(721, 353)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 17)
        Me.Label9.TabIndex = 303
        Me.Label9.Text = "mm"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(721, 328)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 17)
        Me.Label10.TabIndex = 302
        Me.Label10.Text = "mm"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(721, 302)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 17)
        Me.Label11.TabIndex = 301
        Me.Label11.Text = "kg"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(721, 275)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 17)
        Me.Label12.TabIndex = 300
        Me.Label12.Text = "um"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(721, 249)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 17)
        Me.Label13.TabIndex = 299
        Me.Label13.Text = "um"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(721, 224)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 17)
        Me.Label14.TabIndex = 298
        Me.Label14.Text = "arcsec"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(721, 198)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 17)
        Me.Label15.TabIndex = 297
        Me.Label15.Text = "arcsec"
        '
        'RResolution_TextBox
        '
        Me.RResolution_TextBox.Location = New System.Drawing.Point(617, 398)
        Me.RResolution_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RResolution_TextBox.Name = "RResolution_TextBox"
        Me.RResolution_TextBox.ReadOnly = True
        Me.RResolution_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RResolution_TextBox.TabIndex = 288
        Me.RResolution_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(435, 402)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 15)
        Me.Label18.TabIndex = 287
        Me.Label18.Text = "Resolution"
        '
        'RNumberOfPoles_TextBox
        '
        Me.RNumberOfPoles_TextBox.Location = New System.Drawing.Point(617, 373)
        Me.RNumberOfPoles_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RNumberOfPoles_TextBox.Name = "RNumberOfPoles_TextBox"
        Me.RNumberOfPoles_TextBox.ReadOnly = True
        Me.RNumberOfPoles_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RNumberOfPoles_TextBox.TabIndex = 286
        Me.RNumberOfPoles_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RHeight_TextBox
        '
        Me.RHeight_TextBox.Location = New System.Drawing.Point(617, 347)
        Me.RHeight_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RHeight_TextBox.Name = "RHeight_TextBox"
        Me.RHeight_TextBox.ReadOnly = True
        Me.RHeight_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RHeight_TextBox.TabIndex = 285
        Me.RHeight_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RDiameter_TextBox
        '
        Me.RDiameter_TextBox.Location = New System.Drawing.Point(617, 322)
        Me.RDiameter_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RDiameter_TextBox.Name = "RDiameter_TextBox"
        Me.RDiameter_TextBox.ReadOnly = True
        Me.RDiameter_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RDiameter_TextBox.TabIndex = 284
        Me.RDiameter_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RMass_TextBox
        '
        Me.RMass_TextBox.Location = New System.Drawing.Point(617, 297)
        Me.RMass_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RMass_TextBox.Name = "RMass_TextBox"
        Me.RMass_TextBox.ReadOnly = True
        Me.RMass_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RMass_TextBox.TabIndex = 283
        Me.RMass_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RAxialRunOut_TextBox
        '
        Me.RAxialRunOut_TextBox.Location = New System.Drawing.Point(617, 271)
        Me.RAxialRunOut_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RAxialRunOut_TextBox.Name = "RAxialRunOut_TextBox"
        Me.RAxialRunOut_TextBox.ReadOnly = True
        Me.RAxialRunOut_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RAxialRunOut_TextBox.TabIndex = 282
        Me.RAxialRunOut_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RRadialRunOut_TextBox
        '
        Me.RRadialRunOut_TextBox.Location = New System.Drawing.Point(617, 246)
        Me.RRadialRunOut_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RRadialRunOut_TextBox.Name = "RRadialRunOut_TextBox"
        Me.RRadialRunOut_TextBox.ReadOnly = True
        Me.RRadialRunOut_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RRadialRunOut_TextBox.TabIndex = 281
        Me.RRadialRunOut_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RRepeatability_TextBox
        '
        Me.RRepeatability_TextBox.Location = New System.Drawing.Point(617, 220)
        Me.RRepeatability_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RRepeatability_TextBox.Name = "RRepeatability_TextBox"
        Me.RRepeatability_TextBox.ReadOnly = True
        Me.RRepeatability_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RRepeatability_TextBox.TabIndex = 280
        Me.RRepeatability_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RAccuracy_TextBox
        '
        Me.RAccuracy_TextBox.Location = New System.Drawing.Point(617, 195)
        Me.RAccuracy_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RAccuracy_TextBox.Name = "RAccuracy_TextBox"
        Me.RAccuracy_TextBox.ReadOnly = True
        Me.RAccuracy_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RAccuracy_TextBox.TabIndex = 279
        Me.RAccuracy_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(435, 376)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 15)
        Me.Label19.TabIndex = 278
        Me.Label19.Text = "Number of Poles"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(436, 351)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 15)
        Me.Label20.TabIndex = 277
        Me.Label20.Text = "Height"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(436, 325)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 15)
        Me.Label21.TabIndex = 276
        Me.Label21.Text = "Diameter"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(436, 300)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 15)
        Me.Label22.TabIndex = 275
        Me.Label22.Text = "Mass"
        '
        'RAxialRunOut
        '
        Me.RAxialRunOut.AutoSize = True
        Me.RAxialRunOut.Location = New System.Drawing.Point(436, 275)
        Me.RAxialRunOut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RAxialRunOut.Name = "RAxialRunOut"
        Me.RAxialRunOut.Size = New System.Drawing.Size(111, 15)
        Me.RAxialRunOut.TabIndex = 274
        Me.RAxialRunOut.Text = "Axial Run Out"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(436, 249)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(119, 15)
        Me.Label24.TabIndex = 273
        Me.Label24.Text = "Radial Run Out"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(436, 224)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(111, 15)
        Me.Label25.TabIndex = 272
        Me.Label25.Text = "Repeatability"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(435, 198)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 15)
        Me.Label26.TabIndex = 271
        Me.Label26.Text = "Accuracy"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(337, 457)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 17)
        Me.Label1.TabIndex = 311
        Me.Label1.Text = "W"
        '
        'W
        '
        Me.W.AutoSize = True
        Me.W.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W.Location = New System.Drawing.Point(337, 432)
        Me.W.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.W.Name = "W"
        Me.W.Size = New System.Drawing.Size(22, 17)
        Me.W.TabIndex = 310
        Me.W.Text = "W"
        '
        'RPeakPower_TextBox
        '
        Me.RPeakPower_TextBox.Location = New System.Drawing.Point(233, 451)
        Me.RPeakPower_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RPeakPower_TextBox.Name = "RPeakPower_TextBox"
        Me.RPeakPower_TextBox.ReadOnly = True
        Me.RPeakPower_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RPeakPower_TextBox.TabIndex = 309
        Me.RPeakPower_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RContinuousPower_TextBox
        '
        Me.RContinuousPower_TextBox.Location = New System.Drawing.Point(233, 426)
        Me.RContinuousPower_TextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RContinuousPower_TextBox.Name = "RContinuousPower_TextBox"
        Me.RContinuousPower_TextBox.ReadOnly = True
        Me.RContinuousPower_TextBox.Size = New System.Drawing.Size(95, 25)
        Me.RContinuousPower_TextBox.TabIndex = 308
        Me.RContinuousPower_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(52, 455)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 307
        Me.Label3.Text = "Peak Power"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(52, 429)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 15)
        Me.Label4.TabIndex = 306
        Me.Label4.Text = "Continuous Power"
        '
        'Rotary_Catalog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(845, 528)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.W)
        Me.Controls.Add(Me.RPeakPower_TextBox)
        Me.Controls.Add(Me.RContinuousPower_TextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.RResolution_TextBox)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.RNumberOfPoles_TextBox)
        Me.Controls.Add(Me.RHeight_TextBox)
        Me.Controls.Add(Me.RDiameter_TextBox)
        Me.Controls.Add(Me.RMass_TextBox)
        Me.Controls.Add(Me.RAxialRunOut_TextBox)
        Me.Controls.Add(Me.RRadialRunOut_TextBox)
        Me.Controls.Add(Me.RRepeatability_TextBox)
        Me.Controls.Add(Me.RAccuracy_TextBox)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RAxialRunOut)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.RRotorInertia_TextBox)
        Me.Controls.Add(Me.RMaximumSpeed_TextBox)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.RPhaseResistance_TextBox)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.RPhaseInductance_TextBox)
        Me.Controls.Add(Me.RPeakCurrent_TextBox)
        Me.Controls.Add(Me.RContinuousCurrent_TextBox)
        Me.Controls.Add(Me.RBackEMFConstant_TextBox)
        Me.Controls.Add(Me.RTorqueConstant_TextBox)
        Me.Controls.Add(Me.RMotorConstant_TextBox)
        Me.Controls.Add(Me.RPeakTorque_TextBox)
        Me.Controls.Add(Me.RContinuousTorque_TextBox)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.RMaximumMomentLoad_TextBox)
        Me.Controls.Add(Me.RMaximumAxialLoad_TextBox)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Delete_Button)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.Not_Save)
        Me.Controls.Add(Me.Edit_Button)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rotary_Catalog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rotary Catalog v2.1.1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Delete_Button As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents Not_Save As System.Windows.Forms.Button
    Friend WithEvents Edit_Button As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents RRotorInertia_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RMaximumSpeed_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents RPhaseResistance_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents RPhaseInductance_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RPeakCurrent_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RContinuousCurrent_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RBackEMFConstant_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RTorqueConstant_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RMotorConstant_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RPeakTorque_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RContinuousTorque_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents RMaximumMomentLoad_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RMaximumAxialLoad_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RResolution_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RNumberOfPoles_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RHeight_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RDiameter_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RMass_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RAxialRunOut_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RRadialRunOut_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RRepeatability_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RAccuracy_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RAxialRunOut As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents W As System.Windows.Forms.Label
    Friend WithEvents RPeakPower_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RContinuousPower_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
