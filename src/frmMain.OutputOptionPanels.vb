Option Strict Off
Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "RUSLE Options"
    ''' <summary>
    ''' Each option panel opens by showing its box and closes when its OK button hides it. Hidden
    ''' controls keep their values, so the entries are still there the next time the panel opens.
    ''' </summary>
    Private Sub _cmdOutputOptions_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputOptions_0.Click
        RUSLEBox.Visible = True
    End Sub

    Private Sub RUSLE_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RUSLE_OK.Click
        RUSLEBox.Visible = False
    End Sub

    Private Sub Cmd_lst_Missing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_lst_Missing.Click
        GrpBx_RUSLE_Gaps.Visible = True
    End Sub

    Private Sub Btn_Save_Missing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Save_Missing.Click
        GrpBx_RUSLE_Gaps.Visible = False
    End Sub

    ''' <summary>
    ''' Lists every day from the start date through the end date, as month/day/year, among RUSLE's
    ''' missing days or SWAT's.
    ''' </summary>
    Private Sub cmdAddRUSLEperiod_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddRUSLEperiod.Click, cmdAddPeriod.Click
        Dim list As ListBox = Lst_RUSLE_Missing
        ' Taking .Date drops the time of day, so the loop compares whole days. If the start is
        ' after the end, nothing is added.
        Dim day As Date = RUSLE_day_start.Value.Date
        Dim last As Date = RUSLE_day_end.Value.Date
        If eventSender Is cmdAddPeriod Then list = lstMissingDays : day = DateTimePicker2.Value.Date : last = DateTimePicker3.Value.Date
        ' The end day is included. A start on the 30th of a 31-day month and an end on the 2nd of
        ' the next month add 4 entries. Existing entries are not checked, so adding the same
        ' period twice lists those days twice.
        Do While day <= last
            ' The text is written with mycult so that Date.Parse with mycult in cmd_SWAT_OK_Click
            ' and cmdProcessData_Click reads it back.
            list.Items.Add(day.ToString("MM/dd/yyyy", mycult))
            day = day.AddDays(1)
        Loop
    End Sub

    Private Sub cmd_rem_rusle_days_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_rem_rusle_days.Click, cmdRemoveDays.Click
        Dim i As Integer
        Dim list As ListBox = Lst_RUSLE_Missing
        If eventSender Is cmdRemoveDays Then list = lstMissingDays
        ' Items are removed from the highest selected index down, because each removal shifts the
        ' items after it. For example, with items 2 and 5 selected, removing 5 first leaves item 2
        ' where it was.
        For i = list.SelectedIndices.Count - 1 To 0 Step -1
            list.Items.RemoveAt(list.SelectedIndices(i))
        Next
    End Sub

    Private Sub Btn_Clr_RUSLE_Missing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Clr_RUSLE_Missing.Click
        ' Only the RUSLE list is cleared here. The SWAT list changes only through its own add and
        ' remove buttons.
        Lst_RUSLE_Missing.Items.Clear()
    End Sub

    ''' <summary>
    ''' Lists the days of a text file that holds one month/day/year date per line.
    ''' </summary>
    Private Sub Btn_Imp_RUSLE_Missing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Imp_RUSLE_Missing.Click
        Dim fn As Integer
        Dim dataline As String

        OpenFileDialog1.Title = "Select a file of missing days"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' FreeFile supplies an unused file number for the FileOpen, LineInput and FileClose calls.
        fn = FreeFile()
        FileOpen(fn, OpenFileDialog1.FileName, OpenMode.Input)
        Do While Not EOF(fn)
            ' Lines are trimmed, and blank lines are skipped. Each remaining line must parse as a
            ' date under mycult. It is then reformatted to the same month/day/year text that the
            ' period buttons add.
            dataline = Trim(LineInput(fn))
            If dataline <> "" Then Lst_RUSLE_Missing.Items.Add(Date.Parse(dataline, mycult).ToString("MM/dd/yyyy", mycult))
        Loop
        FileClose(fn)
    End Sub

    Private Sub ChkBx_AnnAG_RUS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkBx_AnnAG_RUS.CheckedChanged
        ' The file box and its Browse button are usable only while the checkbox is ticked.
        Txt_Annag_RUSLE.Enabled = ChkBx_AnnAG_RUS.Checked
        Btn_Ann_RUS.Enabled = ChkBx_AnnAG_RUS.Checked
    End Sub

    Private Sub Btn_Ann_RUS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Ann_RUS.Click
        OpenFileDialog1.Title = "Select a RUSLE2 rain data file"
        OpenFileDialog1.FileName = ""
        ' OpenFileDialog1 is shared by several pickers. The CSV filter is set only for this call.
        OpenFileDialog1.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Txt_Annag_RUSLE.Text = OpenFileDialog1.FileName
        ' The filter is cleared whether or not a file was chosen, so later pickers list all files.
        OpenFileDialog1.Filter = ""
    End Sub

    ''' <summary>
    ''' Output units follow the list, and so do the unit labels that the RUSLE and Other values are
    ''' read in.
    ''' </summary>
    Private Sub cboOutputUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOutputUnits.SelectedIndexChanged
        Dim depth As String = "in"
        ' Index 1 gives "mm". Any other index, including -1 when nothing is selected, gives "in".
        If cboOutputUnits.SelectedIndex = 1 Then depth = "mm"
        OutputUnits = cboOutputUnits.SelectedIndex
        LblPrecUnits_RUSLE.Text = depth
        lblSBUnits_RUSLE.Text = depth
        Lbl_units_intens_RUSLE.Text = depth & "/hr"
        Lbl_Units_Dur_RUSLE.Text = "hrs"
        LblUnits_Other.Text = depth
        Lbl_Intens_Other.Text = depth & "/hr"
        Lbl_Dur_Other.Text = "hrs"
    End Sub
#End Region

#Region "WEPP, SWAT and AnnAGNPS Options"
    Private Sub _cmdOutputOptions_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputOptions_1.Click
        WEPP_Box.Visible = True
    End Sub

    Private Sub cmd_WEPP_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_WEPP_OK.Click
        ' WEPPBkptOption changes only in this OK handler, as 1 when RadioButton2 is checked and 0
        ' otherwise.
        If RadioButton2.Checked Then WEPPBkptOption = 1 Else WEPPBkptOption = 0
        WEPP_Box.Visible = False
    End Sub

    Private Sub _cmdOutputOptions_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputOptions_3.Click
        SWAT_Box.Visible = True
    End Sub

    ''' <summary>
    ''' Hands the panel to SWAT_DailyPrecip: the start day, the listed missing days and gap detection.
    ''' </summary>
    Private Sub cmd_SWAT_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_SWAT_OK.Click
        Dim q As Integer
        ' SWAT_StartDate is updated only with the second start option. With the first option it
        ' keeps whatever value it held before.
        If _optStartDay_1.Checked Then
            SWAT_StartOption = 1
            SWAT_StartDate = DateTimePicker1.Value.Date
        Else
            SWAT_StartOption = 0
        End If
        NumMissing = lstMissingDays.Items.Count
        ' The array is sized NumMissing + 1, and element 0 is not set. List item q - 1 goes to
        ' element q, so three entries fill elements 1 to 3. An empty list leaves one unset element
        ' and the loop does not run.
        ReDim SWAT_MissingDates(NumMissing)
        For q = 1 To NumMissing
            ' Each entry is parsed under mycult, the same culture that formatted it.
            SWAT_MissingDates(q) = Date.Parse(lstMissingDays.Items(q - 1).ToString, mycult)
        Next
        ' SWAT_Gaps_On is stored as 1 or 0, not as a Boolean.
        If ChkBxSWATGapOn.Checked Then SWAT_Gaps_On = 1 Else SWAT_Gaps_On = 0
        SWAT_Box.Visible = False
    End Sub

    Private Sub _cmdOutputOptions_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputOptions_4.Click
        AGNPS_Box.Visible = True
    End Sub

    Private Sub cmd_AnnAGNPS_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_AnnAGNPS_OK.Click
        AGNPS_Box.Visible = False
    End Sub

    Private Sub Chk_Clim_Sta_AGNPS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_Clim_Sta_AGNPS.CheckedChanged
        ' Annag_Clim_Station follows the checkbox as 1 or 0 each time it changes.
        If Chk_Clim_Sta_AGNPS.Checked Then Annag_Clim_Station = 1 Else Annag_Clim_Station = 0
    End Sub

    Private Sub Btn_Select_Clim_Sta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Select_Clim_Sta.Click
        OpenFileDialog1.Title = "Select a climate station file"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Clim_Station_File is set both here and when the text box loses focus. This way a picked
        ' file and a typed or edited path are both kept.
        Txt_Clim_Sta_File.Text = OpenFileDialog1.FileName
        Clim_Station_File = Txt_Clim_Sta_File.Text
    End Sub

    Private Sub Txt_Clim_Sta_File_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_Clim_Sta_File.Leave
        ' Only the trimmed text is kept, so stray spaces around a typed path are dropped.
        Clim_Station_File = Trim(Txt_Clim_Sta_File.Text)
    End Sub

    ''' <summary>
    ''' The description goes into a CSV cell, so its commas become semicolons.
    ''' </summary>
    Private Sub Txt_Clim_Sta_desc_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_Clim_Sta_desc.Leave
        clim_station_desc = chk_chars(Trim(Txt_Clim_Sta_desc.Text))
    End Sub
#End Region

#Region "Other Options"
    Private Sub _cmdOutputOptions_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputOptions_2.Click
        Other_Box.Visible = True
    End Sub

    Private Sub cmd_other_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_other_OK.Click
        Other_Box.Visible = False
    End Sub

    Private Sub Chk_Strm_Min_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Chk_Strm_Min.CheckedChanged
        ' The label, the file box and the Browse button follow the checkbox together.
        Lbl_min_file.Enabled = Chk_Strm_Min.Checked
        Txt_Strm_Min_File.Enabled = Chk_Strm_Min.Checked
        cmd_choose_strm_min.Enabled = Chk_Strm_Min.Checked
    End Sub

    Private Sub cmd_choose_strm_min_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_choose_strm_min.Click
        OpenFileDialog1.Title = "Select a minute-by-minute storm precipitation file"
        OpenFileDialog1.FileName = ""
        ' No filter is set here, so the dialog keeps the Filter it already has, which
        ' Btn_Ann_RUS_Click clears after use.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Txt_Strm_Min_File.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Writes the fixed-interval totals from the first record's time or from the time specified.
    ''' </summary>
    Private Sub cmd_FixInt_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_FixInt_OK.Click
        If _opt_FixInt_IntStart_1.Checked Then
            ' The date comes from DateTimePicker5 and the time of day from DateTimePicker6. A
            ' picker date plus a picker time of 08:30 gives that day at 08:30.
            FixedIntStartDate = DateTimePicker5.Value.Date + DateTimePicker6.Value.TimeOfDay
        Else
            ' Otherwise the start is the first element of Rec_Period.
            FixedIntStartDate = Rec_Period(0)
        End If
        ' FixedIntStartDate is set before fix_int_calc runs, and fix_int_calc runs before
        ' write_fixed_int.
        fix_int_calc()
        write_fixed_int()
        ' The message names the Other output file box as the destination.
        MsgBox("Fixed interval precipitation totals are written to " & _txtOutputFile_2.Text & ".", MsgBoxStyle.OkOnly, "RIST")
    End Sub
#End Region

End Class
