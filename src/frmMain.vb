' Declares the controls of a Windows Forms main window as one part of a partial class, so that
' setup code and event handlers in other parts of frmMain work with these same instances. Each
' field is only a typed reference and stays Nothing until the setup code creates the control. Most
' fields use WithEvents, which lets handler methods bind to them through Handles clauses. The
' checkboxes form four sets of seven, one set for each suffix _1, _2, _Flag1 and _Flag2, and every
' set has Comma, Tab, Space, Colon, SemiColon, Slash and Other members. Option Strict Off allows
' late binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This field and cdlg1Open are Public and lack WithEvents, so their events cannot be bound
    ''' with Handles clauses.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public cdlg1Open As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The six date pickers are declared out of numeric order, so the suffix numbers do not follow
    ''' declaration order.
    ''' </summary>
    Friend WithEvents DateTimePicker3 As Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As Windows.Forms.DateTimePicker
    Friend WithEvents Chk_Other_1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Slash_1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_SemiColon_1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Colon_1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Space_1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Tab_1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Comma_1 As Windows.Forms.CheckBox
    ''' <summary>
    ''' Casing differs between sets (SemiColon in _1 and Flag1, Semicolon in _2 and Flag2); VB
    ''' identifiers are case-insensitive, so references may use either casing.
    ''' </summary>
    Friend WithEvents Chk_Other_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Slash_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Semicolon_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Colon_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Space_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Tab_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Comma_Flag2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Other_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Slash_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Semicolon_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Colon_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Space_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Tab_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Comma_2 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Other_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Slash_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_SemiColon_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Colon_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Space_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Tab_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Chk_Comma_Flag1 As Windows.Forms.CheckBox
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Proc_label As Windows.Forms.Label
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Friend WithEvents Txt_Strm_Min_File As Windows.Forms.TextBox
    Friend WithEvents Lbl_min_file As Windows.Forms.Label
    Friend WithEvents cmd_choose_strm_min As Windows.Forms.Button
    Friend WithEvents Chk_Strm_Min As Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As Windows.Forms.RadioButton
    Friend WithEvents Label26 As Windows.Forms.Label
    Friend WithEvents GroupBox6 As Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As Windows.Forms.RadioButton
    Friend WithEvents Label27 As Windows.Forms.Label
    Friend WithEvents Label28 As Windows.Forms.Label
    Friend WithEvents Chk_Strm_T As Windows.Forms.CheckBox
    Friend WithEvents Txt_Strm_T_Other As Windows.Forms.TextBox
    Friend WithEvents Btn_Ann_RUS As Windows.Forms.Button
    Friend WithEvents GroupBox9 As Windows.Forms.GroupBox
    Friend WithEvents ChkBxRUSLEGapOn As Windows.Forms.CheckBox
#End Region
    ''' <summary>
    ''' Ordinary private state rather than a control, shared by every partial part of frmMain and
    ''' Nothing until assigned.
    ''' </summary>
    Private InputFileName As String
End Class
