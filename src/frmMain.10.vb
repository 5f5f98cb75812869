Option Strict Off
Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "RUSLE Options"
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
    ''' Lists every day from the start date through the end date, as month/day/year.
    ''' </summary>
    Private Sub cmdAddRUSLEperiod_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddRUSLEperiod.Click
        Dim day As Date = RUSLE_day_start.Value.Date
        Do While day <= RUSLE_day_end.Value.Date
            Lst_RUSLE_Missing.Items.Add(day.ToString("MM/dd/yyyy", mycult))
            day = day.AddDays(1)
        Loop
    End Sub

    Private Sub cmd_rem_rusle_days_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_rem_rusle_days.Click
        Dim i As Integer
        For i = Lst_RUSLE_Missing.SelectedIndices.Count - 1 To 0 Step -1
            Lst_RUSLE_Missing.Items.RemoveAt(Lst_RUSLE_Missing.SelectedIndices(i))
        Next
    End Sub

    Private Sub Btn_Clr_RUSLE_Missing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Clr_RUSLE_Missing.Click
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
        fn = FreeFile()
        FileOpen(fn, OpenFileDialog1.FileName, OpenMode.Input)
        Do While Not EOF(fn)
            dataline = Trim(LineInput(fn))
            If dataline <> "" Then Lst_RUSLE_Missing.Items.Add(Date.Parse(dataline, mycult).ToString("MM/dd/yyyy", mycult))
        Loop
        FileClose(fn)
    End Sub

    Private Sub ChkBx_AnnAG_RUS_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkBx_AnnAG_RUS.CheckedChanged
        Txt_Annag_RUSLE.Enabled = ChkBx_AnnAG_RUS.Checked
        Btn_Ann_RUS.Enabled = ChkBx_AnnAG_RUS.Checked
    End Sub

    Private Sub Btn_Ann_RUS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_Ann_RUS.Click
        OpenFileDialog1.Title = "Select a RUSLE2 rain data file"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Txt_Annag_RUSLE.Text = OpenFileDialog1.FileName
        OpenFileDialog1.Filter = ""
    End Sub

    ''' <summary>
    ''' Output units follow the list, and so do the unit labels that the RUSLE and Other values are
    ''' read in.
    ''' </summary>
    Private Sub cboOutputUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboOutputUnits.SelectedIndexChanged
        Dim depth As String = "in"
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

End Class
