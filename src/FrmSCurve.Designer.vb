Partial Class FrmSCurve
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSCurve))
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Axis Design")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Velocity Profile")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Motor Selection")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Report Generator")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Axis #1", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode6, TreeNode7, TreeNode8})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Melletra Motor Sizer", New System.Windows.Forms.TreeNode() {TreeNode9})
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgvAxisDesign = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.ZedGraphControl_Force = New ZedGraph.ZedGraphControl
        Me.ZedGraphControl_Vel = New ZedGraph.ZedGraphControl
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.prompt = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbVelocityTriangularProfile = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dgvVelocityProfile1 = New System.Windows.Forms.DataGridView
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.dgvVelocityProfile2 = New System.Windows.Forms.DataGridView
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtRMSForce = New System.Windows.Forms.TextBox
        Me.txtPeakForce = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblSelectedMotor = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.CoilLengthB_Label = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.CoilWeightB_Label = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.CoilLengthB = New System.Windows.Forms.TextBox
        Me.CoilWeightB = New System.Windows.Forms.TextBox
        Me.ThermalResist_TextBox = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.CoilLengthAUnit_Label = New System.Windows.Forms.Label
        Me.CoilWeightBUnit_Label = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.ThermalCond_TextBox = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.CoilWeightAUnit_Label = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.PeakPower = New System.Windows.Forms.TextBox
        Me.ContinuousPower = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.PhaseResistance = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.PhaseInductance = New System.Windows.Forms.TextBox
        Me.PeakCurrent = New System.Windows.Forms.TextBox
        Me.ContinuousCurrent = New System.Windows.Forms.TextBox
        Me.BackEMFConstant = New System.Windows.Forms.TextBox
        Me.ForceConstant = New System.Windows.Forms.TextBox
        Me.MotorConstant = New System.Windows.Forms.TextBox
        Me.PeakForce = New System.Windows.Forms.TextBox
        Me.ContinuousForce = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.CoilWeightA = New System.Windows.Forms.TextBox
        Me.CoilLengthA_Label = New System.Windows.Forms.Label
        Me.CoilWeightA_Label = New System.Windows.Forms.Label
        Me.CoilLengthA = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label186 = New System.Windows.Forms.Label
        Me.txtSaftyMargin = New System.Windows.Forms.TextBox
        Me.Label236 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.VBus_TextBox = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Ip_TextBox = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Ic_TextBox = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.CoilTemp_TextBox = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.dgvMotorList = New System.Windows.Forms.DataGridView
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnReport = New System.Windows.Forms.Button
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label188 = New System.Windows.Forms.Label
        Me.CustTitle_TextBox = New System.Windows.Forms.TextBox
        Me.Label215 = New System.Windows.Forms.Label
        Me.CustContact_TextBox = New System.Windows.Forms.TextBox
        Me.CustAreaCode_TextBox = New System.Windows.Forms.TextBox
        Me.Label212 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.CustEmail_TextBox = New System.Windows.Forms.TextBox
        Me.CustName_TextBox = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label187 = New System.Windows.Forms.Label
        Me.CompanyCountry_ComboBox = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CompanyName_TextBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvAxisDesign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvVelocityProfile1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvVelocityProfile2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvMotorList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.88848!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 88.11152!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.661355!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.33865!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1403, 757)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(170, 76)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1230, 678)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvAxisDesign)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(1222, 652)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = " "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgvAxisDesign
        '
        Me.dgvAxisDesign.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAxisDesign.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvAxisDesign.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAxisDesign.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvAxisDesign.Location = New System.Drawing.Point(2, 2)
        Me.dgvAxisDesign.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvAxisDesign.Name = "dgvAxisDesign"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAxisDesign.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvAxisDesign.RowTemplate.Height = 27
        Me.dgvAxisDesign.Size = New System.Drawing.Size(581, 691)
        Me.dgvAxisDesign.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Parameters"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 537
        '
        'Column2
        '
        Me.Column2.HeaderText = "Data"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 538
        '
        'Column3
        '
        Me.Column3.HeaderText = "Unit"
        Me.Column3.Items.AddRange(New Object() {"kg", "N", "。"})
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 537
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(1183, 705)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.42615!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.57385!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1179, 701)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel6, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.ZedGraphControl_Vel, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 26)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(859, 672)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(853, 36)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Velocity Graph"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 336)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(853, 36)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Force Graph"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ZedGraphControl_Force)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(3, 375)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(853, 294)
        Me.Panel6.TabIndex = 3
        '
        'ZedGraphControl_Force
        '
        Me.ZedGraphControl_Force.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZedGraphControl_Force.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ZedGraphControl_Force.Location = New System.Drawing.Point(0, 0)
        Me.ZedGraphControl_Force.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ZedGraphControl_Force.Name = "ZedGraphControl_Force"
        Me.ZedGraphControl_Force.ScrollGrace = 0.0R
        Me.ZedGraphControl_Force.ScrollMaxX = 0.0R
        Me.ZedGraphControl_Force.ScrollMaxY = 0.0R
        Me.ZedGraphControl_Force.ScrollMaxY2 = 0.0R
        Me.ZedGraphControl_Force.ScrollMinX = 0.0R
        Me.ZedGraphControl_Force.ScrollMinY = 0.0R
        Me.ZedGraphControl_Force.ScrollMinY2 = 0.0R
        Me.ZedGraphControl_Force.Size = New System.Drawing.Size(853, 294)
        Me.ZedGraphControl_Force.TabIndex = 0
        '
        'ZedGraphControl_Vel
        '
        Me.ZedGraphControl_Vel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZedGraphControl_Vel.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ZedGraphControl_Vel.Location = New System.Drawing.Point(4, 40)
        Me.ZedGraphControl_Vel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ZedGraphControl_Vel.Name = "ZedGraphControl_Vel"
        Me.ZedGraphControl_Vel.ScrollGrace = 0.0R
        Me.ZedGraphControl_Vel.ScrollMaxX = 0.0R
        Me.ZedGraphControl_Vel.ScrollMaxY = 0.0R
        Me.ZedGraphControl_Vel.ScrollMaxY2 = 0.0R
        Me.ZedGraphControl_Vel.ScrollMinX = 0.0R
        Me.ZedGraphControl_Vel.ScrollMinY = 0.0R
        Me.ZedGraphControl_Vel.ScrollMinY2 = 0.0R
        Me.ZedGraphControl_Vel.Size = New System.Drawing.Size(851, 293)
        Me.ZedGraphControl_Vel.TabIndex = 4
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.prompt, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.dgvVelocityProfile1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.dgvVelocityProfile2, 0, 3)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(867, 26)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.620209!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.574913!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.70383!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(309, 672)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'prompt
        '
        Me.prompt.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.prompt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prompt.Location = New System.Drawing.Point(3, 268)
        Me.prompt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.prompt.Name = "prompt"
        Me.prompt.Size = New System.Drawing.Size(303, 37)
        Me.prompt.TabIndex = 2
        Me.prompt.Text = "Label6"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbVelocityTriangularProfile)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(303, 40)
        Me.Panel1.TabIndex = 0
        '
        'cbVelocityTriangularProfile
        '
        Me.cbVelocityTriangularProfile.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbVelocityTriangularProfile.FormattingEnabled = True
        Me.cbVelocityTriangularProfile.Items.AddRange(New Object() {"Trapezoidal", "Triangular"})
        Me.cbVelocityTriangularProfile.Location = New System.Drawing.Point(93, 6)
        Me.cbVelocityTriangularProfile.Margin = New System.Windows.Forms.Padding(2)
        Me.cbVelocityTriangularProfile.Name = "cbVelocityTriangularProfile"
        Me.cbVelocityTriangularProfile.Size = New System.Drawing.Size(123, 25)
        Me.cbVelocityTriangularProfile.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Quick Start"
        '
        'dgvVelocityProfile1
        '
        Me.dgvVelocityProfile1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVelocityProfile1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvVelocityProfile1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVelocityProfile1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVelocityProfile1.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvVelocityProfile1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvVelocityProfile1.Location = New System.Drawing.Point(3, 48)
        Me.dgvVelocityProfile1.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvVelocityProfile1.Name = "dgvVelocityProfile1"
        Me.dgvVelocityProfile1.RowHeadersVisible = False
        Me.dgvVelocityProfile1.RowTemplate.Height = 27
        Me.dgvVelocityProfile1.Size = New System.Drawing.Size(303, 217)
        Me.dgvVelocityProfile1.TabIndex = 1
        '
        'Column4
        '
        Me.Column4.HeaderText = "Parameter"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Data Entry"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Calculated"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Unit"
        Me.Column7.Items.AddRange(New Object() {"mpers", "m", "s"})
        Me.Column7.Name = "Column7"
        '
        'dgvVelocityProfile2
        '
        Me.dgvVelocityProfile2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVelocityProfile2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvVelocityProfile2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVelocityProfile2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column9, Me.Column10, Me.Column11})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVelocityProfile2.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvVelocityProfile2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvVelocityProfile2.Location = New System.Drawing.Point(3, 308)
        Me.dgvVelocityProfile2.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvVelocityProfile2.Name = "dgvVelocityProfile2"
        Me.dgvVelocityProfile2.RowHeadersVisible = False
        Me.dgvVelocityProfile2.RowTemplate.Height = 27
        Me.dgvVelocityProfile2.Size = New System.Drawing.Size(303, 361)
        Me.dgvVelocityProfile2.TabIndex = 2
        '
        'Column8
        '
        Me.Column8.HeaderText = "Parameter"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "Data Entry"
        Me.Column9.Name = "Column9"
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column10
        '
        Me.Column10.HeaderText = "Calculated"
        Me.Column10.Name = "Column10"
        '
        'Column11
        '
        Me.Column11.HeaderText = "Unit"
        Me.Column11.Name = "Column11"
        '
        'ToolStrip1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.ToolStrip1, 2)
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1177, 22)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1183, 705)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.80941!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.19059!))
        Me.TableLayoutPanel5.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.dgvMotorList, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel4, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel8, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.026349!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.406525!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 84.69505!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1183, 705)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtRMSForce)
        Me.Panel3.Controls.Add(Me.txtPeakForce)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(3, 49)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(560, 48)
        Me.Panel3.TabIndex = 2
        '
        'txtRMSForce
        '
        Me.txtRMSForce.Location = New System.Drawing.Point(128, 26)
        Me.txtRMSForce.Margin = New System.Windows.Forms.Padding(2)
        Me.txtRMSForce.Name = "txtRMSForce"
        Me.txtRMSForce.Size = New System.Drawing.Size(152, 21)
        Me.txtRMSForce.TabIndex = 1
        '
        'txtPeakForce
        '
        Me.txtPeakForce.Location = New System.Drawing.Point(128, 4)
        Me.txtPeakForce.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPeakForce.Name = "txtPeakForce"
        Me.txtPeakForce.Size = New System.Drawing.Size(152, 21)
        Me.txtPeakForce.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label5.Location = New System.Drawing.Point(34, 9)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Peak Force:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(41, 30)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "RMS Force:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(615, 49)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.TableLayoutPanel5.SetRowSpan(Me.Panel2, 3)
        Me.Panel2.Size = New System.Drawing.Size(565, 653)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lblSelectedMotor)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.CoilLengthB_Label)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.CoilWeightB_Label)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.CoilLengthB)
        Me.GroupBox2.Controls.Add(Me.CoilWeightB)
        Me.GroupBox2.Controls.Add(Me.ThermalResist_TextBox)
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
        Me.GroupBox2.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(278, 422)
        Me.GroupBox2.TabIndex = 85
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Selected Motor"
        '
        'lblSelectedMotor
        '
        Me.lblSelectedMotor.AutoSize = True
        Me.lblSelectedMotor.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.lblSelectedMotor.Location = New System.Drawing.Point(119, 17)
        Me.lblSelectedMotor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSelectedMotor.Name = "lblSelectedMotor"
        Me.lblSelectedMotor.Size = New System.Drawing.Size(48, 17)
        Me.lblSelectedMotor.TabIndex = 53
        Me.lblSelectedMotor.Text = "Label6"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(190, 378)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 17)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "°C/W"
        Me.Label38.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(45, 16)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 17)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Motor : "
        '
        'CoilLengthB_Label
        '
        Me.CoilLengthB_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilLengthB_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilLengthB_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthB_Label.Location = New System.Drawing.Point(14, 296)
        Me.CoilLengthB_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthB_Label.Name = "CoilLengthB_Label"
        Me.CoilLengthB_Label.Size = New System.Drawing.Size(104, 12)
        Me.CoilLengthB_Label.TabIndex = 14
        Me.CoilLengthB_Label.Text = "Coil Length："
        Me.CoilLengthB_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(190, 357)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(42, 17)
        Me.Label36.TabIndex = 49
        Me.Label36.Text = "W/°C"
        Me.Label36.Visible = False
        '
        'CoilWeightB_Label
        '
        Me.CoilWeightB_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilWeightB_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilWeightB_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightB_Label.Location = New System.Drawing.Point(14, 274)
        Me.CoilWeightB_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightB_Label.Name = "CoilWeightB_Label"
        Me.CoilWeightB_Label.Size = New System.Drawing.Size(104, 12)
        Me.CoilWeightB_Label.TabIndex = 13
        Me.CoilWeightB_Label.Text = "Coil Weight："
        Me.CoilWeightB_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(188, 43)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 17)
        Me.Label25.TabIndex = 36
        Me.Label25.Text = "N"
        '
        'CoilLengthB
        '
        Me.CoilLengthB.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilLengthB.Location = New System.Drawing.Point(119, 289)
        Me.CoilLengthB.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilLengthB.Name = "CoilLengthB"
        Me.CoilLengthB.ReadOnly = True
        Me.CoilLengthB.Size = New System.Drawing.Size(66, 25)
        Me.CoilLengthB.TabIndex = 31
        Me.CoilLengthB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CoilWeightB
        '
        Me.CoilWeightB.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilWeightB.Location = New System.Drawing.Point(119, 268)
        Me.CoilWeightB.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilWeightB.Name = "CoilWeightB"
        Me.CoilWeightB.ReadOnly = True
        Me.CoilWeightB.Size = New System.Drawing.Size(66, 25)
        Me.CoilWeightB.TabIndex = 30
        Me.CoilWeightB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ThermalResist_TextBox
        '
        Me.ThermalResist_TextBox.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ThermalResist_TextBox.Location = New System.Drawing.Point(118, 374)
        Me.ThermalResist_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThermalResist_TextBox.Name = "ThermalResist_TextBox"
        Me.ThermalResist_TextBox.ReadOnly = True
        Me.ThermalResist_TextBox.Size = New System.Drawing.Size(66, 25)
        Me.ThermalResist_TextBox.TabIndex = 33
        Me.ThermalResist_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThermalResist_TextBox.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(191, 294)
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
        Me.CoilLengthAUnit_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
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
        Me.CoilWeightBUnit_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilWeightBUnit_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightBUnit_Label.Location = New System.Drawing.Point(191, 273)
        Me.CoilWeightBUnit_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightBUnit_Label.Name = "CoilWeightBUnit_Label"
        Me.CoilWeightBUnit_Label.Size = New System.Drawing.Size(22, 17)
        Me.CoilWeightBUnit_Label.TabIndex = 47
        Me.CoilWeightBUnit_Label.Text = "kg"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(191, 252)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(22, 17)
        Me.Label68.TabIndex = 46
        Me.Label68.Text = "W"
        '
        'ThermalCond_TextBox
        '
        Me.ThermalCond_TextBox.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ThermalCond_TextBox.Location = New System.Drawing.Point(118, 352)
        Me.ThermalCond_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ThermalCond_TextBox.Name = "ThermalCond_TextBox"
        Me.ThermalCond_TextBox.ReadOnly = True
        Me.ThermalCond_TextBox.Size = New System.Drawing.Size(66, 25)
        Me.ThermalCond_TextBox.TabIndex = 32
        Me.ThermalCond_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ThermalCond_TextBox.Visible = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(191, 230)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(22, 17)
        Me.Label67.TabIndex = 45
        Me.Label67.Text = "W"
        '
        'CoilWeightAUnit_Label
        '
        Me.CoilWeightAUnit_Label.AutoSize = True
        Me.CoilWeightAUnit_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilWeightAUnit_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightAUnit_Label.Location = New System.Drawing.Point(191, 315)
        Me.CoilWeightAUnit_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightAUnit_Label.Name = "CoilWeightAUnit_Label"
        Me.CoilWeightAUnit_Label.Size = New System.Drawing.Size(22, 17)
        Me.CoilWeightAUnit_Label.TabIndex = 51
        Me.CoilWeightAUnit_Label.Text = "kg"
        Me.CoilWeightAUnit_Label.Visible = False
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(25, 380)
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
        Me.Label66.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(189, 210)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 17)
        Me.Label66.TabIndex = 44
        Me.Label66.Text = "ohms"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(189, 188)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(30, 17)
        Me.Label65.TabIndex = 43
        Me.Label65.Text = "mH"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(2, 358)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(116, 12)
        Me.Label42.TabIndex = 15
        Me.Label42.Text = "热耗散常数："
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label42.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(188, 168)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(19, 17)
        Me.Label64.TabIndex = 42
        Me.Label64.Text = "A"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(187, 146)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(19, 17)
        Me.Label63.TabIndex = 41
        Me.Label63.Text = "A"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(185, 125)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(54, 17)
        Me.Label62.TabIndex = 40
        Me.Label62.Text = "V/(m/s)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(188, 103)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(34, 17)
        Me.Label61.TabIndex = 39
        Me.Label61.Text = "N/A"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Times New Roman", 9.0!)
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
        Me.Label59.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(188, 61)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 17)
        Me.Label59.TabIndex = 37
        Me.Label59.Text = "N"
        '
        'PeakPower
        '
        Me.PeakPower.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PeakPower.Location = New System.Drawing.Point(119, 247)
        Me.PeakPower.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakPower.Name = "PeakPower"
        Me.PeakPower.ReadOnly = True
        Me.PeakPower.Size = New System.Drawing.Size(66, 25)
        Me.PeakPower.TabIndex = 29
        Me.PeakPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousPower
        '
        Me.ContinuousPower.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ContinuousPower.Location = New System.Drawing.Point(119, 226)
        Me.ContinuousPower.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousPower.Name = "ContinuousPower"
        Me.ContinuousPower.ReadOnly = True
        Me.ContinuousPower.Size = New System.Drawing.Size(66, 25)
        Me.ContinuousPower.TabIndex = 28
        Me.ContinuousPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(14, 254)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(104, 12)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "Peak Power："
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(14, 232)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(104, 12)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "RMS Power："
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PhaseResistance
        '
        Me.PhaseResistance.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PhaseResistance.Location = New System.Drawing.Point(119, 205)
        Me.PhaseResistance.Margin = New System.Windows.Forms.Padding(2)
        Me.PhaseResistance.Name = "PhaseResistance"
        Me.PhaseResistance.ReadOnly = True
        Me.PhaseResistance.Size = New System.Drawing.Size(66, 25)
        Me.PhaseResistance.TabIndex = 27
        Me.PhaseResistance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(14, 211)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(104, 12)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "Resistance："
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PhaseInductance
        '
        Me.PhaseInductance.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PhaseInductance.Location = New System.Drawing.Point(119, 184)
        Me.PhaseInductance.Margin = New System.Windows.Forms.Padding(2)
        Me.PhaseInductance.Name = "PhaseInductance"
        Me.PhaseInductance.ReadOnly = True
        Me.PhaseInductance.Size = New System.Drawing.Size(66, 25)
        Me.PhaseInductance.TabIndex = 26
        Me.PhaseInductance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakCurrent
        '
        Me.PeakCurrent.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PeakCurrent.Location = New System.Drawing.Point(119, 163)
        Me.PeakCurrent.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakCurrent.Name = "PeakCurrent"
        Me.PeakCurrent.ReadOnly = True
        Me.PeakCurrent.Size = New System.Drawing.Size(66, 25)
        Me.PeakCurrent.TabIndex = 25
        Me.PeakCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousCurrent
        '
        Me.ContinuousCurrent.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ContinuousCurrent.Location = New System.Drawing.Point(119, 142)
        Me.ContinuousCurrent.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousCurrent.Name = "ContinuousCurrent"
        Me.ContinuousCurrent.ReadOnly = True
        Me.ContinuousCurrent.Size = New System.Drawing.Size(66, 25)
        Me.ContinuousCurrent.TabIndex = 24
        Me.ContinuousCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackEMFConstant
        '
        Me.BackEMFConstant.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.BackEMFConstant.Location = New System.Drawing.Point(119, 121)
        Me.BackEMFConstant.Margin = New System.Windows.Forms.Padding(2)
        Me.BackEMFConstant.Name = "BackEMFConstant"
        Me.BackEMFConstant.ReadOnly = True
        Me.BackEMFConstant.Size = New System.Drawing.Size(66, 25)
        Me.BackEMFConstant.TabIndex = 23
        Me.BackEMFConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ForceConstant
        '
        Me.ForceConstant.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ForceConstant.Location = New System.Drawing.Point(119, 100)
        Me.ForceConstant.Margin = New System.Windows.Forms.Padding(2)
        Me.ForceConstant.Name = "ForceConstant"
        Me.ForceConstant.ReadOnly = True
        Me.ForceConstant.Size = New System.Drawing.Size(66, 25)
        Me.ForceConstant.TabIndex = 22
        Me.ForceConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MotorConstant
        '
        Me.MotorConstant.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.MotorConstant.Location = New System.Drawing.Point(119, 79)
        Me.MotorConstant.Margin = New System.Windows.Forms.Padding(2)
        Me.MotorConstant.Name = "MotorConstant"
        Me.MotorConstant.ReadOnly = True
        Me.MotorConstant.Size = New System.Drawing.Size(66, 25)
        Me.MotorConstant.TabIndex = 21
        Me.MotorConstant.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PeakForce
        '
        Me.PeakForce.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PeakForce.Location = New System.Drawing.Point(119, 58)
        Me.PeakForce.Margin = New System.Windows.Forms.Padding(2)
        Me.PeakForce.Name = "PeakForce"
        Me.PeakForce.ReadOnly = True
        Me.PeakForce.Size = New System.Drawing.Size(66, 25)
        Me.PeakForce.TabIndex = 20
        Me.PeakForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContinuousForce
        '
        Me.ContinuousForce.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ContinuousForce.Location = New System.Drawing.Point(119, 37)
        Me.ContinuousForce.Margin = New System.Windows.Forms.Padding(2)
        Me.ContinuousForce.Name = "ContinuousForce"
        Me.ContinuousForce.ReadOnly = True
        Me.ContinuousForce.Size = New System.Drawing.Size(66, 25)
        Me.ContinuousForce.TabIndex = 19
        Me.ContinuousForce.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(36, 190)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(82, 12)
        Me.Label52.TabIndex = 9
        Me.Label52.Text = "Inductance："
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(14, 170)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(104, 12)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "Peak Current："
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(14, 147)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 12)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "RMS Current："
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(-9, 126)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(127, 12)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "Back EMF Constant："
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(14, 105)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 12)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "Force Constant："
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(-8, 83)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(125, 12)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "Motor Constant ："
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(14, 62)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Peak Force："
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(14, 45)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(104, 12)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "RMS Force："
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CoilWeightA
        '
        Me.CoilWeightA.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilWeightA.Location = New System.Drawing.Point(119, 310)
        Me.CoilWeightA.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilWeightA.Name = "CoilWeightA"
        Me.CoilWeightA.ReadOnly = True
        Me.CoilWeightA.Size = New System.Drawing.Size(66, 25)
        Me.CoilWeightA.TabIndex = 34
        Me.CoilWeightA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoilWeightA.Visible = False
        '
        'CoilLengthA_Label
        '
        Me.CoilLengthA_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilLengthA_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilLengthA_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilLengthA_Label.Location = New System.Drawing.Point(36, 338)
        Me.CoilLengthA_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilLengthA_Label.Name = "CoilLengthA_Label"
        Me.CoilLengthA_Label.Size = New System.Drawing.Size(82, 12)
        Me.CoilLengthA_Label.TabIndex = 18
        Me.CoilLengthA_Label.Text = "行程："
        Me.CoilLengthA_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CoilLengthA_Label.Visible = False
        '
        'CoilWeightA_Label
        '
        Me.CoilWeightA_Label.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoilWeightA_Label.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilWeightA_Label.ForeColor = System.Drawing.Color.Black
        Me.CoilWeightA_Label.Location = New System.Drawing.Point(14, 317)
        Me.CoilWeightA_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CoilWeightA_Label.Name = "CoilWeightA_Label"
        Me.CoilWeightA_Label.Size = New System.Drawing.Size(104, 12)
        Me.CoilWeightA_Label.TabIndex = 17
        Me.CoilWeightA_Label.Text = "动子质量："
        Me.CoilWeightA_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CoilWeightA_Label.Visible = False
        '
        'CoilLengthA
        '
        Me.CoilLengthA.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.CoilLengthA.Location = New System.Drawing.Point(119, 331)
        Me.CoilLengthA.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilLengthA.Name = "CoilLengthA"
        Me.CoilLengthA.ReadOnly = True
        Me.CoilLengthA.Size = New System.Drawing.Size(66, 25)
        Me.CoilLengthA.TabIndex = 35
        Me.CoilLengthA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CoilLengthA.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label186)
        Me.GroupBox3.Controls.Add(Me.txtSaftyMargin)
        Me.GroupBox3.Controls.Add(Me.Label236)
        Me.GroupBox3.Controls.Add(Me.Label77)
        Me.GroupBox3.Controls.Add(Me.VBus_TextBox)
        Me.GroupBox3.Controls.Add(Me.Label78)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.Ip_TextBox)
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Ic_TextBox)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.CoilTemp_TextBox)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(2, 426)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(278, 164)
        Me.GroupBox3.TabIndex = 53
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Actual Application Value of Motor"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.Black
        Me.Label186.Location = New System.Drawing.Point(190, 112)
        Me.Label186.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(20, 17)
        Me.Label186.TabIndex = 14
        Me.Label186.Text = "%"
        '
        'txtSaftyMargin
        '
        Me.txtSaftyMargin.Location = New System.Drawing.Point(122, 110)
        Me.txtSaftyMargin.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSaftyMargin.Name = "txtSaftyMargin"
        Me.txtSaftyMargin.ReadOnly = True
        Me.txtSaftyMargin.Size = New System.Drawing.Size(66, 21)
        Me.txtSaftyMargin.TabIndex = 13
        Me.txtSaftyMargin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label236
        '
        Me.Label236.ForeColor = System.Drawing.Color.Black
        Me.Label236.Location = New System.Drawing.Point(34, 112)
        Me.Label236.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(82, 12)
        Me.Label236.TabIndex = 12
        Me.Label236.Text = "Safty Factor"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(190, 90)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 17)
        Me.Label77.TabIndex = 11
        Me.Label77.Text = "V"
        '
        'VBus_TextBox
        '
        Me.VBus_TextBox.Location = New System.Drawing.Point(122, 87)
        Me.VBus_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.VBus_TextBox.Name = "VBus_TextBox"
        Me.VBus_TextBox.ReadOnly = True
        Me.VBus_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.VBus_TextBox.TabIndex = 7
        Me.VBus_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(12, 90)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(104, 12)
        Me.Label78.TabIndex = 3
        Me.Label78.Text = "DC BusVoltage"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(190, 66)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(17, 17)
        Me.Label75.TabIndex = 10
        Me.Label75.Text = "A"
        '
        'Ip_TextBox
        '
        Me.Ip_TextBox.Location = New System.Drawing.Point(122, 64)
        Me.Ip_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Ip_TextBox.Name = "Ip_TextBox"
        Me.Ip_TextBox.ReadOnly = True
        Me.Ip_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.Ip_TextBox.TabIndex = 6
        Me.Ip_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(34, 66)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(82, 12)
        Me.Label76.TabIndex = 2
        Me.Label76.Text = "Peak Current"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(190, 45)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 17)
        Me.Label73.TabIndex = 9
        Me.Label73.Text = "A"
        '
        'Ic_TextBox
        '
        Me.Ic_TextBox.Location = New System.Drawing.Point(122, 42)
        Me.Ic_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.Ic_TextBox.Name = "Ic_TextBox"
        Me.Ic_TextBox.ReadOnly = True
        Me.Ic_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.Ic_TextBox.TabIndex = 5
        Me.Ic_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(34, 45)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(82, 12)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "RMS Current"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(188, 21)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(23, 17)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "°C"
        '
        'CoilTemp_TextBox
        '
        Me.CoilTemp_TextBox.Location = New System.Drawing.Point(122, 18)
        Me.CoilTemp_TextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.CoilTemp_TextBox.Name = "CoilTemp_TextBox"
        Me.CoilTemp_TextBox.ReadOnly = True
        Me.CoilTemp_TextBox.Size = New System.Drawing.Size(66, 21)
        Me.CoilTemp_TextBox.TabIndex = 4
        Me.CoilTemp_TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(14, 21)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 18)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Coil Temperature"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvMotorList
        '
        Me.dgvMotorList.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMotorList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvMotorList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMotorList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column14, Me.Column15, Me.Column12, Me.Column13})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMotorList.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgvMotorList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMotorList.Location = New System.Drawing.Point(3, 161)
        Me.dgvMotorList.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvMotorList.Name = "dgvMotorList"
        Me.dgvMotorList.RowTemplate.Height = 27
        Me.dgvMotorList.Size = New System.Drawing.Size(607, 541)
        Me.dgvMotorList.TabIndex = 3
        '
        'Column14
        '
        Me.Column14.HeaderText = "Result"
        Me.Column14.Name = "Column14"
        '
        'Column15
        '
        Me.Column15.HeaderText = "Manufacturer"
        Me.Column15.Name = "Column15"
        '
        'Column12
        '
        Me.Column12.HeaderText = "MotorName"
        Me.Column12.Name = "Column12"
        '
        'Column13
        '
        Me.Column13.HeaderText = "SaftyMargin"
        Me.Column13.Name = "Column13"
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 103)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(607, 53)
        Me.Panel4.TabIndex = 4
        '
        'Panel8
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel8, 2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1177, 41)
        Me.Panel8.TabIndex = 5
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1183, 705)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.63593!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.36407!))
        Me.TableLayoutPanel6.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel9, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.977012!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.02299!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1183, 705)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton8})
        Me.ToolStrip2.Location = New System.Drawing.Point(617, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(39, 30)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.BackgroundImage = CType(resources.GetObject("ToolStripButton8.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripButton8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton8.Text = "PDF_ToolStripButton"
        Me.ToolStripButton8.ToolTipText = "生成报告(PDF)"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.btnReport)
        Me.Panel9.Controls.Add(Me.GroupBox19)
        Me.Panel9.Controls.Add(Me.GroupBox18)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(5, 49)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(649, 651)
        Me.Panel9.TabIndex = 0
        '
        'btnReport
        '
        Me.btnReport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReport.BackColor = System.Drawing.Color.White
        Me.btnReport.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.btnReport.Location = New System.Drawing.Point(4, 184)
        Me.btnReport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(642, 30)
        Me.btnReport.TabIndex = 7
        Me.btnReport.Text = "Generate Report"
        Me.btnReport.UseVisualStyleBackColor = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.Controls.Add(Me.Label189)
        Me.GroupBox19.Controls.Add(Me.Label188)
        Me.GroupBox19.Controls.Add(Me.CustTitle_TextBox)
        Me.GroupBox19.Controls.Add(Me.Label215)
        Me.GroupBox19.Controls.Add(Me.CustContact_TextBox)
        Me.GroupBox19.Controls.Add(Me.CustAreaCode_TextBox)
        Me.GroupBox19.Controls.Add(Me.Label212)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Controls.Add(Me.CustEmail_TextBox)
        Me.GroupBox19.Controls.Add(Me.CustName_TextBox)
        Me.GroupBox19.Controls.Add(Me.Label11)
        Me.GroupBox19.Controls.Add(Me.Label14)
        Me.GroupBox19.Controls.Add(Me.Label20)
        Me.GroupBox19.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GroupBox19.Location = New System.Drawing.Point(4, 72)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox19.Size = New System.Drawing.Size(642, 87)
        Me.GroupBox19.TabIndex = 6
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Contact Person's Detail"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(569, 18)
        Me.Label189.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(45, 17)
        Me.Label189.TabIndex = 905
        Me.Label189.Text = "*Must"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(285, 17)
        Me.Label188.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(45, 17)
        Me.Label188.TabIndex = 904
        Me.Label188.Text = "*Must"
        '
        'CustTitle_TextBox
        '
        Me.CustTitle_TextBox.BackColor = System.Drawing.Color.Yellow
        Me.CustTitle_TextBox.Location = New System.Drawing.Point(423, 14)
        Me.CustTitle_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustTitle_TextBox.MaxLength = 50
        Me.CustTitle_TextBox.Name = "CustTitle_TextBox"
        Me.CustTitle_TextBox.Size = New System.Drawing.Size(142, 25)
        Me.CustTitle_TextBox.TabIndex = 1
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(372, 18)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(40, 17)
        Me.Label215.TabIndex = 903
        Me.Label215.Text = "Title :"
        '
        'CustContact_TextBox
        '
        Me.CustContact_TextBox.Location = New System.Drawing.Point(167, 48)
        Me.CustContact_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustContact_TextBox.MaxLength = 15
        Me.CustContact_TextBox.Name = "CustContact_TextBox"
        Me.CustContact_TextBox.Size = New System.Drawing.Size(172, 25)
        Me.CustContact_TextBox.TabIndex = 5
        '
        'CustAreaCode_TextBox
        '
        Me.CustAreaCode_TextBox.Location = New System.Drawing.Point(115, 48)
        Me.CustAreaCode_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustAreaCode_TextBox.MaxLength = 3
        Me.CustAreaCode_TextBox.Name = "CustAreaCode_TextBox"
        Me.CustAreaCode_TextBox.Size = New System.Drawing.Size(32, 25)
        Me.CustAreaCode_TextBox.TabIndex = 4
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(152, 51)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(13, 17)
        Me.Label212.TabIndex = 900
        Me.Label212.Text = ")"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(96, 51)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 17)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "(+"
        '
        'CustEmail_TextBox
        '
        Me.CustEmail_TextBox.Location = New System.Drawing.Point(452, 48)
        Me.CustEmail_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustEmail_TextBox.Name = "CustEmail_TextBox"
        Me.CustEmail_TextBox.Size = New System.Drawing.Size(142, 25)
        Me.CustEmail_TextBox.TabIndex = 6
        '
        'CustName_TextBox
        '
        Me.CustName_TextBox.BackColor = System.Drawing.Color.Yellow
        Me.CustName_TextBox.Location = New System.Drawing.Point(99, 14)
        Me.CustName_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CustName_TextBox.MaxLength = 50
        Me.CustName_TextBox.Name = "CustName_TextBox"
        Me.CustName_TextBox.Size = New System.Drawing.Size(181, 25)
        Me.CustName_TextBox.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(49, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 17)
        Me.Label11.TabIndex = 891
        Me.Label11.Text = "Name :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 17)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Contact NO.  :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(344, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 17)
        Me.Label20.TabIndex = 895
        Me.Label20.Text = "Email Address :"
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.Label187)
        Me.GroupBox18.Controls.Add(Me.CompanyCountry_ComboBox)
        Me.GroupBox18.Controls.Add(Me.Label19)
        Me.GroupBox18.Controls.Add(Me.CompanyName_TextBox)
        Me.GroupBox18.Controls.Add(Me.Label9)
        Me.GroupBox18.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 17)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox18.Size = New System.Drawing.Size(643, 52)
        Me.GroupBox18.TabIndex = 5
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Company Details"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(286, 22)
        Me.Label187.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(45, 17)
        Me.Label187.TabIndex = 896
        Me.Label187.Text = "*Must"
        '
        'CompanyCountry_ComboBox
        '
        Me.CompanyCountry_ComboBox.BackColor = System.Drawing.Color.Yellow
        Me.CompanyCountry_ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CompanyCountry_ComboBox.FormattingEnabled = True
        Me.CompanyCountry_ComboBox.Items.AddRange(New Object() {"Unspecified 未知", "Angola 安哥拉", "Afghanistan 阿富汗", "Albania 阿尔巴尼亚", "Algeria 阿尔及利亚", "Andorra 安道尔共和国", "Anguilla 安圭拉岛", "Antigua and Barbuda 安提瓜和巴布达", "Argentina 阿根廷", "Armenia 亚美尼亚", "Ascension 阿森松", "Australia 澳大利亚", "Austria 奥地利", "Azerbaijan 阿塞拜疆", "Bahamas 巴哈马", "Bahrain 巴林", "Bangladesh 孟加拉国", "Barbados 巴巴多斯", "Belarus 白俄罗斯", "Belgium 比利时", "Belize 伯利兹", "Benin 贝宁", "Bermuda Is. 百慕大群岛", "Bolivia 玻利维亚", "Botswana 博茨瓦纳", "Brazil 巴西", "Brunei 文莱", "Bulgaria 保加利亚", "Burkina-faso 布基纳法索", "Burma 缅甸", "Burundi 布隆迪", "Cameroon 喀麦隆", "Canada 加拿大", "Cayman Is. 开曼群岛", "Central African Republic 中非共和国", "Chad 乍得", "Chile 智利", "China 中国", "Colombia 哥伦比亚", "Congo 刚果", "Cook Is. 库克群岛", "Costa Rica 哥斯达黎加", "Cuba 古巴", "Cyprus 塞浦路斯", "Czech Republic 捷克", "Denmark 丹麦", "Djibouti 吉布提", "Dominica Rep. 多米尼加共和国", "Ecuador 厄瓜多尔", "Egypt 埃及", "EI Salvador 萨尔瓦多", "Estonia 爱沙尼亚", "Ethiopia 埃塞俄比亚", "Fiji 斐济", "Finland 芬兰", "France 法国", "French Guiana 法属圭亚那", "Gabon 加蓬", "Gambia 冈比亚", "Georgia 格鲁吉亚", "Germany 德国", "Ghana 加纳", "Gibraltar 直布罗陀", "Greece 希腊", "Grenada 格林纳达", "Guam 关岛", "Guatemala 危地马拉", "Guinea 几内亚", "Guyana 圭亚那", "Haiti 海地", "Honduras 洪都拉斯", "Hongkong 香港", "Hungary 匈牙利", "Iceland 冰岛", "India 印度", "Indonesia 印度尼西亚", "Iran 伊朗", "Iraq 伊拉克", "Ireland 爱尔兰", "Israel 以色列", "Italy 意大利", "Ivory Coast 科特迪瓦", "Jamaica 牙买加", "Japan 日本", "Jordan 约旦", "Kampuchea (Cambodia ) 柬埔寨", "Kazakstan 哈萨克斯坦", "Kenya 肯尼亚", "Korea 韩国", "Kuwait 科威特", "Kyrgyzstan 吉尔吉斯坦", "Laos 老挝", "Latvia 拉脱维亚", "Lebanon 黎巴嫩", "Lesotho 莱索托", "Liberia 利比里亚", "Libya 利比亚", "Liechtenstein 列支敦士登", "Lithuania 立陶宛", "Luxembourg 卢森堡", "Macao 澳门", "Madagascar 马达加斯加", "Malawi 马拉维", "Malaysia 马来西亚", "Maldives 马尔代夫", "Mali 马里", "Malta 马耳他", "Mariana Is 马里亚那群岛", "Martinique 马提尼克", "Mauritius 毛里求斯", "Mexico 墨西哥", "Moldova, Republic of 摩尔多瓦", "Monaco 摩纳哥", "Mongolia 蒙古", "Montserrat Is 蒙特塞拉特岛", "Morocco 摩洛哥", "Mozambique 莫桑比克", "Namibia 纳米比亚", "Nauru 瑙鲁", "Nepal 尼泊尔", "Netheriands Antilles 荷属安的列斯", "Netherlands 荷兰", "New Zealand 新西兰", "Nicaragua 尼加拉瓜", "Niger 尼日尔", "Nigeria 尼日利亚", "North Korea 朝鲜", "Norway 挪威", "Oman 阿曼", "Pakistan 巴基斯坦", "Panama 巴拿马", "Papua New Cuinea 巴布亚新几内亚", "Paraguay 巴拉圭", "Peru 秘鲁", "Philippines 菲律宾", "Poland 波兰", "French Polynesia 法属玻利尼西亚", "Portugal 葡萄牙", "Puerto Rico 波多黎各", "Qatar 卡塔尔", "Reunion 留尼旺", "Romania 罗马尼亚", "Russia 俄罗斯", "Saint Lueia 圣卢西亚", "Saint Vincent 圣文森特岛", "Samoa Eastern 东萨摩亚(美)", "Samoa Western 西萨摩亚", "San Marino 圣马力诺", "Sao Tome and Principe 圣多美和普林西比", "Saudi Arabia 沙特阿拉伯", "Senegal 塞内加尔", "Seychelles 塞舌尔", "Sierra Leone 塞拉利昂", "Singapore 新加坡", "Slovakia 斯洛伐克", "Slovenia 斯洛文尼亚", "Solomon Is 所罗门群岛", "Somali 索马里", "South Africa 南非", "Spain 西班牙", "Sri Lanka 斯里兰卡", "St.Lucia 圣卢西亚", "St.Vincent 圣文森特", "Sudan 苏丹", "Suriname 苏里南", "Swaziland 斯威士兰", "Sweden 瑞典", "Switzerland 瑞士", "Syria 叙利亚", "Taiwan 台湾省", "Tajikstan 塔吉克斯坦", "Tanzania 坦桑尼亚", "Thailand 泰国", "Togo 多哥", "Tonga 汤加", "Trinidad and Tobago 特立尼达和多巴哥", "Tunisia 突尼斯", "Turkey 土耳其", "Turkmenistan 土库曼斯坦", "Uganda 乌干达", "Ukraine 乌克兰", "United Arab Emirates 阿拉伯联合酋长国", "United Kiongdom 英国", "United States of America 美国", "Uruguay 乌拉圭", "Uzbekistan 乌兹别克斯坦", "Venezuela 委内瑞拉", "Vietnam 越南", "Yemen 也门", "Yugoslavia 南斯拉夫", "Zimbabwe 津巴布韦", "Zaire 扎伊尔", "Zambia 赞比亚"})
        Me.CompanyCountry_ComboBox.Location = New System.Drawing.Point(424, 19)
        Me.CompanyCountry_ComboBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CompanyCountry_ComboBox.Name = "CompanyCountry_ComboBox"
        Me.CompanyCountry_ComboBox.Size = New System.Drawing.Size(142, 25)
        Me.CompanyCountry_ComboBox.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(361, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 17)
        Me.Label19.TabIndex = 895
        Me.Label19.Text = "Country :"
        '
        'CompanyName_TextBox
        '
        Me.CompanyName_TextBox.BackColor = System.Drawing.Color.Yellow
        Me.CompanyName_TextBox.Location = New System.Drawing.Point(99, 16)
        Me.CompanyName_TextBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CompanyName_TextBox.MaxLength = 50
        Me.CompanyName_TextBox.Name = "CompanyName_TextBox"
        Me.CompanyName_TextBox.Size = New System.Drawing.Size(183, 25)
        Me.CompanyName_TextBox.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Company Name :"
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1183, 705)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel5, 2)
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1397, 68)
        Me.Panel5.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1397, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.TreeView1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 76)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(162, 678)
        Me.Panel7.TabIndex = 4
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(2)
        Me.TreeView1.Name = "TreeView1"
        TreeNode5.Name = "节点2"
        TreeNode5.Text = "Axis Design"
        TreeNode6.Name = "节点3"
        TreeNode6.Text = "Velocity Profile"
        TreeNode7.Name = "节点4"
        TreeNode7.Text = "Motor Selection"
        TreeNode8.Name = "节点0"
        TreeNode8.Text = "Report Generator"
        TreeNode9.Name = "节点1"
        TreeNode9.Text = "Axis #1"
        TreeNode10.Name = "节点0"
        TreeNode10.Text = "Melletra Motor Sizer"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode10})
        Me.TreeView1.Size = New System.Drawing.Size(162, 678)
        Me.TreeView1.TabIndex = 2
        '
        'FrmSCurve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1403, 757)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmSCurve"
        Me.Text = "S-Curve"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvAxisDesign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvVelocityProfile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvVelocityProfile2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvMotorList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
