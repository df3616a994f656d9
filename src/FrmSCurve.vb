' Declares the controls of a Windows Forms window that takes coil, bus voltage, current,
' temperature, safety margin and force inputs, shows a motor grid and two ZedGraph charts, and
' collects customer and company details behind a report button. The instance fields initialised
' here run when the form is constructed, before the constructor body calls InitializeComponent.
' That means the startup-relative paths and the iTextSharp font exist before any control does.
Imports ZedGraph
Imports iTextSharp.text.pdf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSCurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor must call InitializeComponent first, because every WithEvents control field
    ''' below stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its handle and child controls
        ' even if disposing the component container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, when disposing is True.
            ' During finalization other managed objects may already have been collected, so they
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles clauses bind to these controls' events. The
    ''' binding moves automatically to a new object if a field is reassigned.
    ''' </summary>
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents CoilWeightA As System.Windows.Forms.TextBox
    Friend WithEvents CoilLengthA_Label As System.Windows.Forms.Label
    Friend WithEvents CoilWeightA_Label As System.Windows.Forms.Label
    Friend WithEvents CoilLengthA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents txtSaftyMargin As System.Windows.Forms.TextBox
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents VBus_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Ip_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Ic_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CoilTemp_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtRMSForce As System.Windows.Forms.TextBox
    Friend WithEvents txtPeakForce As System.Windows.Forms.TextBox
    Friend WithEvents dgvMotorList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents prompt As System.Windows.Forms.Label
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSelectedMotor As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Two separate ZedGraph controls give each plot its own pane, axes and scaling.
    ''' </summary>
    Friend WithEvents ZedGraphControl_Vel As ZedGraph.ZedGraphControl
    Friend WithEvents ZedGraphControl_Force As ZedGraph.ZedGraphControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents CustTitle_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents CustContact_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustAreaCode_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CustEmail_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustName_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents CompanyCountry_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CompanyName_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnReport As System.Windows.Forms.Button

    ''' <summary>
    ''' Both paths come from Application.StartupPath, the executable's folder, rather than the
    ''' process working directory, so a change of working directory does not affect them.
    ''' </summary>
    Dim picPath As String = Application.StartupPath + "\Images"
    Dim CurrentDirectory As String = Application.StartupPath
    ''' <summary>
    ''' CreateFont runs as a field initializer during construction. With Identity-H encoding and
    ''' embedding set to True, the TrueType glyphs are embedded in any PDF that uses this font, so
    ''' Unicode text renders without the font being installed where the PDF is opened. If the file
    ''' cannot be read, CreateFont throws and the form cannot be created.
    ''' </summary>
    Dim ChineseFont As BaseFont =
            BaseFont.CreateFont(CurrentDirectory + "\\Fonts\\Calibri.ttf", "Identity-H", True)

    ''' <summary>
    ''' Starts as Nothing, so code must assign it before reading any of its members.
    ''' </summary>
    Private m_loadParam As loadParam

End Class
