' Resets and opens the new-gauge setup panel, and lets the user choose an output file.
' cmdNewGauge_Click clears every column, delimiter and flag input and forces the fixed-column
' layout by calling RadioButton3_Click directly. It then rebuilds the unit, value-type and
' read-gauge lists and preselects the entries stored in GlobalVars. The output browse handler
' reads and updates GlobalVars.DefaultOutputDir and rusle_out_file, so a chosen folder becomes the
' starting folder for the next browse.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports RIST.GlobalVars

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Launch New Gauge Selected"
    Private Sub cmdNewGauge_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewGauge.Click

        txt_NewG_Month_1st_col.Text = ""
        txt_NewG_Month_cols.Text = ""
        txt_NewG_Day_1st_col.Text = ""
        txt_NewG_Day_cols.Text = ""
        txt_NewG_Year_1st_col.Text = ""
        txt_NewG_Year_cols.Text = ""
        txt_NewG_Hour_1st_col.Text = ""
        txt_NewG_Hour_cols.Text = ""
        txt_NewG_Min_1st_col.Text = ""
        txt_NewG_Min_cols.Text = ""
        txt_NewG_Second_1st_col.Text = ""
        txt_NewG_Second_cols.Text = ""
        txt_NewG_Gauge_1st_col.Text = ""
        txt_NewG_Gauge_cols.Text = ""
        chk_NewG_FirstRec.Checked = False
        chk_NewG_LastRec.Checked = False
        txt_NewG_ScanInterval.Text = ""
        ' Setting Checked in code does not raise Click, so the handler is called by hand to hide
        ' the delimiter controls and show the column-count boxes.
        RadioButton3.Checked = True
        RadioButton3_Click(RadioButton3, New System.EventArgs())

        Chk_Colon_1.Checked = False
        Chk_Colon_Flag1.Checked = False
        Chk_Comma_1.Checked = False
        Chk_Comma_Flag1.Checked = False
        Chk_Other_1.Checked = False
        Chk_Other_Flag1.Checked = False
        Chk_SemiColon_1.Checked = False
        Chk_SemiColon_Flag1.Checked = False
        Chk_Slash_1.Checked = False
        Chk_Slash_Flag1.Checked = False
        Chk_Space_1.Checked = False
        Chk_Space_Flag1.Checked = False
        Chk_Tab_1.Checked = False
        Chk_Tab_Flag1.Checked = False
        Txt_Other_1.Text = ""
        Txt_Asc_1.Text = ""

        RadioButton10.Checked = True
        RadioButton9.Checked = False

        ' Only codes 0 and 1 set the tip-value unit label; any other value leaves its previous
        ' text.
        If GlobalVars.InputUnits = 0 Then
            lbl_NewG_TipValUnits.Text = "in"
        End If
        If GlobalVars.InputUnits = 1 Then
            lbl_NewG_TipValUnits.Text = "mm"
        End If

        ' The lists are cleared first so repeated opens do not add duplicate entries. The item
        ' order must match the stored code: 0 selects English, 1 Metric.
        cbo_NewG_InputUnits.Items.Clear()
        cbo_NewG_InputUnits.Items.Add("English")
        cbo_NewG_InputUnits.Items.Add("Metric")
        cbo_NewG_InputUnits.SelectedIndex = GlobalVars.InputUnits

        ' With Option Strict Off the stored tip value is converted to text implicitly.
        txt_NewG_TipVal.Text = GlobalVars.TipVal

        txt_NewG_HeaderRec.Text = GlobalVars.HeaderRec

        cbo_NewG_ValueType.Items.Clear()
        cbo_NewG_ValueType.Items.Add("Cumulative number of tips")
        cbo_NewG_ValueType.Items.Add("Total accumulated precipitation")
        cbo_NewG_ValueType.Items.Add("Precipitation during interval")
        ' The stored ValueType indexes the three entries in the order added, so 2 selects
        ' "Precipitation during interval".
        cbo_NewG_ValueType.SelectedIndex = GlobalVars.ValueType

        cbo_NewG_ReadGauge.Items.Clear()
        cbo_NewG_ReadGauge.Items.Add("No")
        cbo_NewG_ReadGauge.Items.Add("Yes")
        ' ReadGauge 0 selects "No" and 1 selects "Yes".
        cbo_NewG_ReadGauge.SelectedIndex = GlobalVars.ReadGauge

        ' The panel is made visible only after every field has been reset or filled.
        NewGBox.Visible = True


    End Sub

    ''' <summary>
    ''' Lays the new-gauge panel out for fixed columns: column counts and preview pane shown,
    ''' delimiter choices hidden.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton3.Click
        txt_NewG_Month_cols.Visible = True
        txt_NewG_Day_cols.Visible = True
        txt_NewG_Year_cols.Visible = True
        txt_NewG_Hour_cols.Visible = True
        txt_NewG_Min_cols.Visible = True
        txt_NewG_Second_cols.Visible = True
        txt_NewG_Gauge_cols.Visible = True

        lbl_NewG_Heading.Text = "Enter the beginning column and number of columns for each of the parameters listed below."
        lbl_NewG_BegCol.Text = "Beginning column"
        Label_NewG_numcols.Visible = True

        ' In the fixed-column layout the list view is emptied and hidden, and the text preview
        ' pane is cleared and shown instead.
        ListView2.Items.Clear()
        ListView2.Visible = False

        txt_NewG_PreviewPane.Text = ""
        txt_NewG_PreviewPane.Visible = True
        Chk_Colon_1.Visible = False
        Chk_Colon_Flag1.Visible = False
        Chk_Comma_1.Visible = False
        Chk_Comma_Flag1.Visible = False
        Chk_Other_1.Visible = False
        Chk_Other_Flag1.Visible = False
        Chk_SemiColon_1.Visible = False
        Chk_SemiColon_Flag1.Visible = False
        Chk_Slash_1.Visible = False
        Chk_Slash_Flag1.Visible = False
        Chk_Space_1.Visible = False
        Chk_Space_Flag1.Visible = False
        Chk_Tab_1.Visible = False
        Chk_Tab_Flag1.Visible = False
        Txt_Other_1.Visible = False
        Label9.Visible = False
        Txt_Asc_1.Visible = False
    End Sub

#End Region

#Region "Launch Output File Dialog Selected"
    Private Sub _cmdOutputBrowse_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputBrowse_0.Click

        'updated to check for the moveup property at startup
        If (GlobalVars.DefaultOutputDir = "") Then
            ' Fallback order is the input folder, then the application's own folder. For example,
            ' an empty output folder and an input folder of C:\data\ make the dialog open in
            ' C:\data\.
            If DefaultInputDir <> "" Then
                DefaultOutputDir = DefaultInputDir
            Else
                DefaultOutputDir = My.Application.Info.DirectoryPath
            End If
        End If
        ' =================== END update to check for moveup property at startup
        OpenFileDialog1.Title = "Select an output file"
        ' Clearing the name keeps the dialog from preselecting the previously chosen file.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = GlobalVars.DefaultOutputDir

        ' Any error from here to the end of the method jumps to NoFileSelected and is dropped
        ' silently. A cancelled dialog leaves the output file and DefaultOutputDir as they were.
        On Error GoTo NoFileSelected



        'updated code
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The path is kept globally and echoed in the text box so both stay the same.
        GlobalVars.rusle_out_file = OpenFileDialog1.FileName.ToString()
        _txtOutputFile_0.Text = GlobalVars.rusle_out_file
        ' A trailing backslash is added, so choosing C:\runs\out.txt stores C:\runs\ as the next
        ' starting folder.
        GlobalVars.DefaultOutputDir = Path.GetDirectoryName(OpenFileDialog1.FileName) + "\"
        '=========== END updated code

NoFileSelected:
    End Sub
#End Region

End Class
