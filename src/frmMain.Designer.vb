Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me._chkOutputFormat_1 = New System.Windows.Forms.CheckBox()
        Me._chkOutputFormat_0 = New System.Windows.Forms.CheckBox()
        Me._chkOutputFormat_2 = New System.Windows.Forms.CheckBox()
        Me._chkOutputFormat_3 = New System.Windows.Forms.CheckBox()
        Me._chkOutputFormat_4 = New System.Windows.Forms.CheckBox()
        Me.fraInputOptions = New System.Windows.Forms.GroupBox()
        Me.cmdMakeDefault = New System.Windows.Forms.Button()
        Me.cmdNewGauge = New System.Windows.Forms.Button()
        Me.cmdEditGauge = New System.Windows.Forms.Button()
        Me.cmdDelGauge = New System.Windows.Forms.Button()
        Me.cmdFileBrowse = New System.Windows.Forms.Button()
        Me.txtFileDirName = New System.Windows.Forms.TextBox()
        Me.cboInputFileType = New System.Windows.Forms.ComboBox()
        Me.lblFileDirName = New System.Windows.Forms.Label()
        Me.lblInputFileType = New System.Windows.Forms.Label()
        Me.fraOutputOptions = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me._cmdOutputBrowse_2 = New System.Windows.Forms.Button()
        Me._cmdOutputBrowse_4 = New System.Windows.Forms.Button()
        Me._cmdOutputBrowse_3 = New System.Windows.Forms.Button()
        Me._cmdOutputBrowse_1 = New System.Windows.Forms.Button()
        Me._cmdOutputOptions_1 = New System.Windows.Forms.Button()
        Me._txtOutputFile_1 = New System.Windows.Forms.TextBox()
        Me._txtOutputFile_0 = New System.Windows.Forms.TextBox()
        Me._txtOutputFile_2 = New System.Windows.Forms.TextBox()
        Me._cmdOutputOptions_0 = New System.Windows.Forms.Button()
        Me._cmdOutputOptions_2 = New System.Windows.Forms.Button()
        Me._txtOutputFile_3 = New System.Windows.Forms.TextBox()
        Me._txtOutputFile_4 = New System.Windows.Forms.TextBox()
        Me._cmdOutputOptions_3 = New System.Windows.Forms.Button()
        Me._cmdOutputOptions_4 = New System.Windows.Forms.Button()
        Me.cboOutputUnits = New System.Windows.Forms.ComboBox()
        Me._cmdOutputBrowse_0 = New System.Windows.Forms.Button()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.lblOutputUnits = New System.Windows.Forms.Label()
        Me.lblOutputFileName = New System.Windows.Forms.Label()
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdProcessData = New System.Windows.Forms.Button()
        Me.cdlg1Open = New System.Windows.Forms.OpenFileDialog()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDevDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmd_WEPP_OK = New System.Windows.Forms.Button()
        Me.lblBkpt = New System.Windows.Forms.Label()
        Me.lblNonBkpt = New System.Windows.Forms.Label()
        Me.lblWEPPIntro = New System.Windows.Forms.Label()
        Me.WEPP_Box = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RUSLE_OK = New System.Windows.Forms.Button()
        Me.fraEnergyEq = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me._optEquation_2 = New System.Windows.Forms.RadioButton()
        Me._optEquation_1 = New System.Windows.Forms.RadioButton()
        Me._optEquation_0 = New System.Windows.Forms.RadioButton()
        Me.lblIntensityLimit = New System.Windows.Forms.Label()
        Me.lblEqNotes = New System.Windows.Forms.Label()
        Me.lblSelectEq = New System.Windows.Forms.Label()
        Me.fraSBOptions = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Rbtn_RUSLE_10 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_RUSLE_60 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_RUSLE_30 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_RUSLE_15 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_RUSLE_5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Rbtn_Omit_Any_RUSLE = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Omit_All_RUSLE = New System.Windows.Forms.RadioButton()
        Me.Txt_Dur_RUSLE = New System.Windows.Forms.TextBox()
        Me.Lbl_Units_Dur_RUSLE = New System.Windows.Forms.Label()
        Me.Chk_DUR_RUSLE = New System.Windows.Forms.CheckBox()
        Me.Txt_Intens_RUSLE = New System.Windows.Forms.TextBox()
        Me.Lbl_units_intens_RUSLE = New System.Windows.Forms.Label()
        Me.Chk_Intens_RUSLE = New System.Windows.Forms.CheckBox()
        Me.Chk_Prec_RUSLE = New System.Windows.Forms.CheckBox()
        Me.Txt_Prec_T_RUSLE = New System.Windows.Forms.TextBox()
        Me.LblPrecUnits_RUSLE = New System.Windows.Forms.Label()
        Me.txtSBHours = New System.Windows.Forms.TextBox()
        Me.txtSBPrecip = New System.Windows.Forms.TextBox()
        Me._optRUSLEStorms_1 = New System.Windows.Forms.RadioButton()
        Me._optRUSLEStorms_0 = New System.Windows.Forms.RadioButton()
        Me.lblBreak = New System.Windows.Forms.Label()
        Me.lblOfPrecip = New System.Windows.Forms.Label()
        Me.lblSBUnits_RUSLE = New System.Windows.Forms.Label()
        Me.lblWith = New System.Windows.Forms.Label()
        Me.lblSBValues = New System.Windows.Forms.Label()
        Me.Cmd_lst_Missing = New System.Windows.Forms.Button()
        Me.RUSLEBox = New System.Windows.Forms.GroupBox()
        Me.GrpBx_RUSLE_Gaps = New System.Windows.Forms.GroupBox()
        Me.Btn_Save_Missing = New System.Windows.Forms.Button()
        Me.Grp_RUSLE_Missing = New System.Windows.Forms.GroupBox()
        Me.Btn_Imp_RUSLE_Missing = New System.Windows.Forms.Button()
        Me.Btn_Clr_RUSLE_Missing = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RUSLE_day_end = New System.Windows.Forms.DateTimePicker()
        Me.RUSLE_day_start = New System.Windows.Forms.DateTimePicker()
        Me.cmdAddRUSLEperiod = New System.Windows.Forms.Button()
        Me.cmd_rem_rusle_days = New System.Windows.Forms.Button()
        Me.Lst_RUSLE_Missing = New System.Windows.Forms.ListBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ChkBxRUSLEGapOn = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ChkBx_AnnAG_RUS = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Txt_Annag_RUSLE = New System.Windows.Forms.TextBox()
        Me.Btn_Ann_RUS = New System.Windows.Forms.Button()
        Me._optOtherOutput_3 = New System.Windows.Forms.RadioButton()
        Me._optOtherOutput_0 = New System.Windows.Forms.RadioButton()
        Me._optOtherOutput_1 = New System.Windows.Forms.RadioButton()
        Me.txtPoints = New System.Windows.Forms.TextBox()
        Me._optOtherOutput_2 = New System.Windows.Forms.RadioButton()
        Me.txtIntMinutes = New System.Windows.Forms.TextBox()
        Me.cmd_other_OK = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblPts = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblFixedInt = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Other_Box = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Grp_Other_Intens_Btns = New System.Windows.Forms.GroupBox()
        Me.Rbtn_Other_60 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Other_30 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Other_20 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Other_15 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Other_10 = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Other_5 = New System.Windows.Forms.RadioButton()
        Me.Grp_Omit_Opts = New System.Windows.Forms.GroupBox()
        Me.Rbtn_ANY = New System.Windows.Forms.RadioButton()
        Me.Rbtn_ALL = New System.Windows.Forms.RadioButton()
        Me.Chk_Omit_Dur_Other = New System.Windows.Forms.CheckBox()
        Me.Txt_Strm_T_Other = New System.Windows.Forms.TextBox()
        Me.Lbl_min_file = New System.Windows.Forms.Label()
        Me.Lbl_Dur_Other = New System.Windows.Forms.Label()
        Me.Txt_Strm_Min_File = New System.Windows.Forms.TextBox()
        Me.LblUnits_Other = New System.Windows.Forms.Label()
        Me.Txt_Dur_Other = New System.Windows.Forms.TextBox()
        Me.cmd_choose_strm_min = New System.Windows.Forms.Button()
        Me.Chk_Strm_T = New System.Windows.Forms.CheckBox()
        Me.Chk_Omit_Intens_Other = New System.Windows.Forms.CheckBox()
        Me.Chk_Strm_Min = New System.Windows.Forms.CheckBox()
        Me.Txt_Intens_Other = New System.Windows.Forms.TextBox()
        Me.Chk_Omit_Prec_Other = New System.Windows.Forms.CheckBox()
        Me.Lbl_Intens_Other = New System.Windows.Forms.Label()
        Me._optStartDay_1 = New System.Windows.Forms.RadioButton()
        Me._optStartDay_0 = New System.Windows.Forms.RadioButton()
        Me.cmd_SWAT_OK = New System.Windows.Forms.Button()
        Me.fraMissingDays = New System.Windows.Forms.GroupBox()
        Me.ChkBxSWATGapOn = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.cmdAddPeriod = New System.Windows.Forms.Button()
        Me.cmdRemoveDays = New System.Windows.Forms.Button()
        Me.lstMissingDays = New System.Windows.Forms.ListBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblThru = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SWAT_Box = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cmd_AnnAGNPS_OK = New System.Windows.Forms.Button()
        Me._opt_AGNPS_StartDay_0 = New System.Windows.Forms.RadioButton()
        Me._opt_AGNPS_StartDay_1 = New System.Windows.Forms.RadioButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AGNPS_Box = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Txt_Clim_Sta_desc = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Btn_Select_Clim_Sta = New System.Windows.Forms.Button()
        Me.Txt_Clim_Sta_File = New System.Windows.Forms.TextBox()
        Me.Chk_Clim_Sta_AGNPS = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.txt_ExG_ScanInterval = New System.Windows.Forms.TextBox()
        Me.cbo_ExG_ValueType = New System.Windows.Forms.ComboBox()
        Me.cbo_ExG_ReadGauge = New System.Windows.Forms.ComboBox()
        Me.txt_ExG_HeaderRec = New System.Windows.Forms.TextBox()
        Me.txt_ExG_TipVal = New System.Windows.Forms.TextBox()
        Me.cbo_ExG_InputUnits = New System.Windows.Forms.ComboBox()
        Me.chk_ExG_FirstRec = New System.Windows.Forms.CheckBox()
        Me.chk_ExG_LastRec = New System.Windows.Forms.CheckBox()
        Me.txt_ExG_Second_cols = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Second_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Gauge_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Gauge_cols = New System.Windows.Forms.TextBox()
        Me.cmd_ExG_Cancel = New System.Windows.Forms.Button()
        Me.txt_ExG_FileTypeName = New System.Windows.Forms.TextBox()
        Me.cmd_ExG_Finished = New System.Windows.Forms.Button()
        Me.txt_ExG_Min_cols = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Min_1st_col = New System.Windows.Forms.TextBox()
        Me.cmd_ExG_PreviewData = New System.Windows.Forms.Button()
        Me.txt_ExG_Hour_cols = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Hour_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Year_cols = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Year_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Day_cols = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Day_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Month_cols = New System.Windows.Forms.TextBox()
        Me.txt_ExG_Month_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_ExG_PreviewPane = New System.Windows.Forms.TextBox()
        Me.lbl_ExG_ScanMinutes = New System.Windows.Forms.Label()
        Me.lbl_ExG_ScanInterval = New System.Windows.Forms.Label()
        Me.lbl_ExG_TipValUnits = New System.Windows.Forms.Label()
        Me.lbl_ExG_ValueType = New System.Windows.Forms.Label()
        Me.Lbl_ExG_readg = New System.Windows.Forms.Label()
        Me.lbl_ExG_HeaderRec = New System.Windows.Forms.Label()
        Me.lbl_ExG_TipVal = New System.Windows.Forms.Label()
        Me.lbl_ExG_InputUnits = New System.Windows.Forms.Label()
        Me.lbl_ExG_Seconds = New System.Windows.Forms.Label()
        Me.lbl_ExG_Gauge = New System.Windows.Forms.Label()
        Me.lbl_ExG_Name = New System.Windows.Forms.Label()
        Me.lbl_ExG_Minute = New System.Windows.Forms.Label()
        Me.Lbl_ExG_numcols = New System.Windows.Forms.Label()
        Me.lbl_ExG_BegCol = New System.Windows.Forms.Label()
        Me.lbl_ExG_Hour = New System.Windows.Forms.Label()
        Me.lbl_ExG_Year = New System.Windows.Forms.Label()
        Me.lbl_ExG_Day = New System.Windows.Forms.Label()
        Me.lbl_ExG_Month = New System.Windows.Forms.Label()
        Me.lbl_ExG_Heading = New System.Windows.Forms.Label()
        Me.ExG_Box = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_Asc_2 = New System.Windows.Forms.TextBox()
        Me.Chk_Other_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Slash_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Semicolon_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Colon_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Space_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Tab_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Comma_Flag2 = New System.Windows.Forms.CheckBox()
        Me.Txt_Other_2 = New System.Windows.Forms.TextBox()
        Me.Chk_Other_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Slash_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Semicolon_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Colon_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Space_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Tab_2 = New System.Windows.Forms.CheckBox()
        Me.Chk_Comma_2 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txt_NewG_ScanInterval = New System.Windows.Forms.TextBox()
        Me.cbo_NewG_ValueType = New System.Windows.Forms.ComboBox()
        Me.cbo_NewG_ReadGauge = New System.Windows.Forms.ComboBox()
        Me.txt_NewG_HeaderRec = New System.Windows.Forms.TextBox()
        Me.txt_NewG_TipVal = New System.Windows.Forms.TextBox()
        Me.cbo_NewG_InputUnits = New System.Windows.Forms.ComboBox()
        Me.chk_NewG_FirstRec = New System.Windows.Forms.CheckBox()
        Me.chk_NewG_LastRec = New System.Windows.Forms.CheckBox()
        Me.txt_NewG_Second_cols = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Second_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Gauge_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Gauge_cols = New System.Windows.Forms.TextBox()
        Me.cmd_NewG_Cancel = New System.Windows.Forms.Button()
        Me.txt_NewG_FileTypeName = New System.Windows.Forms.TextBox()
        Me.cmd_NewG_Finished = New System.Windows.Forms.Button()
        Me.txt_NewG_Min_cols = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Min_1st_col = New System.Windows.Forms.TextBox()
        Me.cmd_NewG_PreviewData = New System.Windows.Forms.Button()
        Me.txt_NewG_Hour_cols = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Hour_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Year_cols = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Year_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Day_cols = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Day_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Month_cols = New System.Windows.Forms.TextBox()
        Me.txt_NewG_Month_1st_col = New System.Windows.Forms.TextBox()
        Me.txt_NewG_PreviewPane = New System.Windows.Forms.TextBox()
        Me.lbl_NewG_ScanInterval = New System.Windows.Forms.Label()
        Me.lbl_NewG_ScanMinutes = New System.Windows.Forms.Label()
        Me.lbl_NewG_TipValUnits = New System.Windows.Forms.Label()
        Me.lbl_NewG_ValueType = New System.Windows.Forms.Label()
        Me.Label_NewG_readG = New System.Windows.Forms.Label()
        Me.lbl_NewG_HeaderRec = New System.Windows.Forms.Label()
        Me.lbl_NewG_TipVal = New System.Windows.Forms.Label()
        Me.lbl_NewG_InputUnits = New System.Windows.Forms.Label()
        Me.lbl_NewG_Seconds = New System.Windows.Forms.Label()
        Me.lbl_NewG_Gauge = New System.Windows.Forms.Label()
        Me.lbl_NewG_Name = New System.Windows.Forms.Label()
        Me.lbl_NewG_Minute = New System.Windows.Forms.Label()
        Me.Label_NewG_numcols = New System.Windows.Forms.Label()
        Me.lbl_NewG_BegCol = New System.Windows.Forms.Label()
        Me.lbl_NewG_Hour = New System.Windows.Forms.Label()
        Me.lbl_NewG_Year = New System.Windows.Forms.Label()
        Me.lbl_NewG_Day = New System.Windows.Forms.Label()
        Me.lbl_NewG_Month = New System.Windows.Forms.Label()
        Me.lbl_NewG_Heading = New System.Windows.Forms.Label()
        Me.NewGBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_Asc_1 = New System.Windows.Forms.TextBox()
        Me.Chk_Other_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Slash_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Chk_SemiColon_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Colon_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Space_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Tab_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Comma_Flag1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Other_1 = New System.Windows.Forms.TextBox()
        Me.Chk_Other_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Slash_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_SemiColon_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Colon_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Space_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Tab_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Comma_1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Proc_label = New System.Windows.Forms.Label()
        Me.Progress_label = New System.Windows.Forms.Label()
        Me.cmd_FixInt_OK = New System.Windows.Forms.Button()
        Me._opt_FixInt_IntStart_1 = New System.Windows.Forms.RadioButton()
        Me._opt_FixInt_IntStart_0 = New System.Windows.Forms.RadioButton()
        Me.Label_FixInt_1 = New System.Windows.Forms.Label()
        Me.lbl_FixInt_FirstRec = New System.Windows.Forms.Label()
        Me.lbl_FixInt_Interval = New System.Windows.Forms.Label()
        Me.FixInt_Box = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Cmd_Save_Current = New System.Windows.Forms.Button()
        Me.fraInputOptions.SuspendLayout()
        Me.fraOutputOptions.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WEPP_Box.SuspendLayout()
        Me.fraEnergyEq.SuspendLayout()
        Me.fraSBOptions.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.RUSLEBox.SuspendLayout()
        Me.GrpBx_RUSLE_Gaps.SuspendLayout()
        Me.Grp_RUSLE_Missing.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Other_Box.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Grp_Other_Intens_Btns.SuspendLayout()
        Me.Grp_Omit_Opts.SuspendLayout()
        Me.fraMissingDays.SuspendLayout()
        Me.SWAT_Box.SuspendLayout()
        Me.AGNPS_Box.SuspendLayout()
        Me.ExG_Box.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.NewGBox.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FixInt_Box.SuspendLayout()
        Me.SuspendLayout()
        '
        '_chkOutputFormat_1
        '
        Me._chkOutputFormat_1.AutoSize = True
        Me._chkOutputFormat_1.BackColor = System.Drawing.Color.SeaGreen
        Me._chkOutputFormat_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkOutputFormat_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkOutputFormat_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkOutputFormat_1.Location = New System.Drawing.Point(5, 99)
        Me._chkOutputFormat_1.Name = "_chkOutputFormat_1"
        Me._chkOutputFormat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkOutputFormat_1.Size = New System.Drawing.Size(62, 17)
        Me._chkOutputFormat_1.TabIndex = 35
        Me._chkOutputFormat_1.Text = "WEPP"
        Me._chkOutputFormat_1.UseVisualStyleBackColor = False
        '
        '_chkOutputFormat_0
        '
        Me._chkOutputFormat_0.AutoSize = True
        Me._chkOutputFormat_0.BackColor = System.Drawing.Color.SeaGreen
        Me._chkOutputFormat_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkOutputFormat_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkOutputFormat_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkOutputFormat_0.Location = New System.Drawing.Point(4, 48)
        Me._chkOutputFormat_0.Name = "_chkOutputFormat_0"
        Me._chkOutputFormat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkOutputFormat_0.Size = New System.Drawing.Size(67, 17)
        Me._chkOutputFormat_0.TabIndex = 34
        Me._chkOutputFormat_0.Text = "RUSLE"
        Me._chkOutputFormat_0.UseVisualStyleBackColor = False
        '
        '_chkOutputFormat_2
        '
        Me._chkOutputFormat_2.AutoSize = True
        Me._chkOutputFormat_2.BackColor = System.Drawing.Color.SeaGreen
        Me._chkOutputFormat_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkOutputFormat_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkOutputFormat_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkOutputFormat_2.Location = New System.Drawing.Point(4, 260)
        Me._chkOutputFormat_2.Name = "_chkOutputFormat_2"
        Me._chkOutputFormat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkOutputFormat_2.Size = New System.Drawing.Size(57, 17)
        Me._chkOutputFormat_2.TabIndex = 33
        Me._chkOutputFormat_2.Text = "Other"
        Me._chkOutputFormat_2.UseVisualStyleBackColor = False
        '
        '_chkOutputFormat_3
        '
        Me._chkOutputFormat_3.AutoSize = True
        Me._chkOutputFormat_3.BackColor = System.Drawing.Color.SeaGreen
        Me._chkOutputFormat_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkOutputFormat_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkOutputFormat_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkOutputFormat_3.Location = New System.Drawing.Point(4, 152)
        Me._chkOutputFormat_3.Name = "_chkOutputFormat_3"
        Me._chkOutputFormat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkOutputFormat_3.Size = New System.Drawing.Size(62, 17)
        Me._chkOutputFormat_3.TabIndex = 28
        Me._chkOutputFormat_3.Text = "SWAT"
        Me._chkOutputFormat_3.UseVisualStyleBackColor = False
        '
        '_chkOutputFormat_4
        '
        Me._chkOutputFormat_4.AutoSize = True
        Me._chkOutputFormat_4.BackColor = System.Drawing.Color.SeaGreen
        Me._chkOutputFormat_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkOutputFormat_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkOutputFormat_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkOutputFormat_4.Location = New System.Drawing.Point(4, 207)
        Me._chkOutputFormat_4.Name = "_chkOutputFormat_4"
        Me._chkOutputFormat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkOutputFormat_4.Size = New System.Drawing.Size(90, 17)
        Me._chkOutputFormat_4.TabIndex = 27
        Me._chkOutputFormat_4.Text = "AnnAGNPS"
        Me._chkOutputFormat_4.UseVisualStyleBackColor = False
        '
        'fraInputOptions
        '
        Me.fraInputOptions.BackColor = System.Drawing.Color.SeaGreen
        Me.fraInputOptions.Controls.Add(Me.cmdMakeDefault)
        Me.fraInputOptions.Controls.Add(Me.cmdNewGauge)
        Me.fraInputOptions.Controls.Add(Me.cmdEditGauge)
        Me.fraInputOptions.Controls.Add(Me.cmdDelGauge)
        Me.fraInputOptions.Controls.Add(Me.cmdFileBrowse)
        Me.fraInputOptions.Controls.Add(Me.txtFileDirName)
        Me.fraInputOptions.Controls.Add(Me.cboInputFileType)
        Me.fraInputOptions.Controls.Add(Me.lblFileDirName)
        Me.fraInputOptions.Controls.Add(Me.lblInputFileType)
        Me.fraInputOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraInputOptions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraInputOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraInputOptions.Location = New System.Drawing.Point(3, 3)
        Me.fraInputOptions.Name = "fraInputOptions"
        Me.fraInputOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.fraInputOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraInputOptions.Size = New System.Drawing.Size(546, 346)
        Me.fraInputOptions.TabIndex = 1
        Me.fraInputOptions.TabStop = False
        Me.fraInputOptions.Text = "Input Options"
        '
        'cmdMakeDefault
        '
        Me.cmdMakeDefault.BackColor = System.Drawing.Color.Tan
        Me.cmdMakeDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMakeDefault.Enabled = False
        Me.cmdMakeDefault.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMakeDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMakeDefault.Location = New System.Drawing.Point(368, 36)
        Me.cmdMakeDefault.Name = "cmdMakeDefault"
        Me.cmdMakeDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMakeDefault.Size = New System.Drawing.Size(121, 25)
        Me.cmdMakeDefault.TabIndex = 21
        Me.cmdMakeDefault.Text = "Set as default"
        Me.cmdMakeDefault.UseVisualStyleBackColor = False
        Me.cmdMakeDefault.Visible = False
        '
        'cmdNewGauge
        '
        Me.cmdNewGauge.BackColor = System.Drawing.Color.Tan
        Me.cmdNewGauge.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewGauge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewGauge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewGauge.Location = New System.Drawing.Point(52, 83)
        Me.cmdNewGauge.Name = "cmdNewGauge"
        Me.cmdNewGauge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewGauge.Size = New System.Drawing.Size(121, 25)
        Me.cmdNewGauge.TabIndex = 20
        Me.cmdNewGauge.Text = "New gauge..."
        Me.cmdNewGauge.UseVisualStyleBackColor = False
        '
        'cmdEditGauge
        '
        Me.cmdEditGauge.BackColor = System.Drawing.Color.Tan
        Me.cmdEditGauge.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditGauge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditGauge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditGauge.Location = New System.Drawing.Point(208, 83)
        Me.cmdEditGauge.Name = "cmdEditGauge"
        Me.cmdEditGauge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditGauge.Size = New System.Drawing.Size(121, 25)
        Me.cmdEditGauge.TabIndex = 19
        Me.cmdEditGauge.Text = "Edit gauge..."
        Me.cmdEditGauge.UseVisualStyleBackColor = False
        '
        'cmdDelGauge
        '
        Me.cmdDelGauge.BackColor = System.Drawing.Color.Tan
        Me.cmdDelGauge.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelGauge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelGauge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelGauge.Location = New System.Drawing.Point(371, 83)
        Me.cmdDelGauge.Name = "cmdDelGauge"
        Me.cmdDelGauge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelGauge.Size = New System.Drawing.Size(121, 25)
        Me.cmdDelGauge.TabIndex = 18
        Me.cmdDelGauge.Text = "Delete gauge"
        Me.cmdDelGauge.UseVisualStyleBackColor = False
        '
        'cmdFileBrowse
        '
        Me.cmdFileBrowse.BackColor = System.Drawing.Color.Tan
        Me.cmdFileBrowse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFileBrowse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFileBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFileBrowse.Location = New System.Drawing.Point(120, 227)
        Me.cmdFileBrowse.Name = "cmdFileBrowse"
        Me.cmdFileBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFileBrowse.Size = New System.Drawing.Size(91, 28)
        Me.cmdFileBrowse.TabIndex = 6
        Me.cmdFileBrowse.Text = "Browse..."
        Me.cmdFileBrowse.UseVisualStyleBackColor = False
        '
        'txtFileDirName
        '
        Me.txtFileDirName.AcceptsReturn = True
        Me.txtFileDirName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileDirName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFileDirName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileDirName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileDirName.Location = New System.Drawing.Point(120, 197)
        Me.txtFileDirName.MaxLength = 0
        Me.txtFileDirName.Name = "txtFileDirName"
        Me.txtFileDirName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFileDirName.Size = New System.Drawing.Size(415, 21)
        Me.txtFileDirName.TabIndex = 5
        '
        'cboInputFileType
        '
        Me.cboInputFileType.BackColor = System.Drawing.SystemColors.Window
        Me.cboInputFileType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboInputFileType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInputFileType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInputFileType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboInputFileType.Location = New System.Drawing.Point(151, 38)
        Me.cboInputFileType.Name = "cboInputFileType"
        Me.cboInputFileType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboInputFileType.Size = New System.Drawing.Size(199, 21)
        Me.cboInputFileType.TabIndex = 4
        '
        'lblFileDirName
        '
        Me.lblFileDirName.AutoSize = True
        Me.lblFileDirName.BackColor = System.Drawing.Color.SeaGreen
        Me.lblFileDirName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFileDirName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileDirName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFileDirName.Location = New System.Drawing.Point(11, 198)
        Me.lblFileDirName.Name = "lblFileDirName"
        Me.lblFileDirName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFileDirName.Size = New System.Drawing.Size(63, 14)
        Me.lblFileDirName.TabIndex = 12
        Me.lblFileDirName.Text = "File name:"
        '
        'lblInputFileType
        '
        Me.lblInputFileType.AutoSize = True
        Me.lblInputFileType.BackColor = System.Drawing.Color.SeaGreen
        Me.lblInputFileType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInputFileType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputFileType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInputFileType.Location = New System.Drawing.Point(8, 38)
        Me.lblInputFileType.Name = "lblInputFileType"
        Me.lblInputFileType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInputFileType.Size = New System.Drawing.Size(75, 14)
        Me.lblInputFileType.TabIndex = 11
        Me.lblInputFileType.Text = "Input gauge:"
        '
        'fraOutputOptions
        '
        Me.fraOutputOptions.BackColor = System.Drawing.Color.SeaGreen
        Me.fraOutputOptions.Controls.Add(Me.Label28)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputBrowse_2)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputBrowse_4)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputBrowse_3)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputBrowse_1)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputOptions_1)
        Me.fraOutputOptions.Controls.Add(Me._txtOutputFile_1)
        Me.fraOutputOptions.Controls.Add(Me._chkOutputFormat_1)
        Me.fraOutputOptions.Controls.Add(Me._chkOutputFormat_0)
        Me.fraOutputOptions.Controls.Add(Me._chkOutputFormat_2)
        Me.fraOutputOptions.Controls.Add(Me._txtOutputFile_0)
        Me.fraOutputOptions.Controls.Add(Me._txtOutputFile_2)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputOptions_0)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputOptions_2)
        Me.fraOutputOptions.Controls.Add(Me._chkOutputFormat_3)
        Me.fraOutputOptions.Controls.Add(Me._chkOutputFormat_4)
        Me.fraOutputOptions.Controls.Add(Me._txtOutputFile_3)
        Me.fraOutputOptions.Controls.Add(Me._txtOutputFile_4)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputOptions_3)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputOptions_4)
        Me.fraOutputOptions.Controls.Add(Me.cboOutputUnits)
        Me.fraOutputOptions.Controls.Add(Me._cmdOutputBrowse_0)
        Me.fraOutputOptions.Controls.Add(Me.lblModel)
        Me.fraOutputOptions.Controls.Add(Me.lblOutputUnits)
        Me.fraOutputOptions.Controls.Add(Me.lblOutputFileName)
        Me.fraOutputOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fraOutputOptions.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOutputOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOutputOptions.Location = New System.Drawing.Point(3, 3)
        Me.fraOutputOptions.Name = "fraOutputOptions"
        Me.fraOutputOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.fraOutputOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOutputOptions.Size = New System.Drawing.Size(546, 346)
        Me.fraOutputOptions.TabIndex = 0
        Me.fraOutputOptions.TabStop = False
        Me.fraOutputOptions.Text = "Output Options"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(112, 282)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(213, 26)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "(May be blank if minute-by-minute " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "output is selected in 'Other Options')"
        '
        '_cmdOutputBrowse_2
        '
        Me._cmdOutputBrowse_2.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputBrowse_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputBrowse_2.Enabled = False
        Me._cmdOutputBrowse_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputBrowse_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputBrowse_2.Location = New System.Drawing.Point(335, 279)
        Me._cmdOutputBrowse_2.Name = "_cmdOutputBrowse_2"
        Me._cmdOutputBrowse_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputBrowse_2.Size = New System.Drawing.Size(63, 22)
        Me._cmdOutputBrowse_2.TabIndex = 41
        Me._cmdOutputBrowse_2.Text = "Browse..."
        Me._cmdOutputBrowse_2.UseVisualStyleBackColor = False
        '
        '_cmdOutputBrowse_4
        '
        Me._cmdOutputBrowse_4.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputBrowse_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputBrowse_4.Enabled = False
        Me._cmdOutputBrowse_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputBrowse_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputBrowse_4.Location = New System.Drawing.Point(335, 226)
        Me._cmdOutputBrowse_4.Name = "_cmdOutputBrowse_4"
        Me._cmdOutputBrowse_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputBrowse_4.Size = New System.Drawing.Size(63, 22)
        Me._cmdOutputBrowse_4.TabIndex = 40
        Me._cmdOutputBrowse_4.Text = "Browse..."
        Me._cmdOutputBrowse_4.UseVisualStyleBackColor = False
        '
        '_cmdOutputBrowse_3
        '
        Me._cmdOutputBrowse_3.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputBrowse_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputBrowse_3.Enabled = False
        Me._cmdOutputBrowse_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputBrowse_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputBrowse_3.Location = New System.Drawing.Point(335, 171)
        Me._cmdOutputBrowse_3.Name = "_cmdOutputBrowse_3"
        Me._cmdOutputBrowse_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputBrowse_3.Size = New System.Drawing.Size(63, 22)
        Me._cmdOutputBrowse_3.TabIndex = 39
        Me._cmdOutputBrowse_3.Text = "Browse..."
        Me._cmdOutputBrowse_3.UseVisualStyleBackColor = False
        '
        '_cmdOutputBrowse_1
        '
        Me._cmdOutputBrowse_1.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputBrowse_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputBrowse_1.Enabled = False
        Me._cmdOutputBrowse_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputBrowse_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputBrowse_1.Location = New System.Drawing.Point(335, 118)
        Me._cmdOutputBrowse_1.Name = "_cmdOutputBrowse_1"
        Me._cmdOutputBrowse_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputBrowse_1.Size = New System.Drawing.Size(63, 22)
        Me._cmdOutputBrowse_1.TabIndex = 38
        Me._cmdOutputBrowse_1.Text = "Browse..."
        Me._cmdOutputBrowse_1.UseVisualStyleBackColor = False
        '
        '_cmdOutputOptions_1
        '
        Me._cmdOutputOptions_1.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputOptions_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputOptions_1.Enabled = False
        Me._cmdOutputOptions_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputOptions_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputOptions_1.Location = New System.Drawing.Point(404, 93)
        Me._cmdOutputOptions_1.Name = "_cmdOutputOptions_1"
        Me._cmdOutputOptions_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputOptions_1.Size = New System.Drawing.Size(136, 25)
        Me._cmdOutputOptions_1.TabIndex = 37
        Me._cmdOutputOptions_1.Text = "WEPP Options"
        Me._cmdOutputOptions_1.UseVisualStyleBackColor = False
        '
        '_txtOutputFile_1
        '
        Me._txtOutputFile_1.AcceptsReturn = True
        Me._txtOutputFile_1.BackColor = System.Drawing.Color.White
        Me._txtOutputFile_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtOutputFile_1.Enabled = False
        Me._txtOutputFile_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOutputFile_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtOutputFile_1.Location = New System.Drawing.Point(127, 96)
        Me._txtOutputFile_1.MaxLength = 0
        Me._txtOutputFile_1.Name = "_txtOutputFile_1"
        Me._txtOutputFile_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtOutputFile_1.Size = New System.Drawing.Size(271, 21)
        Me._txtOutputFile_1.TabIndex = 36
        '
        '_txtOutputFile_0
        '
        Me._txtOutputFile_0.AcceptsReturn = True
        Me._txtOutputFile_0.BackColor = System.Drawing.Color.White
        Me._txtOutputFile_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtOutputFile_0.Enabled = False
        Me._txtOutputFile_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOutputFile_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtOutputFile_0.Location = New System.Drawing.Point(127, 45)
        Me._txtOutputFile_0.MaxLength = 0
        Me._txtOutputFile_0.Name = "_txtOutputFile_0"
        Me._txtOutputFile_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtOutputFile_0.Size = New System.Drawing.Size(271, 21)
        Me._txtOutputFile_0.TabIndex = 32
        '
        '_txtOutputFile_2
        '
        Me._txtOutputFile_2.AcceptsReturn = True
        Me._txtOutputFile_2.BackColor = System.Drawing.Color.White
        Me._txtOutputFile_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtOutputFile_2.Enabled = False
        Me._txtOutputFile_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOutputFile_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtOutputFile_2.Location = New System.Drawing.Point(127, 257)
        Me._txtOutputFile_2.MaxLength = 0
        Me._txtOutputFile_2.Name = "_txtOutputFile_2"
        Me._txtOutputFile_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtOutputFile_2.Size = New System.Drawing.Size(271, 21)
        Me._txtOutputFile_2.TabIndex = 31
        '
        '_cmdOutputOptions_0
        '
        Me._cmdOutputOptions_0.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputOptions_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputOptions_0.Enabled = False
        Me._cmdOutputOptions_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputOptions_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputOptions_0.Location = New System.Drawing.Point(404, 42)
        Me._cmdOutputOptions_0.Name = "_cmdOutputOptions_0"
        Me._cmdOutputOptions_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputOptions_0.Size = New System.Drawing.Size(136, 25)
        Me._cmdOutputOptions_0.TabIndex = 30
        Me._cmdOutputOptions_0.Text = "RUSLE Options"
        Me._cmdOutputOptions_0.UseVisualStyleBackColor = False
        '
        '_cmdOutputOptions_2
        '
        Me._cmdOutputOptions_2.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputOptions_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputOptions_2.Enabled = False
        Me._cmdOutputOptions_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputOptions_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputOptions_2.Location = New System.Drawing.Point(404, 254)
        Me._cmdOutputOptions_2.Name = "_cmdOutputOptions_2"
        Me._cmdOutputOptions_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputOptions_2.Size = New System.Drawing.Size(136, 25)
        Me._cmdOutputOptions_2.TabIndex = 29
        Me._cmdOutputOptions_2.Text = "Other Options"
        Me._cmdOutputOptions_2.UseVisualStyleBackColor = False
        '
        '_txtOutputFile_3
        '
        Me._txtOutputFile_3.AcceptsReturn = True
        Me._txtOutputFile_3.BackColor = System.Drawing.Color.White
        Me._txtOutputFile_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtOutputFile_3.Enabled = False
        Me._txtOutputFile_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOutputFile_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtOutputFile_3.Location = New System.Drawing.Point(127, 149)
        Me._txtOutputFile_3.MaxLength = 0
        Me._txtOutputFile_3.Name = "_txtOutputFile_3"
        Me._txtOutputFile_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtOutputFile_3.Size = New System.Drawing.Size(271, 21)
        Me._txtOutputFile_3.TabIndex = 26
        '
        '_txtOutputFile_4
        '
        Me._txtOutputFile_4.AcceptsReturn = True
        Me._txtOutputFile_4.BackColor = System.Drawing.Color.White
        Me._txtOutputFile_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtOutputFile_4.Enabled = False
        Me._txtOutputFile_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtOutputFile_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtOutputFile_4.Location = New System.Drawing.Point(127, 204)
        Me._txtOutputFile_4.MaxLength = 0
        Me._txtOutputFile_4.Name = "_txtOutputFile_4"
        Me._txtOutputFile_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtOutputFile_4.Size = New System.Drawing.Size(271, 21)
        Me._txtOutputFile_4.TabIndex = 25
        '
        '_cmdOutputOptions_3
        '
        Me._cmdOutputOptions_3.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputOptions_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputOptions_3.Enabled = False
        Me._cmdOutputOptions_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputOptions_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputOptions_3.Location = New System.Drawing.Point(404, 146)
        Me._cmdOutputOptions_3.Name = "_cmdOutputOptions_3"
        Me._cmdOutputOptions_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputOptions_3.Size = New System.Drawing.Size(136, 25)
        Me._cmdOutputOptions_3.TabIndex = 24
        Me._cmdOutputOptions_3.Text = "SWAT Options"
        Me._cmdOutputOptions_3.UseVisualStyleBackColor = False
        '
        '_cmdOutputOptions_4
        '
        Me._cmdOutputOptions_4.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputOptions_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputOptions_4.Enabled = False
        Me._cmdOutputOptions_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputOptions_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputOptions_4.Location = New System.Drawing.Point(404, 201)
        Me._cmdOutputOptions_4.Name = "_cmdOutputOptions_4"
        Me._cmdOutputOptions_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputOptions_4.Size = New System.Drawing.Size(136, 25)
        Me._cmdOutputOptions_4.TabIndex = 23
        Me._cmdOutputOptions_4.Text = "AnnAGNPS Options"
        Me._cmdOutputOptions_4.UseVisualStyleBackColor = False
        '
        'cboOutputUnits
        '
        Me.cboOutputUnits.BackColor = System.Drawing.Color.White
        Me.cboOutputUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboOutputUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutputUnits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOutputUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboOutputUnits.Location = New System.Drawing.Point(245, 320)
        Me.cboOutputUnits.Name = "cboOutputUnits"
        Me.cboOutputUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboOutputUnits.Size = New System.Drawing.Size(115, 21)
        Me.cboOutputUnits.TabIndex = 8
        '
        '_cmdOutputBrowse_0
        '
        Me._cmdOutputBrowse_0.BackColor = System.Drawing.Color.Tan
        Me._cmdOutputBrowse_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOutputBrowse_0.Enabled = False
        Me._cmdOutputBrowse_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cmdOutputBrowse_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOutputBrowse_0.Location = New System.Drawing.Point(335, 67)
        Me._cmdOutputBrowse_0.Name = "_cmdOutputBrowse_0"
        Me._cmdOutputBrowse_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOutputBrowse_0.Size = New System.Drawing.Size(63, 22)
        Me._cmdOutputBrowse_0.TabIndex = 7
        Me._cmdOutputBrowse_0.Text = "Browse..."
        Me._cmdOutputBrowse_0.UseVisualStyleBackColor = False
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.Color.SeaGreen
        Me.lblModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModel.Location = New System.Drawing.Point(3, 28)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblModel.Size = New System.Drawing.Size(45, 13)
        Me.lblModel.TabIndex = 22
        Me.lblModel.Text = "Model:"
        '
        'lblOutputUnits
        '
        Me.lblOutputUnits.AutoSize = True
        Me.lblOutputUnits.BackColor = System.Drawing.Color.SeaGreen
        Me.lblOutputUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutputUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()

    End Sub
#End Region

End Class
