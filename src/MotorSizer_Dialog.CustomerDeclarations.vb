' Declares the controls of one dialog form as fields, split across partial files of the same
' class. It covers a new-or-existing choice, dates and quantity, customer and company details,
' stroke and acceleration fields, save dialogs, and drive selection with its ratings and links.
' Each field is declared WithEvents, so any method with a Handles clause naming it receives that
' control's events. Assigning a new control to a field moves those handlers to the new instance.
' Nothing is created here, so each field stays Nothing until it is assigned.
Partial Public Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' If these two radio buttons share a parent container, checking one clears the other
    ''' automatically.
    ''' </summary>
    Friend WithEvents New_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Existing_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents DOD_DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Value of a NumericUpDown is a Decimal kept between its Minimum and Maximum, which
    ''' default to 0 and 100, so larger quantities need a raised Maximum.
    ''' </summary>
    Friend WithEvents Quantity_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Encoder_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ServoDrive_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents StrokeUnitAll_Label As System.Windows.Forms.Label
    Friend WithEvents StrokeAll_Label As System.Windows.Forms.Label
    Friend WithEvents StrokeAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Arrow_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents MaxAccAll_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label211 As System.Windows.Forms.Label
    ''' <summary>
    ''' These are two separate pickers; each keeps its own Value, and nothing in this file links
    ''' them.
    ''' </summary>
    Friend WithEvents CreatedDateMirror_DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents CreatedDate_DateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents CustName_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents CompanyName_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CompanyCountry_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents CustEmail_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustContact_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustAreaCode_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' After ShowDialog, a dialog's FileName should be read only when the result is
    ''' DialogResult.OK.
    ''' </summary>
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CustTitle_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Opposing_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These are Labels, so the drive ratings they show are display text and must be parsed before
    ''' any numeric use.
    ''' </summary>
    Friend WithEvents Drive_ContCurrent As System.Windows.Forms.Label
    Friend WithEvents Drive_PeakCurrent As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Drive_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents SelectedDrive_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Drive_Supply As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking a LinkLabel only raises LinkClicked; opening the manual or guide depends on a
    ''' handler for that event.
    ''' </summary>
    Friend WithEvents Drive_URLManual_LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents Drive_URLQSG_LinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
#End Region
End Class
