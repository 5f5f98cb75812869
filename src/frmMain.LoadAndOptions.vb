Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the settings file into the globals and onto the option controls, then the gauge file
    ''' into the Input gauge list.
    ''' </summary>
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim fn As Integer
        Dim RISTdefaults As iniTypes.RISTDefaults

        INIFile = My.Application.Info.DirectoryPath & "\RIST.INI"
        Gauge_file = My.Application.Info.DirectoryPath & "\RIST.GAUGE"

        fn = FreeFile()
        FileOpen(fn, INIFile, OpenMode.Random)
        FileGet(fn, RISTdefaults, 1)
        FileClose(fn)

        With RISTdefaults
            DefFileType = .DefFileType
            DefaultInputDir = .DefaultInputDir & ""
            DefaultOutputDir = .DefaultOutputDir & ""
            OutputUnits = .OutputUnits
            EnergyEquation = .EnergyEquation
            SBHours = .SBHours
            SBPrecip = .SBPrecip
            StormsToInclude = .StormsToInclude
            Rusle_omit_opts = .rusle_omit_opts
            RUSLE_Intens_int = .RUSLE_Intens_int
            WEPPBkptOption = .WEPPBkptOption
            OtherOutput = .OtherOutput
            IntMinutes = .IntMinutes
            Storm_Filter = .other_filter
            other_omit_opt = .other_omit_opts
            other_intens_int = .Other_Intens_int
            Annag_Clim_Station = .Annag_Clim_Station
            RUSLE_Gaps_on = .RUSLE_Gap_On
            SWAT_Gaps_On = .SWAT_Gap_On

            cboOutputUnits.Items.Clear()
            cboOutputUnits.Items.Add("English")
            cboOutputUnits.Items.Add("Metric")
            cboOutputUnits.SelectedIndex = OutputUnits

            ' The option buttons of each group are numbered as the stored codes.
            Tick(EnergyEquation + 1, _optEquation_0, _optEquation_1, _optEquation_2)
            txtSBHours.Text = SBHours
            txtSBPrecip.Text = SBPrecip
            Tick(StormsToInclude + 1, _optRUSLEStorms_0, _optRUSLEStorms_1)
            Rbtn_Omit_All_RUSLE.Checked = (Rusle_omit_opts <> 2)
            Rbtn_Omit_Any_RUSLE.Checked = (Rusle_omit_opts = 2)
            ' The filter options hold the ticked conditions: 1 precipitation, 2 intensity, 4 duration.
            Chk_Prec_RUSLE.Checked = (.rusle_filter_option And 1)
            Chk_Intens_RUSLE.Checked = (.rusle_filter_option And 2)
            Chk_DUR_RUSLE.Checked = (.rusle_filter_option And 4)
            Txt_Prec_T_RUSLE.Text = .RUSLE_Prec
            Txt_Intens_RUSLE.Text = .RUSLE_Int
            Txt_Dur_RUSLE.Text = .RUSLE_Dur
            Tick(RUSLE_Intens_int, Rbtn_RUSLE_5, Rbtn_RUSLE_10, Rbtn_RUSLE_15, Rbtn_RUSLE_30, Rbtn_RUSLE_60)
            ChkBxRUSLEGapOn.Checked = (RUSLE_Gaps_on = 1)

            RadioButton1.Checked = (WEPPBkptOption = 0)
            RadioButton2.Checked = (WEPPBkptOption = 1)
            ChkBxSWATGapOn.Checked = (SWAT_Gaps_On = 1)
            Chk_Clim_Sta_AGNPS.Checked = (Annag_Clim_Station = 1)

            _optOtherOutput_2.Checked = (OtherOutput = 2)
            _optOtherOutput_3.Checked = (OtherOutput = 3)
            txtIntMinutes.Text = IntMinutes
            txtPoints.Text = .other_max_pts
            Chk_Strm_T.Checked = (Storm_Filter = 1)
            Rbtn_ALL.Checked = (other_omit_opt = 0)
            Rbtn_ANY.Checked = (other_omit_opt = 1)
            Chk_Omit_Prec_Other.Checked = (.other_filter_option And 1)
            Chk_Omit_Intens_Other.Checked = (.other_filter_option And 2)
            Chk_Omit_Dur_Other.Checked = (.other_filter_option And 4)
            Txt_Strm_T_Other.Text = .Other_Prec
            Txt_Intens_Other.Text = .Other_Int
            Txt_Dur_Other.Text = .Other_Dur
            Tick(other_intens_int, Rbtn_Other_5, Rbtn_Other_10, Rbtn_Other_15, Rbtn_Other_20, Rbtn_Other_30, Rbtn_Other_60)
        End With

        ' The gauge count comes from the gauge file itself, whose last record is not padded to the
        ' record length.
        fn = FreeFile()
        FileOpen(fn, Gauge_file, OpenMode.Random)
        NumFileTypes = (LOF(fn) + 127) \ 128
        FileClose(fn)
        Read_Gauge_File()
    End Sub

    ''' <summary>
    ''' Writes the current options as record 1 of the settings file, which Me.Load reads back.
    ''' </summary>
    Private Sub Cmd_Save_Current_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmd_Save_Current.Click
        Dim fn As Integer
        Dim RISTdefaults As iniTypes.RISTDefaults

        With RISTdefaults
            .NumFileTypes = NumFileTypes
            .DefFileType = cboInputFileType.SelectedIndex + 1
            .DefaultInputDir = DefaultInputDir
            .DefaultOutputDir = DefaultOutputDir
            .OutputUnits = cboOutputUnits.SelectedIndex
            .EnergyEquation = Ticked_Index(_optEquation_0, _optEquation_1, _optEquation_2) - 1
            .SBHours = Val(txtSBHours.Text)
            .SBPrecip = Val(txtSBPrecip.Text)
            .SBPrecipUnits = .OutputUnits
            .StormsToInclude = -CShort(_optRUSLEStorms_1.Checked)
            If Rbtn_Omit_Any_RUSLE.Checked Then .rusle_omit_opts = 2 Else .rusle_omit_opts = 1
            .rusle_filter_option = -(Chk_Prec_RUSLE.Checked) - 2 * (Chk_Intens_RUSLE.Checked) - 4 * (Chk_DUR_RUSLE.Checked)
            .RUSLE_Prec = Val(Txt_Prec_T_RUSLE.Text)
            .RUSLE_Int = Val(Txt_Intens_RUSLE.Text)
            .RUSLE_Dur = Val(Txt_Dur_RUSLE.Text)
            .RUSLE_Intens_int = Ticked_Index(Rbtn_RUSLE_5, Rbtn_RUSLE_10, Rbtn_RUSLE_15, Rbtn_RUSLE_30, Rbtn_RUSLE_60)
            .RUSLE_Gap_On = -CShort(ChkBxRUSLEGapOn.Checked)
            .WEPPBkptOption = -CShort(RadioButton2.Checked)
            .SWAT_Gap_On = -CShort(ChkBxSWATGapOn.Checked)
            .Annag_Clim_Station = -CShort(Chk_Clim_Sta_AGNPS.Checked)
            If _optOtherOutput_2.Checked Then .OtherOutput = 2 Else .OtherOutput = 3
            .IntMinutes = Val(txtIntMinutes.Text)
            .other_max_pts = Val(txtPoints.Text)
            .other_filter = -CShort(Chk_Strm_T.Checked)
            .other_omit_opts = -CShort(Rbtn_ANY.Checked)
            .other_filter_option = -(Chk_Omit_Prec_Other.Checked) - 2 * (Chk_Omit_Intens_Other.Checked) - 4 * (Chk_Omit_Dur_Other.Checked)
            .Other_Prec = Val(Txt_Strm_T_Other.Text)
            .Other_Int = Val(Txt_Intens_Other.Text)
            .Other_Dur = Val(Txt_Dur_Other.Text)
            .Other_Intens_int = Ticked_Index(Rbtn_Other_5, Rbtn_Other_10, Rbtn_Other_15, Rbtn_Other_20, Rbtn_Other_30, Rbtn_Other_60)
        End With

        ' The record must fit the file's 128-byte records, or FilePut stops halfway through it. Its
        ' fixed fields and the folders' two length prefixes take 82 bytes.
        If 82 + Len(DefaultInputDir) + Len(DefaultOutputDir) > 128 Then
            MsgBox("The options were not saved: the input and output folder names are too long.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        fn = FreeFile()
        FileOpen(fn, INIFile, OpenMode.Random)
        FilePut(fn, RISTdefaults, 1)
        FileClose(fn)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        GroupBox1.Visible = False
        cmdProcessData.Enabled = True
    End Sub

    ''' <summary>
    ''' A row's file box, Browse and Options buttons are usable only while its model is ticked.
    ''' </summary>
    Private Sub _chkOutputFormat_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _chkOutputFormat_0.Enter, _chkOutputFormat_0.Leave, _
            _chkOutputFormat_1.Enter, _chkOutputFormat_1.Leave, _chkOutputFormat_2.Enter, _chkOutputFormat_2.Leave, _
            _chkOutputFormat_3.Enter, _chkOutputFormat_3.Leave, _chkOutputFormat_4.Enter, _chkOutputFormat_4.Leave
        Dim Index As String = VB.Right(eventSender.Name, 1)
        fraOutputOptions.Controls("_txtOutputFile_" & Index).Enabled = eventSender.Checked
        fraOutputOptions.Controls("_cmdOutputBrowse_" & Index).Enabled = eventSender.Checked
        fraOutputOptions.Controls("_cmdOutputOptions_" & Index).Enabled = eventSender.Checked
    End Sub

    Private Sub _cmdOutputBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOutputBrowse_1.Click, _cmdOutputBrowse_2.Click, _cmdOutputBrowse_3.Click, _cmdOutputBrowse_4.Click
        If DefaultOutputDir = "" Then
            If DefaultInputDir <> "" Then
                DefaultOutputDir = DefaultInputDir
            Else
                DefaultOutputDir = My.Application.Info.DirectoryPath
            End If
        End If
        OpenFileDialog1.Title = "Select an output file"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = DefaultOutputDir
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        fraOutputOptions.Controls("_txtOutputFile_" & VB.Right(eventSender.Name, 1)).Text = OpenFileDialog1.FileName
        DefaultOutputDir = IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
    End Sub

    ''' <summary>
    ''' Copies the RUSLE panel into the globals that processing reads. A value that is needed and
    ''' not a number is named in a message, and R_outputs is set False.
    ''' </summary>
    Private Sub chk_RUSLE_opts(ByRef R_outputs As Boolean)
        Dim bad As String = ""

        EnergyEquation = Ticked_Index(_optEquation_0, _optEquation_1, _optEquation_2) - 1
        If Not IsNumeric(txtSBHours.Text) Then bad = "storm break hours"
        If Not IsNumeric(txtSBPrecip.Text) Then bad = "storm break precipitation"
        If _optRUSLEStorms_1.Checked Then StormsToInclude = 1 Else StormsToInclude = 0
        If Rbtn_Omit_Any_RUSLE.Checked Then Rusle_omit_opts = 2 Else Rusle_omit_opts = 1
        If StormsToInclude = 1 Then
            Storm_Threshold_RUSLE = Threshold(Chk_Prec_RUSLE, Txt_Prec_T_RUSLE, Rusle_omit_opts = 1, "precipitation threshold", bad)
            Intens_Threshold_RUSLE = Threshold(Chk_Intens_RUSLE, Txt_Intens_RUSLE, Rusle_omit_opts = 1, "intensity threshold", bad)
            Dur_Threshold_RUSLE = Threshold(Chk_DUR_RUSLE, Txt_Dur_RUSLE, Rusle_omit_opts = 1, "duration threshold", bad)
            If Not (Chk_Prec_RUSLE.Checked Or Chk_Intens_RUSLE.Checked Or Chk_DUR_RUSLE.Checked) Then StormsToInclude = 0
        End If
        ' Columns 1 to 5 of the RUSLE intensity table are the 5, 10, 15, 30 and 60-minute peaks.
        RUSLE_Intens_int = Ticked_Index(Rbtn_RUSLE_5, Rbtn_RUSLE_10, Rbtn_RUSLE_15, Rbtn_RUSLE_30, Rbtn_RUSLE_60)
        If ChkBxRUSLEGapOn.Checked Then RUSLE_Gaps_on = 1 Else RUSLE_Gaps_on = 0

        If bad <> "" Then
            MsgBox("RUSLE Options: the " & bad & " must be a number.", MsgBoxStyle.Exclamation)
            R_outputs = False
            Exit Sub
        End If
        SBHours = txtSBHours.Text
        SBPrecip = txtSBPrecip.Text
    End Sub

    ''' <summary>
    ''' Copies the Other panel into the globals that processing reads, as chk_RUSLE_opts does.
    ''' </summary>
    Private Sub chk_other_opts(ByRef O_outputs As Boolean)
        Dim bad As String = ""

        If _optOtherOutput_2.Checked Then OtherOutput = 2 Else OtherOutput = 3
        If OtherOutput = 2 Then
            If Not IsNumeric(txtIntMinutes.Text) OrElse Val(txtIntMinutes.Text) < 1 OrElse Val(txtIntMinutes.Text) <> Int(Val(txtIntMinutes.Text)) Then
                MsgBox("Other Options: the interval length must be a positive whole number of minutes.", MsgBoxStyle.Exclamation)
                O_outputs = False
                Exit Sub
            End If
            IntMinutes = txtIntMinutes.Text
        End If
        If Chk_Strm_T.Checked Then Storm_Filter = 1 Else Storm_Filter = 0
        If Rbtn_ANY.Checked Then other_omit_opt = 1 Else other_omit_opt = 0
        If Storm_Filter = 1 Then
            Storm_Threshold_Other = Threshold(Chk_Omit_Prec_Other, Txt_Strm_T_Other, other_omit_opt = 0, "precipitation threshold", bad)
            Intens_Threshold_Other = Threshold(Chk_Omit_Intens_Other, Txt_Intens_Other, other_omit_opt = 0, "intensity threshold", bad)
            Dur_Threshold_Other = Threshold(Chk_Omit_Dur_Other, Txt_Dur_Other, other_omit_opt = 0, "duration threshold", bad)
            If Not (Chk_Omit_Prec_Other.Checked Or Chk_Omit_Intens_Other.Checked Or Chk_Omit_Dur_Other.Checked) Then Storm_Filter = 0
        End If
        ' Columns 1 to 6 of the Other intensity table are the 5, 10, 15, 20, 30 and 60-minute peaks.
        other_intens_int = Ticked_Index(Rbtn_Other_5, Rbtn_Other_10, Rbtn_Other_15, Rbtn_Other_20, Rbtn_Other_30, Rbtn_Other_60)

        If bad <> "" Then
            MsgBox("Other Options: the " & bad & " must be a number.", MsgBoxStyle.Exclamation)
            O_outputs = False
        End If
    End Sub

    ''' <summary>
    ''' A ticked omission condition's threshold, from its box; what names it in bad when the box
    ''' holds no number. An unticked condition must not decide: under ALL it is always met, under
    ''' ANY never.
    ''' </summary>
    Private Function Threshold(ByVal condition As CheckBox, ByVal box As TextBox, ByVal all As Boolean, ByVal what As String, ByRef bad As String) As Single
        If Not condition.Checked Then
            If all Then Return Single.MaxValue Else Return 0
        End If
        If Not IsNumeric(box.Text) Then bad = what : Return 0
        Return CSng(box.Text)
    End Function

    ''' <summary>
    ''' The 1-based position of the ticked button among buttons, 0 when none is ticked.
    ''' </summary>
    Private Function Ticked_Index(ByVal ParamArray buttons() As RadioButton) As Short
        Return 1 + Array.FindIndex(buttons, Function(b) b.Checked)
    End Function

    ''' <summary>
    ''' Ticks the button at the 1-based position index among buttons, as Ticked_Index reads it.
    ''' </summary>
    Private Sub Tick(ByVal index As Integer, ByVal ParamArray buttons() As RadioButton)
        buttons(index - 1).Checked = True
    End Sub

    ''' <summary>
    ''' Shows the first record's date and time and the chosen interval on the Fixed Interval panel.
    ''' </summary>
    Private Sub Load_fixed_interval()
        lbl_FixInt_Interval.Text = "Specified interval: " & IntMinutes & " minutes"
        lbl_FixInt_FirstRec.Text = "First record: " & Rec_Period(0)
        DateTimePicker5.Value = Rec_Period(0).Date
        DateTimePicker6.Value = Rec_Period(0)
        _opt_FixInt_IntStart_0.Checked = True
    End Sub

End Class
