Partial Class FormAddMotor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Linear Motor")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("DDR Motor")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Voice Coil Motor")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Melletra Motor Series", New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode5, TreeNode6})
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnLinearDelete = New System.Windows.Forms.Button()
        Me.btnLinearAdd = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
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
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CoilLengthB = New System.Windows.Forms.TextBox()
        Me.CoilWeightB = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtModelName = New System.Windows.Forms.TextBox()
        Me.ContinuousForce = New System.Windows.Forms.TextBox()
        Me.PeakCurrent = New System.Windows.Forms.TextBox()
        Me.PeakForce = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.ContinuousCurrent = New System.Windows.Forms.TextBox()
        Me.ForceConstant = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.BackEMFConstant = New System.Windows.Forms.TextBox()
        Me.PhaseInductance = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.MotorConstant = New System.Windows.Forms.TextBox()
        Me.PhaseResistance = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnDDRDelete = New System.Windows.Forms.Button()
        Me.btnDDRAdd = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Txb_DDRModel = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnVoiceDelete = New System.Windows.Forms.Button()
        Me.btnVoiceAdd = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Txb_VCModel = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.70844!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 85.29156!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TreeView1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.10269!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 87.89731!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1150, 536)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel1.SetColumnSpan(Me.PictureBox1, 2)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(4, 3)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1142, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(173, 68)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(973, 465)
        Me.Panel2.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(973, 465)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnLinearDelete)
        Me.TabPage1.Controls.Add(Me.btnLinearAdd)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Size = New System.Drawing.Size(965, 435)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnLinearDelete
        '
        Me.btnLinearDelete.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Bold)
        Me.btnLinearDelete.Location = New System.Drawing.Point(960, 614)
        Me.btnLinearDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLinearDelete.Name = "btnLinearDelete"
        Me.btnLinearDelete.Size = New System.Drawing.Size(233, 57)
        Me.btnLinearDelete.TabIndex = 2
        Me.btnLinearDelete.Text = "Delete"
        Me.btnLinearDelete.UseVisualStyleBackColor = True
        Me.btnLinearDelete.Visible = False
        '
        'btnLinearAdd
        '
        Me.btnLinearAdd.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Bold)
        Me.btnLinearAdd.Location = New System.Drawing.Point(4, 360)
        Me.btnLinearAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLinearAdd.Name = "btnLinearAdd"
        Me.btnLinearAdd.Size = New System.Drawing.Size(233, 57)
        Me.btnLinearAdd.TabIndex = 1
        Me.btnLinearAdd.Text = "Add"
        Me.btnLinearAdd.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Controls.Add(Me.Label70)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label66)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.CoilLengthB)
        Me.GroupBox1.Controls.Add(Me.CoilWeightB)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtModelName)
        Me.GroupBox1.Controls.Add(Me.ContinuousForce)
        Me.GroupBox1.Controls.Add(Me.PeakCurrent)
        Me.GroupBox1.Controls.Add(Me.PeakForce)
        Me.GroupBox1.Controls.Add(Me.TextBox11)
        Me.GroupBox1.Controls.Add(Me.ContinuousCurrent)
        Me.GroupBox1.Controls.Add(Me.ForceConstant)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.TextBox16)
        Me.GroupBox1.Controls.Add(Me.BackEMFConstant)
        Me.GroupBox1.Controls.Add(Me.PhaseInductance)
        Me.GroupBox1.Controls.Add(Me.TextBox13)
        Me.GroupBox1.Controls.Add(Me.TextBox15)
        Me.GroupBox1.Controls.Add(Me.MotorConstant)
        Me.GroupBox1.Controls.Add(Me.PhaseResistance)
        Me.GroupBox1.Controls.Add(Me.TextBox14)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(942, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(861, 186)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(30, 17)
        Me.Label101.TabIndex = 78
        Me.Label101.Text = "mm"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(861, 282)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(30, 17)
        Me.Label70.TabIndex = 77
        Me.Label70.Text = "mm"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(861, 246)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(22, 17)
        Me.Label69.TabIndex = 76
        Me.Label69.Text = "kg"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(861, 215)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(26, 17)
        Me.Label68.TabIndex = 75
        Me.Label68.Text = "kN"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(861, 154)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(33, 17)
        Me.Label67.TabIndex = 74
        Me.Label67.Text = "Vdc"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(861, 127)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(42, 17)
        Me.Label66.TabIndex = 73
        Me.Label66.Text = "W/°C"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(861, 102)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 17)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "°C"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(861, 66)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(22, 17)
        Me.Label64.TabIndex = 71
        Me.Label64.Text = "W"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(861, 30)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 17)
        Me.Label63.TabIndex = 70
        Me.Label63.Text = "Arms"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(375, 303)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 17)
        Me.Label62.TabIndex = 69
        Me.Label62.Text = "Arms"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(375, 270)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(25, 17)
        Me.Label61.TabIndex = 68
        Me.Label61.Text = "ms"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(375, 239)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 17)
        Me.Label60.TabIndex = 67
        Me.Label60.Text = "mH"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(375, 208)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 17)
        Me.Label59.TabIndex = 66
        Me.Label59.Text = "Ω"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(375, 177)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(71, 17)
        Me.Label58.TabIndex = 65
        Me.Label58.Text = "N/Sqrt(W)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(375, 146)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(82, 17)
        Me.Label57.TabIndex = 64
        Me.Label57.Text = "Vpeak/(m/s)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(375, 115)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 17)
        Me.Label56.TabIndex = 63
        Me.Label56.Text = "N/Arms"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(375, 84)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 17)
        Me.Label55.TabIndex = 62
        Me.Label55.Text = "N"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(375, 53)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 17)
        Me.Label54.TabIndex = 61
        Me.Label54.Text = "N"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label51.Location = New System.Drawing.Point(558, 278)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(92, 17)
        Me.Label51.TabIndex = 59
        Me.Label51.Text = "Coil Length："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label52.Location = New System.Drawing.Point(567, 247)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(83, 17)
        Me.Label52.TabIndex = 60
        Me.Label52.Text = "Coil Mass："
        '
        'CoilLengthB
        '
        Me.CoilLengthB.Location = New System.Drawing.Point(673, 279)
        Me.CoilLengthB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CoilLengthB.Name = "CoilLengthB"
        Me.CoilLengthB.Size = New System.Drawing.Size(151, 25)
        Me.CoilLengthB.TabIndex = 58
        '
        'CoilWeightB
        '
        Me.CoilWeightB.Location = New System.Drawing.Point(673, 247)
        Me.CoilWeightB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CoilWeightB.Name = "CoilWeightB"
        Me.CoilWeightB.Size = New System.Drawing.Size(151, 25)
        Me.CoilWeightB.TabIndex = 57
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label16.Location = New System.Drawing.Point(529, 216)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(121, 17)
        Me.Label16.TabIndex = 40
        Me.Label16.Text = "Attraction Force："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(12, 275)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 17)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "Electrical Time Constant："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label15.Location = New System.Drawing.Point(529, 185)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 17)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Magnetic Period："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(91, 244)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Inductance："
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label14.Location = New System.Drawing.Point(524, 154)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(126, 17)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "Max Bus Voltage："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(92, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 17)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Resistance："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label13.Location = New System.Drawing.Point(453, 123)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 17)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Thermal Dissipation Constant："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(64, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 17)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Motor Constant："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label12.Location = New System.Drawing.Point(497, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(153, 17)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "MaxCoil Temperature："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(35, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 17)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Back EMF Constant："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label11.Location = New System.Drawing.Point(450, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 17)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Continuous Power Dissipation："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(66, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 17)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Force Constant："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label10.Location = New System.Drawing.Point(547, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 17)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "Peak Current："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(88, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Peak Force："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(42, 306)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 17)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Continuous Current："
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(119, 27)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 17)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "Model："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(53, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 17)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Continuous Force："
        '
        'txtModelName
        '
        Me.txtModelName.Location = New System.Drawing.Point(197, 22)
        Me.txtModelName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtModelName.Name = "txtModelName"
        Me.txtModelName.Size = New System.Drawing.Size(151, 25)
        Me.txtModelName.TabIndex = 33
        '
        'ContinuousForce
        '
        Me.ContinuousForce.Location = New System.Drawing.Point(197, 51)
        Me.ContinuousForce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ContinuousForce.Name = "ContinuousForce"
        Me.ContinuousForce.Size = New System.Drawing.Size(151, 25)
        Me.ContinuousForce.TabIndex = 32
        '
        'PeakCurrent
        '
        Me.PeakCurrent.Location = New System.Drawing.Point(673, 23)
        Me.PeakCurrent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PeakCurrent.Name = "PeakCurrent"
        Me.PeakCurrent.Size = New System.Drawing.Size(151, 25)
        Me.PeakCurrent.TabIndex = 29
        '
        'PeakForce
        '
        Me.PeakForce.Location = New System.Drawing.Point(197, 82)
        Me.PeakForce.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PeakForce.Name = "PeakForce"
        Me.PeakForce.Size = New System.Drawing.Size(151, 25)
        Me.PeakForce.TabIndex = 28
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(673, 55)
        Me.TextBox11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(151, 25)
        Me.TextBox11.TabIndex = 31
        '
        'ContinuousCurrent
        '
        Me.ContinuousCurrent.Location = New System.Drawing.Point(195, 301)
        Me.ContinuousCurrent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ContinuousCurrent.Name = "ContinuousCurrent"
        Me.ContinuousCurrent.Size = New System.Drawing.Size(151, 25)
        Me.ContinuousCurrent.TabIndex = 35
        '
        'ForceConstant
        '
        Me.ForceConstant.Location = New System.Drawing.Point(197, 111)
        Me.ForceConstant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ForceConstant.Name = "ForceConstant"
        Me.ForceConstant.Size = New System.Drawing.Size(151, 25)
        Me.ForceConstant.TabIndex = 30
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(197, 261)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(151, 25)
        Me.TextBox8.TabIndex = 34
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(673, 87)
        Me.TextBox12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(151, 25)
        Me.TextBox12.TabIndex = 27
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(673, 215)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(151, 25)
        Me.TextBox16.TabIndex = 39
        '
        'BackEMFConstant
        '
        Me.BackEMFConstant.Location = New System.Drawing.Point(197, 142)
        Me.BackEMFConstant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BackEMFConstant.Name = "BackEMFConstant"
        Me.BackEMFConstant.Size = New System.Drawing.Size(151, 25)
        Me.BackEMFConstant.TabIndex = 24
        '
        'PhaseInductance
        '
        Me.PhaseInductance.Location = New System.Drawing.Point(197, 230)
        Me.PhaseInductance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PhaseInductance.Name = "PhaseInductance"
        Me.PhaseInductance.Size = New System.Drawing.Size(151, 25)
        Me.PhaseInductance.TabIndex = 38
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(673, 119)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(151, 25)
        Me.TextBox13.TabIndex = 23
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(673, 183)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(151, 25)
        Me.TextBox15.TabIndex = 37
        '
        'MotorConstant
        '
        Me.MotorConstant.Location = New System.Drawing.Point(197, 171)
        Me.MotorConstant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MotorConstant.Name = "MotorConstant"
        Me.MotorConstant.Size = New System.Drawing.Size(151, 25)
        Me.MotorConstant.TabIndex = 26
        '
        'PhaseResistance
        '
        Me.PhaseResistance.Location = New System.Drawing.Point(197, 201)
        Me.PhaseResistance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PhaseResistance.Name = "PhaseResistance"
        Me.PhaseResistance.Size = New System.Drawing.Size(151, 25)
        Me.PhaseResistance.TabIndex = 36
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(673, 151)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(151, 25)
        Me.TextBox14.TabIndex = 25
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnDDRDelete)
        Me.TabPage2.Controls.Add(Me.btnDDRAdd)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(965, 435)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnDDRDelete
        '
        Me.btnDDRDelete.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Bold)
        Me.btnDDRDelete.Location = New System.Drawing.Point(305, 357)
        Me.btnDDRDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDDRDelete.Name = "btnDDRDelete"
        Me.btnDDRDelete.Size = New System.Drawing.Size(233, 57)
        Me.btnDDRDelete.TabIndex = 27
        Me.btnDDRDelete.Text = "Delete"
        Me.btnDDRDelete.UseVisualStyleBackColor = True
        Me.btnDDRDelete.Visible = False
        '
        'btnDDRAdd
        '
        Me.btnDDRAdd.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Bold)
        Me.btnDDRAdd.Location = New System.Drawing.Point(7, 357)
        Me.btnDDRAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDDRAdd.Name = "btnDDRAdd"
        Me.btnDDRAdd.Size = New System.Drawing.Size(233, 57)
        Me.btnDDRAdd.TabIndex = 26
        Me.btnDDRAdd.Text = "Add"
        Me.btnDDRAdd.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label84)
        Me.GroupBox3.Controls.Add(Me.Label83)
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label77)
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.Label71)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Txb_DDRModel)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.TextBox17)
        Me.GroupBox3.Controls.Add(Me.TextBox26)
        Me.GroupBox3.Controls.Add(Me.TextBox18)
        Me.GroupBox3.Controls.Add(Me.TextBox27)
        Me.GroupBox3.Controls.Add(Me.TextBox25)
        Me.GroupBox3.Controls.Add(Me.TextBox19)
        Me.GroupBox3.Controls.Add(Me.TextBox24)
        Me.GroupBox3.Controls.Add(Me.TextBox28)
        Me.GroupBox3.Controls.Add(Me.TextBox20)
        Me.GroupBox3.Controls.Add(Me.TextBox23)
        Me.GroupBox3.Controls.Add(Me.TextBox29)
        Me.GroupBox3.Controls.Add(Me.TextBox21)
        Me.GroupBox3.Controls.Add(Me.TextBox22)
        Me.GroupBox3.Controls.Add(Me.TextBox30)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(942, 330)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label84.Location = New System.Drawing.Point(850, 214)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(33, 17)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = "Vdc"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label83.Location = New System.Drawing.Point(850, 177)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(42, 17)
        Me.Label83.TabIndex = 38
        Me.Label83.Text = "W/°C"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label82.Location = New System.Drawing.Point(850, 140)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(24, 17)
        Me.Label82.TabIndex = 37
        Me.Label82.Text = "°C"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label81.Location = New System.Drawing.Point(850, 103)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(22, 17)
        Me.Label81.TabIndex = 36
        Me.Label81.Text = "W"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label80.Location = New System.Drawing.Point(850, 66)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(41, 17)
        Me.Label80.TabIndex = 35
        Me.Label80.Text = "Arms"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label79.Location = New System.Drawing.Point(850, 29)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(41, 17)
        Me.Label79.TabIndex = 34
        Me.Label79.Text = "Arms"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label78.Location = New System.Drawing.Point(363, 308)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(25, 17)
        Me.Label78.TabIndex = 33
        Me.Label78.Text = "ms"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label77.Location = New System.Drawing.Point(363, 272)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(30, 17)
        Me.Label77.TabIndex = 32
        Me.Label77.Text = "mH"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label76.Location = New System.Drawing.Point(363, 236)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(19, 17)
        Me.Label76.TabIndex = 31
        Me.Label76.Text = "Ω"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label75.Location = New System.Drawing.Point(363, 200)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(82, 17)
        Me.Label75.TabIndex = 30
        Me.Label75.Text = "Nm/Sqrt(W)"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label74.Location = New System.Drawing.Point(363, 164)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 17)
        Me.Label74.TabIndex = 29
        Me.Label74.Text = "Vpeak/rpm"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label73.Location = New System.Drawing.Point(363, 128)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(67, 17)
        Me.Label73.TabIndex = 28
        Me.Label73.Text = "Nm/Arms"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label72.Location = New System.Drawing.Point(363, 92)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(30, 17)
        Me.Label72.TabIndex = 27
        Me.Label72.Text = "Nm"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label71.Location = New System.Drawing.Point(358, 56)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(30, 17)
        Me.Label71.TabIndex = 26
        Me.Label71.Text = "Nm"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label49.Location = New System.Drawing.Point(109, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 17)
        Me.Label49.TabIndex = 25
        Me.Label49.Text = "Model："
        '
        'Txb_DDRModel
        '
        Me.Txb_DDRModel.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Txb_DDRModel.Location = New System.Drawing.Point(176, 18)
        Me.Txb_DDRModel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txb_DDRModel.Name = "Txb_DDRModel"
        Me.Txb_DDRModel.Size = New System.Drawing.Size(151, 25)
        Me.Txb_DDRModel.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label18.Location = New System.Drawing.Point(10, 303)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 17)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "ElectricalTimeConstant："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label20.Location = New System.Drawing.Point(81, 268)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 17)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Inductance："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label21.Location = New System.Drawing.Point(519, 213)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(126, 17)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Max Bus Voltage："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label22.Location = New System.Drawing.Point(82, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 17)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Resistance："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label23.Location = New System.Drawing.Point(448, 175)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(197, 17)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Thermal Dissipation Constant："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label24.Location = New System.Drawing.Point(54, 198)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(116, 17)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Motor Constant："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label25.Location = New System.Drawing.Point(492, 138)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(153, 17)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "MaxCoil Temperature："
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label26.Location = New System.Drawing.Point(25, 163)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(145, 17)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "Back EMF Constant："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label27.Location = New System.Drawing.Point(445, 101)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(200, 17)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Continuous Power Dissipation："
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label28.Location = New System.Drawing.Point(49, 126)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(121, 17)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "Torque Constant："
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label29.Location = New System.Drawing.Point(542, 63)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 17)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "Peak Current："
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label30.Location = New System.Drawing.Point(71, 90)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(99, 17)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Peak Torque："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label31.Location = New System.Drawing.Point(507, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(138, 17)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "Continuous Current："
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label32.Location = New System.Drawing.Point(36, 54)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(134, 17)
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "Continuous Torque："
        '
        'TextBox17
        '
        Me.TextBox17.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox17.Location = New System.Drawing.Point(176, 53)
        Me.TextBox17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(151, 25)
        Me.TextBox17.TabIndex = 12
        '
        'TextBox26
        '
        Me.TextBox26.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox26.Location = New System.Drawing.Point(669, 62)
        Me.TextBox26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(151, 25)
        Me.TextBox26.TabIndex = 9
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox18.Location = New System.Drawing.Point(176, 88)
        Me.TextBox18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(151, 25)
        Me.TextBox18.TabIndex = 8
        '
        'TextBox27
        '
        Me.TextBox27.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox27.Location = New System.Drawing.Point(669, 98)
        Me.TextBox27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(151, 25)
        Me.TextBox27.TabIndex = 11
        '
        'TextBox25
        '
        Me.TextBox25.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox25.Location = New System.Drawing.Point(669, 26)
        Me.TextBox25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(151, 25)
        Me.TextBox25.TabIndex = 14
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox19.Location = New System.Drawing.Point(176, 123)
        Me.TextBox19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(151, 25)
        Me.TextBox19.TabIndex = 10
        '
        'TextBox24
        '
        Me.TextBox24.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox24.Location = New System.Drawing.Point(176, 298)
        Me.TextBox24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(151, 25)
        Me.TextBox24.TabIndex = 13
        '
        'TextBox28
        '
        Me.TextBox28.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox28.Location = New System.Drawing.Point(669, 134)
        Me.TextBox28.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(151, 25)
        Me.TextBox28.TabIndex = 7
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox20.Location = New System.Drawing.Point(176, 158)
        Me.TextBox20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(151, 25)
        Me.TextBox20.TabIndex = 4
        '
        'TextBox23
        '
        Me.TextBox23.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox23.Location = New System.Drawing.Point(176, 263)
        Me.TextBox23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(151, 25)
        Me.TextBox23.TabIndex = 17
        '
        'TextBox29
        '
        Me.TextBox29.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox29.Location = New System.Drawing.Point(669, 169)
        Me.TextBox29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(151, 25)
        Me.TextBox29.TabIndex = 3
        '
        'TextBox21
        '
        Me.TextBox21.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox21.Location = New System.Drawing.Point(176, 193)
        Me.TextBox21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(151, 25)
        Me.TextBox21.TabIndex = 6
        '
        'TextBox22
        '
        Me.TextBox22.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox22.Location = New System.Drawing.Point(176, 228)
        Me.TextBox22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(151, 25)
        Me.TextBox22.TabIndex = 15
        '
        'TextBox30
        '
        Me.TextBox30.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox30.Location = New System.Drawing.Point(669, 206)
        Me.TextBox30.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(151, 25)
        Me.TextBox30.TabIndex = 5
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnVoiceDelete)
        Me.TabPage3.Controls.Add(Me.btnVoiceAdd)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(965, 435)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnVoiceDelete
        '
        Me.btnVoiceDelete.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Bold)
        Me.btnVoiceDelete.Location = New System.Drawing.Point(296, 368)
        Me.btnVoiceDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVoiceDelete.Name = "btnVoiceDelete"
        Me.btnVoiceDelete.Size = New System.Drawing.Size(233, 57)
        Me.btnVoiceDelete.TabIndex = 29
        Me.btnVoiceDelete.Text = "Delete"
        Me.btnVoiceDelete.UseVisualStyleBackColor = True
        Me.btnVoiceDelete.Visible = False
        '
        'btnVoiceAdd
        '
        Me.btnVoiceAdd.Font = New System.Drawing.Font("宋体", 10.8!, System.Drawing.FontStyle.Bold)
        Me.btnVoiceAdd.Location = New System.Drawing.Point(9, 368)
        Me.btnVoiceAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVoiceAdd.Name = "btnVoiceAdd"
        Me.btnVoiceAdd.Size = New System.Drawing.Size(233, 57)
        Me.btnVoiceAdd.TabIndex = 28
        Me.btnVoiceAdd.Text = "Add"
        Me.btnVoiceAdd.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label97)
        Me.GroupBox5.Controls.Add(Me.Label98)
        Me.GroupBox5.Controls.Add(Me.Label99)
        Me.GroupBox5.Controls.Add(Me.Label100)
        Me.GroupBox5.Controls.Add(Me.Label94)
        Me.GroupBox5.Controls.Add(Me.Label95)
        Me.GroupBox5.Controls.Add(Me.Label96)
        Me.GroupBox5.Controls.Add(Me.Label87)
        Me.GroupBox5.Controls.Add(Me.Label88)
        Me.GroupBox5.Controls.Add(Me.Label89)
        Me.GroupBox5.Controls.Add(Me.Label90)
        Me.GroupBox5.Controls.Add(Me.Label91)
        Me.GroupBox5.Controls.Add(Me.Label92)
        Me.GroupBox5.Controls.Add(Me.Label93)
        Me.GroupBox5.Controls.Add(Me.Label86)
        Me.GroupBox5.Controls.Add(Me.Label53)
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.GroupBox5.Controls.Add(Me.Txb_VCModel)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.Label46)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.TextBox33)
        Me.GroupBox5.Controls.Add(Me.TextBox42)
        Me.GroupBox5.Controls.Add(Me.TextBox34)
        Me.GroupBox5.Controls.Add(Me.TextBox43)
        Me.GroupBox5.Controls.Add(Me.TextBox41)
        Me.GroupBox5.Controls.Add(Me.TextBox35)
        Me.GroupBox5.Controls.Add(Me.TextBox40)
        Me.GroupBox5.Controls.Add(Me.TextBox44)
        Me.GroupBox5.Controls.Add(Me.TextBox36)
        Me.GroupBox5.Controls.Add(Me.TextBox39)
        Me.GroupBox5.Controls.Add(Me.TextBox45)
        Me.GroupBox5.Controls.Add(Me.TextBox47)
        Me.GroupBox5.Controls.Add(Me.TextBox37)
        Me.GroupBox5.Controls.Add(Me.TextBox38)
        Me.GroupBox5.Controls.Add(Me.TextBox46)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(942, 330)
        Me.GroupBox5.TabIndex = 26
        Me.GroupBox5.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label17.Location = New System.Drawing.Point(826, 291)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 17)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "kg"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label97.Location = New System.Drawing.Point(826, 258)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(33, 17)
        Me.Label97.TabIndex = 81
        Me.Label97.Text = "Vdc"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label98.Location = New System.Drawing.Point(826, 227)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(42, 17)
        Me.Label98.TabIndex = 80
        Me.Label98.Text = "W/°C"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label99.Location = New System.Drawing.Point(826, 194)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(24, 17)
        Me.Label99.TabIndex = 79
        Me.Label99.Text = "°C"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label100.Location = New System.Drawing.Point(826, 159)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(22, 17)
        Me.Label100.TabIndex = 78
        Me.Label100.Text = "W"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label94.Location = New System.Drawing.Point(826, 125)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(41, 17)
        Me.Label94.TabIndex = 77
        Me.Label94.Text = "Arms"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label95.Location = New System.Drawing.Point(826, 92)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(41, 17)
        Me.Label95.TabIndex = 76
        Me.Label95.Text = "Arms"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label96.Location = New System.Drawing.Point(826, 59)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(25, 17)
        Me.Label96.TabIndex = 75
        Me.Label96.Text = "ms"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label87.Location = New System.Drawing.Point(330, 300)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(30, 17)
        Me.Label87.TabIndex = 74
        Me.Label87.Text = "mH"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label88.Location = New System.Drawing.Point(330, 264)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(19, 17)
        Me.Label88.TabIndex = 73
        Me.Label88.Text = "Ω"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label89.Location = New System.Drawing.Point(330, 231)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(71, 17)
        Me.Label89.TabIndex = 72
        Me.Label89.Text = "N/Sqrt(W)"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label90.Location = New System.Drawing.Point(330, 193)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(82, 17)
        Me.Label90.TabIndex = 71
        Me.Label90.Text = "Vpeak/(m/s)"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label91.Location = New System.Drawing.Point(330, 159)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(56, 17)
        Me.Label91.TabIndex = 70
        Me.Label91.Text = "N/Arms"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label92.Location = New System.Drawing.Point(330, 125)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(19, 17)
        Me.Label92.TabIndex = 69
        Me.Label92.Text = "N"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label93.Location = New System.Drawing.Point(330, 91)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(19, 17)
        Me.Label93.TabIndex = 68
        Me.Label93.Text = "N"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label86.Location = New System.Drawing.Point(330, 57)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(30, 17)
        Me.Label86.TabIndex = 63
        Me.Label86.Text = "mm"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label53.Location = New System.Drawing.Point(554, 284)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(83, 17)
        Me.Label53.TabIndex = 62
        Me.Label53.Text = "Coil Mass："
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox1.Location = New System.Drawing.Point(643, 288)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(151, 25)
        Me.TextBox1.TabIndex = 61
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label50.Location = New System.Drawing.Point(87, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(61, 17)
        Me.Label50.TabIndex = 27
        Me.Label50.Text = "Model："
        '
        'Txb_VCModel
        '
        Me.Txb_VCModel.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Txb_VCModel.Location = New System.Drawing.Point(149, 21)
        Me.Txb_VCModel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txb_VCModel.Name = "Txb_VCModel"
        Me.Txb_VCModel.Size = New System.Drawing.Size(151, 25)
        Me.Txb_VCModel.TabIndex = 26
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label34.Location = New System.Drawing.Point(59, 301)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 17)
        Me.Label34.TabIndex = 22
        Me.Label34.Text = "Inductance："
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label35.Location = New System.Drawing.Point(538, 252)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 17)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "Max Voltage："
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label36.Location = New System.Drawing.Point(60, 260)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 17)
        Me.Label36.TabIndex = 22
        Me.Label36.Text = "Resistance："
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label37.Location = New System.Drawing.Point(440, 220)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(197, 17)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "Thermal Dissipation Constant："
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label38.Location = New System.Drawing.Point(32, 229)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 17)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "Motor Constant："
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label39.Location = New System.Drawing.Point(484, 188)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(153, 17)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "MaxCoil Temperature："
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label40.Location = New System.Drawing.Point(3, 190)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(145, 17)
        Me.Label40.TabIndex = 22
        Me.Label40.Text = "Back EMF Constant："
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label41.Location = New System.Drawing.Point(445, 156)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(192, 17)
        Me.Label41.TabIndex = 22
        Me.Label41.Text = "ContinuousPowerDissipation："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label42.Location = New System.Drawing.Point(34, 153)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(114, 17)
        Me.Label42.TabIndex = 22
        Me.Label42.Text = "Force Constant："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label43.Location = New System.Drawing.Point(534, 124)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(103, 17)
        Me.Label43.TabIndex = 22
        Me.Label43.Text = "Peak Current："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label44.Location = New System.Drawing.Point(56, 119)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(92, 17)
        Me.Label44.TabIndex = 22
        Me.Label44.Text = "Peak Force："
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label45.Location = New System.Drawing.Point(499, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(138, 17)
        Me.Label45.TabIndex = 22
        Me.Label45.Text = "Continuous Current："
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label46.Location = New System.Drawing.Point(21, 88)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(127, 17)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "Continuous Force："
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label47.Location = New System.Drawing.Point(469, 60)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(168, 17)
        Me.Label47.TabIndex = 22
        Me.Label47.Text = "Electrical Time Constant："
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label48.Location = New System.Drawing.Point(86, 57)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(62, 17)
        Me.Label48.TabIndex = 22
        Me.Label48.Text = "Stroke："
        '
        'TextBox33
        '
        Me.TextBox33.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox33.Location = New System.Drawing.Point(149, 54)
        Me.TextBox33.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(151, 25)
        Me.TextBox33.TabIndex = 12
        '
        'TextBox42
        '
        Me.TextBox42.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox42.Location = New System.Drawing.Point(643, 90)
        Me.TextBox42.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(151, 25)
        Me.TextBox42.TabIndex = 9
        '
        'TextBox34
        '
        Me.TextBox34.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox34.Location = New System.Drawing.Point(149, 86)
        Me.TextBox34.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(151, 25)
        Me.TextBox34.TabIndex = 8
        '
        'TextBox43
        '
        Me.TextBox43.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox43.Location = New System.Drawing.Point(643, 123)
        Me.TextBox43.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(151, 25)
        Me.TextBox43.TabIndex = 11
        '
        'TextBox41
        '
        Me.TextBox41.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox41.Location = New System.Drawing.Point(643, 57)
        Me.TextBox41.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(151, 25)
        Me.TextBox41.TabIndex = 14
        '
        'TextBox35
        '
        Me.TextBox35.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox35.Location = New System.Drawing.Point(149, 118)
        Me.TextBox35.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(151, 25)
        Me.TextBox35.TabIndex = 10
        '
        'TextBox40
        '
        Me.TextBox40.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox40.Location = New System.Drawing.Point(149, 299)
        Me.TextBox40.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(151, 25)
        Me.TextBox40.TabIndex = 13
        '
        'TextBox44
        '
        Me.TextBox44.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox44.Location = New System.Drawing.Point(643, 156)
        Me.TextBox44.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(151, 25)
        Me.TextBox44.TabIndex = 7
        '
        'TextBox36
        '
        Me.TextBox36.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox36.Location = New System.Drawing.Point(149, 156)
        Me.TextBox36.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(151, 25)
        Me.TextBox36.TabIndex = 4
        '
        'TextBox39
        '
        Me.TextBox39.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox39.Location = New System.Drawing.Point(149, 263)
        Me.TextBox39.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(151, 25)
        Me.TextBox39.TabIndex = 17
        '
        'TextBox45
        '
        Me.TextBox45.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox45.Location = New System.Drawing.Point(643, 189)
        Me.TextBox45.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(151, 25)
        Me.TextBox45.TabIndex = 3
        '
        'TextBox47
        '
        Me.TextBox47.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox47.Location = New System.Drawing.Point(643, 255)
        Me.TextBox47.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(151, 25)
        Me.TextBox47.TabIndex = 16
        '
        'TextBox37
        '
        Me.TextBox37.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox37.Location = New System.Drawing.Point(149, 188)
        Me.TextBox37.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(151, 25)
        Me.TextBox37.TabIndex = 6
        '
        'TextBox38
        '
        Me.TextBox38.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox38.Location = New System.Drawing.Point(149, 228)
        Me.TextBox38.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(151, 25)
        Me.TextBox38.TabIndex = 15
        '
        'TextBox46
        '
        Me.TextBox46.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TextBox46.Location = New System.Drawing.Point(643, 222)
        Me.TextBox46.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(151, 25)
        Me.TextBox46.TabIndex = 5
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TreeView1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TreeView1.Location = New System.Drawing.Point(4, 68)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TreeView1.Name = "TreeView1"
        TreeNode4.Name = "节点4"
        TreeNode4.Text = "Linear Motor"
        TreeNode5.Name = "节点5"
        TreeNode5.Text = "DDR Motor"
        TreeNode6.Name = "节点6"
        TreeNode6.Text = "Voice Coil Motor"
        TreeNode3.Name = "节点3"
        TreeNode3.Text = "Melletra Motor Series"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3})
        Me.TreeView1.Size = New System.Drawing.Size(162, 465)
        Me.TreeView1.TabIndex = 7
        '
        'FormAddMotor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 536)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FormAddMotor"
        Me.Text = "AddMotor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnLinearDelete As System.Windows.Forms.Button
    Friend WithEvents btnLinearAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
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
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents CoilLengthB As System.Windows.Forms.TextBox
    Friend WithEvents CoilWeightB As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtModelName As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousForce As System.Windows.Forms.TextBox
    Friend WithEvents PeakCurrent As System.Windows.Forms.TextBox
    Friend WithEvents PeakForce As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents ContinuousCurrent As System.Windows.Forms.TextBox
    Friend WithEvents ForceConstant As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents BackEMFConstant As System.Windows.Forms.TextBox
    Friend WithEvents PhaseInductance As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents MotorConstant As System.Windows.Forms.TextBox
    Friend WithEvents PhaseResistance As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnDDRDelete As System.Windows.Forms.Button
    Friend WithEvents btnDDRAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Txb_DDRModel As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnVoiceDelete As System.Windows.Forms.Button
    Friend WithEvents btnVoiceAdd As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Txb_VCModel As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
End Class
