<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Catalogue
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Catalogue))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CoilLengthB = New System.Windows.Forms.TextBox()
        Me.CoilWeightB = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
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
        Me.PeakPower = New System.Windows.Forms.TextBox()
        Me.ContinuousPower = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PhaseResistance = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PhaseInductance = New System.Windows.Forms.TextBox()
        Me.PeakCurrent = New System.Windows.Forms.TextBox()
        Me.ContinuousCurrent = New System.Windows.Forms.TextBox()
        Me.BackEMFConstant = New System.Windows.Forms.TextBox()
        Me.ForceConstant = New System.Windows.Forms.TextBox()
        Me.MotorConstant = New System.Windows.Forms.TextBox()
        Me.PeakForce = New System.Windows.Forms.TextBox()
        Me.ContinuousForce = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CoilLengthA = New System.Windows.Forms.TextBox()
        Me.CoilWeightA = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Edit_Button = New System.Windows.Forms.Button()
        Me.Not_Save = New System.Windows.Forms.Button()
        Me.Save = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Delete_Button = New System.Windows.Forms.Button()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.Motor_Type_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(51, 47)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(145, 23)
        Me.ComboBox1.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(392, 426)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 17)
        Me.Label9.TabIndex = 180
        Me.Label9.Text = "B series"
        '
        'CoilLengthB
        '
        Me.CoilLengthB.Location = New System.Drawing.Point(396, 474)
        Me.CoilLengthB.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CoilLengthB.Name = "CoilLengthB"
        Me.CoilLengthB.ReadOnly = True
        Me.CoilLengthB.Size = New System.Drawing.Size(97, 25)
        Me.CoilLengthB.TabIndex = 179
        Me.CoilLengthB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CoilWeightB
        '
        Me.CoilWeightB.Location = New System.Drawing.Point(396, 448)
        Me.CoilWeightB.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CoilWeightB.Name = "CoilWeightB"
        Me.CoilWeightB.ReadOnly = True
        Me.CoilWeightB.Size = New System.Drawing.Size(97, 25)
        Me.CoilWeightB.TabIndex = 178
        Me.CoilWeightB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(503, 478)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(32, 17)
        Me.Label70.TabIndex = 177
        Me.Label70.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(332, 479)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 17)
        Me.Label8.TabIndex = 175
        Me.Label8.Text = "mm"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(503, 451)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(17, 17)
        Me.Label69.TabIndex = 176
        Me.Label69.Text = "g"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(332, 452)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 17)
        Me.Label7.TabIndex = 174
        Me.Label7.Text = "g"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(332, 428)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(22, 17)
        Me.Label68.TabIndex = 173
        Me.Label68.Text = "W"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(332, 403)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(22, 17)
        Me.Label67.TabIndex = 172
        Me.Label67.Text = "W"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(332, 377)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(46, 17)
        Me.Label66.TabIndex = 171
        Me.Label66.Text = "ohms"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(332, 352)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(31, 17)
        Me.Label65.TabIndex = 170
        Me.Label65.Text = "mH"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(332, 327)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(47, 17)
        Me.Label64.TabIndex = 169
        Me.Label64.Text = "Amps"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(332, 301)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(47, 17)
        Me.Label63.TabIndex = 168
        Me.Label63.Text = "Amps"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(332, 276)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(60, 17)
        Me.Label62.TabIndex = 167
        Me.Label62.Text = "V/(m/s)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(332, 248)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(55, 17)
        Me.Label61.TabIndex = 166
        Me.Label61.Text = "N/Amp"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(332, 223)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(90, 17)
        Me.Label60.TabIndex = 165
        Me.Label60.Text = "N/ SqRt(W)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(332, 197)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 17)
        Me.Label59.TabIndex = 164
        Me.Label59.Text = "N"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(332, 172)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 17)
        Me.Label58.TabIndex = 163
        Me.Label58.Text = "N"
        '
        'PeakPower
        '
        Me.PeakPower.Location = New System.Drawing.Point(228, 422)
        Me.PeakPower.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PeakPower.Name = "PeakPower"
        Me.PeakPower.ReadOnly = True
        Me.PeakPower.Size = New System.Drawing.Size(95, 25)
        Me.PeakPower.TabIndex = 160
        Me.PeakPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousPower
        '
        Me.ContinuousPower.Location = New System.Drawing.Point(228, 397)
        Me.ContinuousPower.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ContinuousPower.Name = "ContinuousPower"
        Me.ContinuousPower.ReadOnly = True
        Me.ContinuousPower.Size = New System.Drawing.Size(95, 25)
        Me.ContinuousPower.TabIndex = 159
        Me.ContinuousPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(47, 426)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(87, 15)
        Me.Label55.TabIndex = 156
        Me.Label55.Text = "Peak Power"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(47, 400)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(135, 15)
        Me.Label54.TabIndex = 155
        Me.Label54.Text = "Continuous Power"
        '
        'PhaseResistance
        '
        Me.PhaseResistance.Location = New System.Drawing.Point(228, 372)
        Me.PhaseResistance.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PhaseResistance.Name = "PhaseResistance"
        Me.PhaseResistance.ReadOnly = True
        Me.PhaseResistance.Size = New System.Drawing.Size(95, 25)
        Me.PhaseResistance.TabIndex = 154
        Me.PhaseResistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(45, 375)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(135, 15)
        Me.Label53.TabIndex = 153
        Me.Label53.Text = "Phase resistance"
        '
        'PhaseInductance
        '
        Me.PhaseInductance.Location = New System.Drawing.Point(228, 346)
        Me.PhaseInductance.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PhaseInductance.Name = "PhaseInductance"
        Me.PhaseInductance.ReadOnly = True
        Me.PhaseInductance.Size = New System.Drawing.Size(95, 25)
        Me.PhaseInductance.TabIndex = 152
        Me.PhaseInductance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakCurrent
        '
        Me.PeakCurrent.Location = New System.Drawing.Point(228, 321)
        Me.PeakCurrent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PeakCurrent.Name = "PeakCurrent"
        Me.PeakCurrent.ReadOnly = True
        Me.PeakCurrent.Size = New System.Drawing.Size(95, 25)
        Me.PeakCurrent.TabIndex = 151
        Me.PeakCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousCurrent
        '
        Me.ContinuousCurrent.Location = New System.Drawing.Point(228, 295)
        Me.ContinuousCurrent.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ContinuousCurrent.Name = "ContinuousCurrent"
        Me.ContinuousCurrent.ReadOnly = True
        Me.ContinuousCurrent.Size = New System.Drawing.Size(95, 25)
        Me.ContinuousCurrent.TabIndex = 150
        Me.ContinuousCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackEMFConstant
        '
        Me.BackEMFConstant.Location = New System.Drawing.Point(228, 270)
        Me.BackEMFConstant.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BackEMFConstant.Name = "BackEMFConstant"
        Me.BackEMFConstant.ReadOnly = True
        Me.BackEMFConstant.Size = New System.Drawing.Size(95, 25)
        Me.BackEMFConstant.TabIndex = 149
        Me.BackEMFConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ForceConstant
        '
        Me.ForceConstant.Location = New System.Drawing.Point(228, 245)
        Me.ForceConstant.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ForceConstant.Name = "ForceConstant"
        Me.ForceConstant.ReadOnly = True
        Me.ForceConstant.Size = New System.Drawing.Size(95, 25)
        Me.ForceConstant.TabIndex = 148
        Me.ForceConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MotorConstant
        '
        Me.MotorConstant.Location = New System.Drawing.Point(228, 219)
        Me.MotorConstant.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MotorConstant.Name = "MotorConstant"
        Me.MotorConstant.ReadOnly = True
        Me.MotorConstant.Size = New System.Drawing.Size(95, 25)
        Me.MotorConstant.TabIndex = 147
        Me.MotorConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakForce
        '
        Me.PeakForce.Location = New System.Drawing.Point(228, 194)
        Me.PeakForce.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PeakForce.Name = "PeakForce"
        Me.PeakForce.ReadOnly = True
        Me.PeakForce.Size = New System.Drawing.Size(95, 25)
        Me.PeakForce.TabIndex = 146
        Me.PeakForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousForce
        '
        Me.ContinuousForce.Location = New System.Drawing.Point(228, 168)
        Me.ContinuousForce.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ContinuousForce.Name = "ContinuousForce"
        Me.ContinuousForce.ReadOnly = True
        Me.ContinuousForce.Size = New System.Drawing.Size(95, 25)
        Me.ContinuousForce.TabIndex = 145
        Me.ContinuousForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(45, 350)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(135, 15)
        Me.Label52.TabIndex = 144
        Me.Label52.Text = "Phase Inductance"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(47, 324)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(103, 15)
        Me.Label51.TabIndex = 143
        Me.Label51.Text = "Peak Current"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(47, 299)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(151, 15)
        Me.Label50.TabIndex = 142
        Me.Label50.Text = "Continuous Current"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(47, 273)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(143, 15)
        Me.Label49.TabIndex = 141
        Me.Label49.Text = "Back EMF Constant"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(47, 248)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(119, 15)
        Me.Label48.TabIndex = 140
        Me.Label48.Text = "Force Constant"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(47, 223)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(119, 15)
        Me.Label47.TabIndex = 139
        Me.Label47.Text = "Motor Constant"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(47, 197)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(87, 15)
        Me.Label46.TabIndex = 138
        Me.Label46.Text = "Peak Force"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(45, 172)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(135, 15)
        Me.Label45.TabIndex = 137
        Me.Label45.Text = "Continuous Force"
        '
        'CoilLengthA
        '
        Me.CoilLengthA.Location = New System.Drawing.Point(228, 475)
        Me.CoilLengthA.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CoilLengthA.Name = "CoilLengthA"
        Me.CoilLengthA.ReadOnly = True
        Me.CoilLengthA.Size = New System.Drawing.Size(95, 25)
        Me.CoilLengthA.TabIndex = 162
        Me.CoilLengthA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CoilWeightA
        '
        Me.CoilWeightA.Location = New System.Drawing.Point(228, 449)
        Me.CoilWeightA.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CoilWeightA.Name = "CoilWeightA"
        Me.CoilWeightA.ReadOnly = True
        Me.CoilWeightA.Size = New System.Drawing.Size(95, 25)
        Me.CoilWeightA.TabIndex = 161
        Me.CoilWeightA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(48, 449)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(95, 15)
        Me.Label56.TabIndex = 157
        Me.Label56.Text = "Coil Weight"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(47, 474)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(127, 15)
        Me.Label57.TabIndex = 158
        Me.Label57.Text = "Coil Length (L)"
        '
        'Edit_Button
        '
        Me.Edit_Button.Location = New System.Drawing.Point(53, 88)
        Me.Edit_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Edit_Button.Name = "Edit_Button"
        Me.Edit_Button.Size = New System.Drawing.Size(84, 25)
        Me.Edit_Button.TabIndex = 181
        Me.Edit_Button.Text = "Edit"
        Me.Edit_Button.UseVisualStyleBackColor = True
        '
        'Not_Save
        '
        Me.Not_Save.Location = New System.Drawing.Point(157, 88)
        Me.Not_Save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Not_Save.Name = "Not_Save"
        Me.Not_Save.Size = New System.Drawing.Size(91, 24)
        Me.Not_Save.TabIndex = 182
        Me.Not_Save.Text = "Restore"
        Me.Not_Save.UseVisualStyleBackColor = True
        '
        'Save
        '
        Me.Save.Location = New System.Drawing.Point(53, 126)
        Me.Save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(84, 25)
        Me.Save.TabIndex = 183
        Me.Save.Text = "Save"
        Me.Save.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(157, 126)
        Me.AddButton.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(91, 25)
        Me.AddButton.TabIndex = 184
        Me.AddButton.Text = "Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Delete_Button
        '
        Me.Delete_Button.Location = New System.Drawing.Point(267, 126)
        Me.Delete_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Delete_Button.Name = "Delete_Button"
        Me.Delete_Button.Size = New System.Drawing.Size(91, 25)
        Me.Delete_Button.TabIndex = 185
        Me.Delete_Button.Text = "Delete"
        Me.Delete_Button.UseVisualStyleBackColor = True
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'Motor_Type_ComboBox
        '
        Me.Motor_Type_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Motor_Type_ComboBox.FormattingEnabled = True
        Me.Motor_Type_ComboBox.Items.AddRange(New Object() {"DX"})
        Me.Motor_Type_ComboBox.Location = New System.Drawing.Point(128, 14)
        Me.Motor_Type_ComboBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Motor_Type_ComboBox.Name = "Motor_Type_ComboBox"
        Me.Motor_Type_ComboBox.Size = New System.Drawing.Size(68, 23)
        Me.Motor_Type_ComboBox.TabIndex = 186
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(79, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 187
        Me.Label1.Text = "Type"
        '
        'Catalogue
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(845, 528)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Motor_Type_ComboBox)
        Me.Controls.Add(Me.Delete_Button)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.Not_Save)
        Me.Controls.Add(Me.Edit_Button)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CoilLengthB)
        Me.Controls.Add(Me.CoilWeightB)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label69)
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
        Me.Controls.Add(Me.PeakPower)
        Me.Controls.Add(Me.ContinuousPower)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.PhaseResistance)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.PhaseInductance)
        Me.Controls.Add(Me.PeakCurrent)
        Me.Controls.Add(Me.ContinuousCurrent)
        Me.Controls.Add(Me.BackEMFConstant)
        Me.Controls.Add(Me.ForceConstant)
        Me.Controls.Add(Me.MotorConstant)
        Me.Controls.Add(Me.PeakForce)
        Me.Controls.Add(Me.ContinuousForce)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.CoilLengthA)
        Me.Controls.Add(Me.CoilWeightA)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Catalogue"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Linear Catalog v2.2"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CoilLengthB As System.Windows.Forms.TextBox
    Friend WithEvents CoilWeightB As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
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
    Friend WithEvents PeakPower As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousPower As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents PhaseResistance As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents PhaseInductance As System.Windows.Forms.TextBox
    Friend WithEvents PeakCurrent As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousCurrent As System.Windows.Forms.TextBox
    Friend WithEvents BackEMFConstant As System.Windows.Forms.TextBox
    Friend WithEvents ForceConstant As System.Windows.Forms.TextBox
    Friend WithEvents MotorConstant As System.Windows.Forms.TextBox
    Friend WithEvents PeakForce As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousForce As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents CoilLengthA As System.Windows.Forms.TextBox
    Friend WithEvents CoilWeightA As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Edit_Button As System.Windows.Forms.Button
    Friend WithEvents Not_Save As System.Windows.Forms.Button
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Delete_Button As System.Windows.Forms.Button
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Motor_Type_ComboBox As System.Windows.Forms.ComboBox

End Class
