Option Explicit On

Imports System.Globalization

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdMakeDefault As System.Windows.Forms.Button
    Public WithEvents cmdNewGauge As System.Windows.Forms.Button
    Public WithEvents cmdEditGauge As System.Windows.Forms.Button
    Public WithEvents cmdDelGauge As System.Windows.Forms.Button
    Public WithEvents cmdFileBrowse As System.Windows.Forms.Button
    Public WithEvents txtFileDirName As System.Windows.Forms.TextBox
    Public WithEvents cboInputFileType As System.Windows.Forms.ComboBox
    Public WithEvents lblFileDirName As System.Windows.Forms.Label
    Public WithEvents lblInputFileType As System.Windows.Forms.Label
    Public WithEvents fraInputOptions As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Five output formats use the suffixes _0 to _4, each with a checkbox, a file name box and an
    ''' options button; only _0 has a browse button.
    ''' </summary>
    Public WithEvents _cmdOutputOptions_1 As System.Windows.Forms.Button
    Public WithEvents _txtOutputFile_1 As System.Windows.Forms.TextBox
    Public WithEvents _chkOutputFormat_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkOutputFormat_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkOutputFormat_2 As System.Windows.Forms.CheckBox
    Public WithEvents _txtOutputFile_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtOutputFile_2 As System.Windows.Forms.TextBox
    Public WithEvents _cmdOutputOptions_0 As System.Windows.Forms.Button
    Public WithEvents _cmdOutputOptions_2 As System.Windows.Forms.Button
    Public WithEvents _chkOutputFormat_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkOutputFormat_4 As System.Windows.Forms.CheckBox
    Public WithEvents _txtOutputFile_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtOutputFile_4 As System.Windows.Forms.TextBox
    Public WithEvents _cmdOutputOptions_3 As System.Windows.Forms.Button
    Public WithEvents _cmdOutputOptions_4 As System.Windows.Forms.Button
    Public WithEvents cboOutputUnits As System.Windows.Forms.ComboBox
    Public WithEvents _cmdOutputBrowse_0 As System.Windows.Forms.Button
    Public WithEvents lblModel As System.Windows.Forms.Label
    Public WithEvents lblOutputUnits As System.Windows.Forms.Label
    Public WithEvents lblOutputFileName As System.Windows.Forms.Label
    Public WithEvents fraOutputOptions As System.Windows.Forms.GroupBox
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents cmdAbout As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdProcessData As System.Windows.Forms.Button
    Public WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Anything formatted or parsed with this culture uses a period as decimal separator, whatever
    ''' the machine's regional settings.
    ''' </summary>
    Dim mycult As New CultureInfo("en-US")

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when called from the
        ' finalizer they may already be finalized and must not be touched.
        If Disposing Then
            ' The designer creates this container only when the form has non-control components,
            ' so it can be Nothing here.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed on both paths so its window handle and child controls are
        ' still released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
