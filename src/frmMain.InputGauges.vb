' Manages the gauge list of the main form, keeping three things in step: the random-access gauge
' file, the in-memory FileTypeData table and the cboInputFileType list. Record number N in the
' gauge file is always list index N-1, and every handler converts between the two by adding or
' subtracting 1. Deleting a gauge rewrites the file through a temporary copy, adjusts the default
' stored in record 1 of the INI file, and then rebuilds the table and list through
' Read_Gauge_File. Editing copies the selected record into the ExG_Box panel and lays the panel
' out for fixed-column or delimited input. The browse button sets the input file and keeps the
' default input and output directories filled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents Label36 As System.Windows.Forms.Label

    Private Sub cboInputFileType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboInputFileType.SelectedIndexChanged
        ' Converts the zero-based list index into the one-based gauge record number, so the first
        ' gauge is 1.
        CurFileType = cboInputFileType.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Shows GroupBox1 and disables cmdProcessData while it is open.
    ''' </summary>
    Private Sub cmdAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAbout.Click
        GroupBox1.Visible = True
        cmdProcessData.Enabled = False
    End Sub

    ''' <summary>
    ''' Removes the selected gauge by copying every other record, in order, into a temporary random
    ''' file, which then replaces the gauge file.
    ''' </summary>
    Private Sub cmdDelGauge_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelGauge.Click

        Dim i, fn, fn_tmp, NewRecNum As Integer
        Dim DelGaugeNum As Object
        Dim ans As Object
        Dim DelGaugeName As Object
        Dim FileTypeRec As iniTypes.FileType
        Dim RISTdefaults As iniTypes.RISTDefaults

        ' The last remaining gauge can never be deleted, so the list is never left empty.
        If NumFileTypes = 1 Then
            DelGaugeName = Trim(cboInputFileType.Text)
            VB.MsgBox("Cannot delete " & DelGaugeName & ": no other gauges exist.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        DelGaugeName = Trim(cboInputFileType.SelectedItem.ToString)
        ans = VB.MsgBox("Delete " & DelGaugeName & " from gauge collection?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RIST")

        If ans = MsgBoxResult.Yes Then

            ' The temporary copy sits beside the executable and is removed once it has been copied
            ' back.
            Dim Gauge_file_tmp As String = My.Application.Info.DirectoryPath & "\~tmpgauge.dat"

            fn = FreeFile()
            FileOpen(fn, Gauge_file, OpenMode.Random)

            ' FreeFile is called only after fn is opened, because it returns the lowest unused
            ' number and would otherwise give the same number twice.
            fn_tmp = FreeFile()
            FileOpen(fn_tmp, Gauge_file_tmp, OpenMode.Random)

            DelGaugeNum = (cboInputFileType.SelectedIndex + 1)

            NewRecNum = 0

            ' Surviving records are renumbered without a gap. With 4 gauges and gauge 2 deleted,
            ' records 1, 3 and 4 are written as 1, 2 and 3, and NewRecNum ends at 3.
            For i = 1 To NumFileTypes
                FileGet(fn, FileTypeRec, i)
                If i <> DelGaugeNum Then
                    NewRecNum = NewRecNum + 1
                    FilePut(fn_tmp, FileTypeRec, NewRecNum)
                End If
            Next i

            ' Both files are closed before the Kill and the copy, because neither can be done
            ' while a file is open.
            FileClose(fn)
            FileClose(fn_tmp)

            ' NumFileTypes now gives the record count of the rewritten file, and Read_Gauge_File
            ' depends on it.
            NumFileTypes = NewRecNum

            VB.Kill(Gauge_file)
            FileCopy(Gauge_file_tmp, Gauge_file)
            VB.Kill(Gauge_file_tmp)

            ' A default gauge stored after the deleted one moves down a record with it.
            fn = FreeFile()
            FileOpen(fn, INIFile, OpenMode.Random)
            FileGet(fn, RISTdefaults, 1)
            ' With 3 gauges and default 3, deleting gauge 1 moves the default to 2, the same
            ' gauge. Deleting gauge 3 itself leaves 3, which Read_Gauge_File then finds out of
            ' range.
            If DelGaugeNum < RISTdefaults.DefFileType Then RISTdefaults.DefFileType = RISTdefaults.DefFileType - 1
            FilePut(fn, RISTdefaults, 1)
            FileClose(fn)
            ' The module-level default is updated so the reload below selects the right entry.
            DefFileType = RISTdefaults.DefFileType

        End If

        ' This runs whether or not the deletion was confirmed, so after a No the list is simply
        ' reloaded and the default reselected.
        Read_Gauge_File()

    End Sub

    ''' <summary>
    ''' Rereads RIST.GAUGE into FileTypeData and the Input gauge list, selecting the default gauge.
    ''' </summary>
    Private Sub Read_Gauge_File()
        Dim i, fn As Integer
        Dim FileTypeRec As iniTypes.FileType

        'open and read the RIST.GAUGE file
        fn = FreeFile()
        FileOpen(fn, Gauge_file, OpenMode.Random)

        cboInputFileType.Items.Clear()
        ' Row 0 and column 0 stay unused, so rows match record numbers and columns 1 to 40 hold
        ' the record fields in the order below.
        ReDim FileTypeData(NumFileTypes, 40)

        For i = 1 To NumFileTypes
            FileGet(fn, FileTypeRec, i)
            FileTypeData(i, 1) = FileTypeRec.Name
            FileTypeData(i, 2) = FileTypeRec.Month_1st_col
            FileTypeData(i, 3) = FileTypeRec.Month_cols
            FileTypeData(i, 4) = FileTypeRec.Day_1st_col
            FileTypeData(i, 5) = FileTypeRec.Day_cols
            FileTypeData(i, 6) = FileTypeRec.Year_1st_col
            FileTypeData(i, 7) = FileTypeRec.Year_cols
            FileTypeData(i, 8) = FileTypeRec.Hour_1st_col
            FileTypeData(i, 9) = FileTypeRec.Hour_cols
            FileTypeData(i, 10) = FileTypeRec.Minute_1st_col
            FileTypeData(i, 11) = FileTypeRec.Minute_cols
            FileTypeData(i, 12) = FileTypeRec.Second_1st_col
            FileTypeData(i, 13) = FileTypeRec.Second_cols
            FileTypeData(i, 14) = FileTypeRec.Gauge_1st_col
            FileTypeData(i, 15) = FileTypeRec.Gauge_cols
            FileTypeData(i, 16) = FileTypeRec.FirstRec_opt
            FileTypeData(i, 17) = FileTypeRec.LastRec_opt
            FileTypeData(i, 18) = FileTypeRec.InputUnits
            FileTypeData(i, 19) = FileTypeRec.TipVal
            FileTypeData(i, 20) = FileTypeRec.HeaderRec
            FileTypeData(i, 21) = FileTypeRec.ValueType
            FileTypeData(i, 22) = FileTypeRec.ReadGauge
            FileTypeData(i, 23) = FileTypeRec.ScanInterval
            FileTypeData(i, 24) = FileTypeRec.Rec_Type
            FileTypeData(i, 25) = FileTypeRec.delim_comma
            FileTypeData(i, 26) = FileTypeRec.delim_comma_flag
            FileTypeData(i, 27) = FileTypeRec.delim_space
            FileTypeData(i, 28) = FileTypeRec.delim_space_flag
            FileTypeData(i, 29) = FileTypeRec.delim_tab
            FileTypeData(i, 30) = FileTypeRec.delim_tab_flag
            FileTypeData(i, 31) = FileTypeRec.delim_colon
            FileTypeData(i, 32) = FileTypeRec.delim_colon_flag
            FileTypeData(i, 33) = FileTypeRec.delim_semicolon
            FileTypeData(i, 34) = FileTypeRec.delim_semicolon_flag
            FileTypeData(i, 35) = FileTypeRec.delim_slash
            FileTypeData(i, 36) = FileTypeRec.delim_slash_flag
            FileTypeData(i, 37) = FileTypeRec.delim_other
            FileTypeData(i, 38) = FileTypeRec.delim_other_flag
            FileTypeData(i, 39) = FileTypeRec.delim_other_chr
            FileTypeData(i, 40) = FileTypeRec.daytime
        Next i

        FileClose(fn)

        ' The list is filled in record order, which keeps SelectedIndex + 1 equal to the record
        ' number that the other handlers read and write.
        For i = 1 To NumFileTypes
            cboInputFileType.Items.Add(FileTypeData(i, 1))
        Next

        ' A default gauge that has been deleted gives way to the first.
        If DefFileType < 1 Or DefFileType > NumFileTypes Then DefFileType = 1
        ' The default is clamped in memory only; record 1 of the INI file is not rewritten here.
        cboInputFileType.SelectedIndex = (DefFileType - 1)

    End Sub

    ''' <summary>
    ''' Reads the selected gauge record and fills the ExG_Box edit panel with it, showing the panel
    ''' last.
    ''' </summary>
    Private Sub cmdEditGauge_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditGauge.Click

        Dim fn As Integer

        fn = FreeFile()
        FileOpen(fn, Gauge_file, OpenMode.Random)

        Dim FileTypeRec As iniTypes.FileType
        ' The record number is taken from the list position, which Read_Gauge_File keeps aligned
        ' with the file.
        FileGet(fn, FileTypeRec, cboInputFileType.SelectedIndex + 1)

        ' Rec_Type 0 means fixed columns and 1 means delimited. Any other value matches neither
        ' case and leaves the panel layout as it was.
        Select Case FileTypeRec.Rec_Type

            Case 0  'fixed columns

                RadioButton5.Checked = True
                txt_ExG_Month_cols.Text = FileTypeRec.Month_cols
                txt_ExG_Day_cols.Text = FileTypeRec.Day_cols
                txt_ExG_Year_cols.Text = FileTypeRec.Year_cols
                txt_ExG_Hour_cols.Text = FileTypeRec.Hour_cols
                txt_ExG_Min_cols.Text = FileTypeRec.Minute_cols
                txt_ExG_Second_cols.Text = FileTypeRec.Second_cols
                txt_ExG_Gauge_cols.Text = FileTypeRec.Gauge_cols
                ' The layout handler is called directly, after the column widths are filled.
                ' Unlike RadioButton6_Click, it leaves those text boxes' contents in place.
                RadioButton5_Click(RadioButton5, New System.EventArgs())

            Case 1  'free format

                RadioButton6.Checked = True
                ' For delimited records the layout handler runs first, because it clears the
                ' column-width boxes; the checkbox states are set afterwards.
                RadioButton6_Click(RadioButton6, New System.EventArgs())
                ' Only the stored delimiters are ticked, so none stays ticked from another gauge.
                For Each delim_box As CheckBox In {Chk_Comma_2, Chk_Space_2, Chk_Tab_2, Chk_Colon_2, Chk_Semicolon_2, Chk_Slash_2, Chk_Other_2, _
                        Chk_Comma_Flag2, Chk_Space_Flag2, Chk_Tab_Flag2, Chk_Colon_Flag2, Chk_Semicolon_Flag2, Chk_Slash_Flag2, Chk_Other_Flag2}
                    delim_box.Checked = False
                Next
                If (FileTypeRec.delim_comma = 1) Then Chk_Comma_2.Checked = True
                If (FileTypeRec.delim_space = 1) Then Chk_Space_2.Checked = True
                If (FileTypeRec.delim_tab = 1) Then Chk_Tab_2.Checked = True
                If (FileTypeRec.delim_colon = 1) Then Chk_Colon_2.Checked = True
                If (FileTypeRec.delim_semicolon = 1) Then Chk_Semicolon_2.Checked = True
                If (FileTypeRec.delim_slash = 1) Then Chk_Slash_2.Checked = True
                If (FileTypeRec.delim_other = 1) Then
                    Chk_Other_2.Checked = True
                    ' The other delimiter is stored as a character code: the character is shown in
                    ' Txt_Other_2 and the code itself in Txt_Asc_2.
                    Txt_Other_2.Text = VB.Chr(FileTypeRec.delim_other_chr)
                    Txt_Asc_2.Text = FileTypeRec.delim_other_chr
                    Txt_Other_2.Enabled = True
                    Txt_Other_2.Visible = True
                    Txt_Asc_2.Visible = True
                    Label11.Visible = True
                Else
                    Txt_Other_2.Text = ""
                    Txt_Asc_2.Text = ""
                    Txt_Other_2.Enabled = False
                    Txt_Other_2.Visible = False
                    Txt_Asc_2.Visible = False
                    Label11.Visible = False
                End If
                If (FileTypeRec.delim_comma_flag = 1) Then Chk_Comma_Flag2.Checked = True
                If (FileTypeRec.delim_space_flag = 1) Then Chk_Space_Flag2.Checked = True
                If (FileTypeRec.delim_tab_flag = 1) Then Chk_Tab_Flag2.Checked = True
                If (FileTypeRec.delim_colon_flag = 1) Then Chk_Colon_Flag2.Checked = True
                If (FileTypeRec.delim_semicolon_flag = 1) Then Chk_Semicolon_Flag2.Checked = True
                If (FileTypeRec.delim_slash_flag = 1) Then Chk_Slash_Flag2.Checked = True
                If (FileTypeRec.delim_other_flag = 1) Then Chk_Other_Flag2.Checked = True

        End Select

        txt_ExG_FileTypeName.Text = FileTypeRec.Name
        txt_ExG_Month_1st_col.Text = FileTypeRec.Month_1st_col
        txt_ExG_Day_1st_col.Text = FileTypeRec.Day_1st_col
        txt_ExG_Year_1st_col.Text = FileTypeRec.Year_1st_col
        txt_ExG_Hour_1st_col.Text = FileTypeRec.Hour_1st_col
        txt_ExG_Min_1st_col.Text = FileTypeRec.Minute_1st_col
        txt_ExG_Second_1st_col.Text = FileTypeRec.Second_1st_col
        txt_ExG_Gauge_1st_col.Text = FileTypeRec.Gauge_1st_col
        ' The stored option values are assigned straight to CheckState, which Option Strict Off
        ' allows as an implicit conversion.
        chk_ExG_FirstRec.CheckState = FileTypeRec.FirstRec_opt
        chk_ExG_LastRec.CheckState = FileTypeRec.LastRec_opt
        txt_ExG_ScanInterval.Text = FileTypeRec.ScanInterval
        ' The file can be closed here because the whole record is already held in FileTypeRec.
        FileClose(fn)

        ' The label is set only for InputUnits 0 or 1; any other value leaves the previous text.
        If FileTypeRec.InputUnits = 0 Then lbl_ExG_TipValUnits.Text = "in"
        If FileTypeRec.InputUnits = 1 Then lbl_ExG_TipValUnits.Text = "mm"
        ' In a single-line If, the statements joined by colons belong to their branch, so exactly
        ' one of RadioButton7 and RadioButton8 ends up checked.
        If FileTypeRec.daytime = 1 Then RadioButton8.Checked = True : RadioButton7.Checked = False Else RadioButton7.Checked = True : RadioButton8.Checked = False

        ' The list is rebuilt on each edit so that its indexes match the stored code: 0 for
        ' English, 1 for Metric. A stored value outside 0..1 makes the SelectedIndex assignment
        ' throw.
        cbo_ExG_InputUnits.Items.Clear()
        cbo_ExG_InputUnits.Items.Add("English")
        cbo_ExG_InputUnits.Items.Add("Metric")
        cbo_ExG_InputUnits.SelectedIndex = FileTypeRec.InputUnits

        txt_ExG_TipVal.Text = FileTypeRec.TipVal

        txt_ExG_HeaderRec.Text = FileTypeRec.HeaderRec

        cbo_ExG_ValueType.Items.Clear()
        cbo_ExG_ValueType.Items.Add("Cumulative number of tips")
        cbo_ExG_ValueType.Items.Add("Total accumulated precipitation")
        cbo_ExG_ValueType.Items.Add("Precipitation during interval")
        ' ValueType selects by position, from 0 for cumulative tips to 2 for precipitation during
        ' the interval.
        cbo_ExG_ValueType.SelectedIndex = FileTypeRec.ValueType

        cbo_ExG_ReadGauge.Items.Clear()
        cbo_ExG_ReadGauge.Items.Add("No")
        cbo_ExG_ReadGauge.Items.Add("Yes")
        ' ReadGauge is stored as 0 for No and 1 for Yes, matching the item order added just above.
        cbo_ExG_ReadGauge.SelectedIndex = FileTypeRec.ReadGauge

        ExG_Box.Visible = True

    End Sub

    ''' <summary>
    ''' Lays the edit panel out for fixed columns, as a fixed-column gauge is shown.
    ''' </summary>
    Private Sub RadioButton5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton5.Click
        '7/23/02 fix for missing input field names when fixed column files are selected
        txt_ExG_Month_cols.Visible = True
        ' The column-count boxes are only made visible here, so values loaded by cmdEditGauge
        ' before this call stay in them.
        txt_ExG_Day_cols.Visible = True
        txt_ExG_Year_cols.Visible = True
        txt_ExG_Hour_cols.Visible = True
        txt_ExG_Min_cols.Visible = True
        txt_ExG_Second_cols.Visible = True
        txt_ExG_Gauge_cols.Visible = True
        lbl_ExG_Heading.Text = "Enter the beginning column and number of columns for each of the parameters listed below."
        lbl_ExG_BegCol.Text = "Beginning column"
        Lbl_ExG_numcols.Visible = True
        ' The delimited preview list is emptied and hidden; fixed-column layouts use the text
        ' preview pane instead.
        ListView1.Items.Clear()
        '7/23/02 hide free format window stuff when fixed column files selected
        ListView1.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Chk_Colon_2.Visible = False
        Chk_Colon_Flag2.Visible = False
        Chk_Comma_2.Visible = False
        Chk_Comma_Flag2.Visible = False
        Chk_Other_2.Visible = False
        Chk_Other_Flag2.Visible = False
        Chk_Semicolon_2.Visible = False
        Chk_Semicolon_Flag2.Visible = False
        Chk_Slash_2.Visible = False
        Chk_Slash_Flag2.Visible = False
        Chk_Space_2.Visible = False
        Chk_Space_Flag2.Visible = False
        Chk_Tab_2.Visible = False
        Chk_Tab_Flag2.Visible = False
        Txt_Other_2.Visible = False
        Label11.Visible = False
        Txt_Asc_2.Visible = False
        ' The preview pane is cleared so that nothing from a previously chosen layout remains in
        ' it.
        txt_ExG_PreviewPane.Text = ""
        txt_ExG_PreviewPane.Visible = True
    End Sub

    ''' <summary>
    ''' Lays the edit panel out for delimited fields, as a delimited gauge is shown.
    ''' </summary>
    Private Sub RadioButton6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton6.Click
        ' Delimited gauges are located by field number alone, so the column counts are blanked as
        ' well as hidden.
        txt_ExG_Month_cols.Text = ""
        txt_ExG_Day_cols.Text = ""
        txt_ExG_Year_cols.Text = ""
        txt_ExG_Hour_cols.Text = ""
        txt_ExG_Min_cols.Text = ""
        txt_ExG_Second_cols.Text = ""
        txt_ExG_Gauge_cols.Text = ""
        txt_ExG_Month_cols.Visible = False
        txt_ExG_Day_cols.Visible = False
        txt_ExG_Year_cols.Visible = False
        txt_ExG_Hour_cols.Visible = False
        txt_ExG_Min_cols.Visible = False
        txt_ExG_Second_cols.Visible = False
        txt_ExG_Gauge_cols.Visible = False
        Lbl_ExG_numcols.Visible = False
        Label6.Visible = True
        Label7.Visible = True
        Chk_Colon_2.Visible = True
        Chk_Colon_Flag2.Visible = True
        Chk_Comma_2.Visible = True
        Chk_Comma_Flag2.Visible = True
        ' Txt_Other_2, Txt_Asc_2 and Label11 are not shown here; cmdEditGauge reveals them only
        ' when an other delimiter is stored.
        Chk_Other_2.Visible = True
        Chk_Other_Flag2.Visible = True
        Chk_Semicolon_2.Visible = True
        Chk_Semicolon_Flag2.Visible = True
        Chk_Slash_2.Visible = True
        Chk_Slash_Flag2.Visible = True
        Chk_Space_2.Visible = True
        Chk_Space_Flag2.Visible = True
        Chk_Tab_2.Visible = True
        Chk_Tab_Flag2.Visible = True
        lbl_ExG_Heading.Text = "Enter the field number for each of the parameters listed below."
        lbl_ExG_BegCol.Text = "Field"
        txt_ExG_PreviewPane.Text = ""
        ' The text preview is replaced by ListView1, which is cleared before it is shown.
        txt_ExG_PreviewPane.Visible = False
        ListView1.Items.Clear()
        ListView1.Visible = True
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    Private Sub cmdFileBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFileBrowse.Click
        'modify browse button so that when you browse, the input data dir is set correctly as well as the
        'output dir, if output dir is null - 9/20/07
        Dim ans As Integer

        OpenFileDialog1.Title = "Select an input file"
        OpenFileDialog1.FileName = ""

        ' An empty input directory falls back to the output directory, and then to the
        ' executable's folder.
        If DefaultInputDir = "" Then
            If DefaultOutputDir <> "" Then
                DefaultInputDir = DefaultOutputDir
            Else
                DefaultInputDir = My.Application.Info.DirectoryPath
            End If
        End If

        OpenFileDialog1.InitialDirectory = DefaultInputDir

        ' Any error raised while the dialog is shown jumps to errhand, which simply leaves the
        ' method.
        On Error GoTo errhand

        ans = OpenFileDialog1.ShowDialog
        OpenFileDialog1.Title = ""

        ' On Cancel the fields stay unchanged.
        If ans = DialogResult.Cancel Then Exit Sub 'cancel was pressed

        ' Error trapping is turned off again, so any later failure is raised normally instead of
        ' being swallowed.
        On Error GoTo 0

        txtFileDirName.Text = OpenFileDialog1.FileName

        ' A trailing backslash is added so that the directory can be joined directly to a file
        ' name.
        DefaultInputDir = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"

        ' An output directory that has already been set is kept; only an empty one takes the input
        ' folder.
        If DefaultOutputDir = "" Then DefaultOutputDir = DefaultInputDir
        Exit Sub
errhand:
    End Sub

    ''' <summary>
    ''' Writes the selected gauge's record number into record 1 of the INI file and changes no other
    ''' field of that record.
    ''' </summary>
    Private Sub cmdMakeDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMakeDefault.Click
        Dim fn As Integer
        Dim ans As Object
        Dim NewDefaultGauge As Object
        Dim RISTdefaults As iniTypes.RISTDefaults

        ' GetItemText returns an empty string when nothing is selected, so the prompt still
        ' builds.
        NewDefaultGauge = cboInputFileType.GetItemText(cboInputFileType.SelectedItem)
        ans = VB.MsgBox("Set " & NewDefaultGauge & " as default input gauge?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RIST")

        If ans = MsgBoxResult.Yes Then

            'open and read the RIST.INI file
            fn = FreeFile()
            FileOpen(fn, INIFile, OpenMode.Random)
            FileGet(fn, RISTdefaults, 1)
            ' The default is stored as a one-based record number, the same form that cmdDelGauge
            ' adjusts and Read_Gauge_File clamps.
            RISTdefaults.DefFileType = cboInputFileType.SelectedIndex + 1
            FilePut(fn, RISTdefaults, 1)
            FileClose(fn)

        End If

    End Sub

End Class
