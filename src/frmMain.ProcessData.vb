Option Strict Off
Option Explicit On
Imports System.Math
Imports System.IO
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdProcessData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdProcessData.Click
		
		Dim i, j, k, q As Object
		Dim Tp_Ip(,) As Single
		Dim StormData() As Storm
		Dim EI30() As Single, SemiMonthlyAverages(,) As Single, Energy() As Single
		Dim WEPPStormData() As Storm
		Dim MonthlyAverages(,) As Single
		Dim out_filenames(7) As String
		Dim model_names(7) As String
		Dim MaxIntensities(,) As DataTypes.MaxIntensity
		Dim ans As Object
		Dim R_outputs, O_outputs As Boolean
		Dim begin_time As Object
		Dim time_diff As Object
		Dim hour_calc As Object
		Dim min_calc As Object
		Dim output_dev As String
		R_outputs = True
		O_outputs = True
		' The missing-day count starts at 0 on each run. It is set only when the missing-day list
		' has entries.
		R_NumMissing = 0
		
		StartedProcessing = TimeOfDay
		' The model_names slots line up with the out_filenames slots, so the collision messages
		' name the right model.
		model_names(0) = "RUSLE"
		model_names(1) = "WEPP"
		model_names(2) = "Other Output"
		model_names(3) = "SWAT"
		model_names(4) = "AnnAGNPS"
		model_names(5) = "Minute-by-minute Storm Precipitation"
		model_names(6) = "RUSLE/AnnAGNPS Output"
		model_names(7) = "Input File"
		
		chk_RUSLE_opts(R_outputs)
		If Not (R_outputs) Then
			'User cancelled Rusle output options
			Exit Sub
		ElseIf _chkOutputFormat_2.Checked Then 
			chk_other_opts(O_outputs)
			If Not (O_outputs) Then
				'User cancelled Other output options
				Exit Sub
			End If
		End If
		
		' skip_other is reset on each run, and only the Other-file check below sets it.
		skip_other = False
		' Minute output needs both the minute checkbox and the Other format. This line only ever
		' sets minute_output to True.
		If Chk_Strm_Min.Checked And _chkOutputFormat_2.Checked Then
			minute_output = True
		End If
		
		If Len(txtFileDirName.Text) = 0 Then
			MsgBox("Enter an input file.", MsgBoxStyle.Exclamation)
			Exit Sub
		Else
			' Slot 7 holds the input file so that the collision checks can compare outputs against
			' it.
			out_filenames(7) = Trim(txtFileDirName.Text)
		End If
		
		If _chkOutputFormat_0.CheckState = CheckState.Unchecked And _chkOutputFormat_1.CheckState = CheckState.Unchecked And _chkOutputFormat_2.CheckState = CheckState.Unchecked And _chkOutputFormat_3.CheckState = CheckState.Unchecked And _chkOutputFormat_4.CheckState = CheckState.Unchecked Then
			MsgBox("An output model must be selected in order to process data.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		If _chkOutputFormat_0.CheckState = CheckState.Checked Then
			If ChkBx_AnnAG_RUS.Checked And Len(Trim(Txt_Annag_RUSLE.Text)) > 0 Then
				Annag_RUS = True
				out_filenames(6) = Trim(Txt_Annag_RUSLE.Text)
				annag_rus_file = out_filenames(6)
			Else
				Annag_RUS = False
				out_filenames(6) = ""
				annag_rus_file = ""
			End If
			' A RUSLE output name may be left blank only when an AnnAGNPS-RUSLE file has been
			' named.
			If Len(Trim(_txtOutputFile_0.Text)) = 0 Then
				If Annag_RUS = True And annag_rus_file <> "" Then
					out_filenames(0) = ""
				Else
					MsgBox("Enter a RUSLE output file.", MsgBoxStyle.Exclamation)
					Exit Sub
				End If
			Else
				out_filenames(0) = Trim(_txtOutputFile_0.Text)
			End If
		Else
			out_filenames(0) = ""
			Annag_RUS = False
			out_filenames(6) = ""
			annag_rus_file = ""
		End If
		If Len(Trim(_txtOutputFile_1.Text)) = 0 And _chkOutputFormat_1.CheckState = CheckState.Checked Then
			MsgBox("Enter a WEPP output file.", MsgBoxStyle.Exclamation)
			Exit Sub
		ElseIf _chkOutputFormat_1.CheckState = CheckState.Checked Then 
			out_filenames(1) = Trim(_txtOutputFile_1.Text)
		End If
		If _chkOutputFormat_2.CheckState = CheckState.Checked Then
			If Len(Trim(_txtOutputFile_2.Text)) > 0 Then
				out_filenames(2) = Trim(_txtOutputFile_2.Text)
				If minute_output = True And Len(Trim(Txt_Strm_Min_File.Text)) > 0 Then
					out_filenames(5) = Trim(Txt_Strm_Min_File.Text)
				End If
			ElseIf minute_output = True And Len(Trim(Txt_Strm_Min_File.Text)) > 0 Then 
				skip_other = True
				out_filenames(5) = Trim(Txt_Strm_Min_File.Text)
			Else
				MsgBox("Enter an output file for Other Output.", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		End If
		If Len(Trim(_txtOutputFile_3.Text)) = 0 And _chkOutputFormat_3.CheckState = CheckState.Checked Then
			MsgBox("Enter a SWAT output file.", MsgBoxStyle.Exclamation)
			Exit Sub
		ElseIf _chkOutputFormat_3.CheckState = CheckState.Checked Then 
			out_filenames(3) = Trim(_txtOutputFile_3.Text)
		End If
		If Len(Trim(_txtOutputFile_4.Text)) = 0 And _chkOutputFormat_4.CheckState = CheckState.Checked Then
			MsgBox("Enter an AnnAGNPS output file.", MsgBoxStyle.Exclamation)
			Exit Sub
		ElseIf _chkOutputFormat_4.CheckState = CheckState.Checked Then 
			out_filenames(4) = Trim(_txtOutputFile_4.Text)
		End If
		
		For j = 0 To 6
			' Names are compared as the trimmed text entered, character for character. Slots 0 to
			' 6 are the outputs and slot 7 is the input.
			If out_filenames(j) = out_filenames(7) Then
				output_dev = "The output file for " & model_names(j) & " is the same as the input file.  You must correct this before continuing."
				MsgBox(output_dev, MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		Next 
		
		For j = 0 To 7
			For k = 0 To 7
				' Blank slots are skipped, so unselected models never collide. Each clashing pair
				' would be met twice, but the first match exits. Because slot 7 is included, a
				' clash with the input is checked here as well.
				If (k <> j) And (out_filenames(j) <> vbNullString) And (out_filenames(k) <> vbNullString) Then
					If out_filenames(j) = out_filenames(k) Then
						output_dev = "The output file for " & model_names(j) & " is the same as the output file for " & model_names(k) & ".  You must correct this before continuing."
						MsgBox(output_dev, MsgBoxStyle.Exclamation)
						Exit Sub
					End If
				End If
			Next 
		Next 
		
		' Unselected slots are copied as blanks.
		strm_min_out_file = out_filenames(5)
		wepp_out_file = out_filenames(1)
		agnps_out_file = out_filenames(4)
		other_out_file = out_filenames(2)
		swat_out_file = out_filenames(3)
		annag_rus_file = out_filenames(6)
		
		' FileTypeData is indexed from row 1, which matches the first entry in the file-type list.
		' Columns 2 to 40 hold that type's column layout, record options, units and delimiter
		' settings.
		CurFileType = cboInputFileType.SelectedIndex + 1
		Month_1st_col = FileTypeData(CurFileType, 2)
		Month_cols = FileTypeData(CurFileType, 3)
		Day_1st_col = FileTypeData(CurFileType, 4)
		Day_cols = FileTypeData(CurFileType, 5)
		Year_1st_col = FileTypeData(CurFileType, 6)
		Year_cols = FileTypeData(CurFileType, 7)
		Hour_1st_col = FileTypeData(CurFileType, 8)
		Hour_cols = FileTypeData(CurFileType, 9)
		Minute_1st_col = FileTypeData(CurFileType, 10)
		Minute_cols = FileTypeData(CurFileType, 11)
		Second_1st_col = FileTypeData(CurFileType, 12)
		Second_cols = FileTypeData(CurFileType, 13)
		Gauge_1st_col = FileTypeData(CurFileType, 14)
		Gauge_cols = FileTypeData(CurFileType, 15)
		FirstRec_opt = FileTypeData(CurFileType, 16)
		LastRec_opt = FileTypeData(CurFileType, 17)
		InputUnits = FileTypeData(CurFileType, 18)
		TipVal = FileTypeData(CurFileType, 19)
		HeaderRec = FileTypeData(CurFileType, 20)
		ValueType = FileTypeData(CurFileType, 21)
		ReadGauge = FileTypeData(CurFileType, 22)
		ScanInterval = FileTypeData(CurFileType, 23)
		Rec_Type = FileTypeData(CurFileType, 24)
		delim_comma = FileTypeData(CurFileType, 25)
		delim_comma_flag = FileTypeData(CurFileType, 26)
		delim_space = FileTypeData(CurFileType, 27)
		delim_space_flag = FileTypeData(CurFileType, 28)
		delim_tab = FileTypeData(CurFileType, 29)
		delim_tab_flag = FileTypeData(CurFileType, 30)
		delim_colon = FileTypeData(CurFileType, 31)
		delim_colon_flag = FileTypeData(CurFileType, 32)
		delim_semicolon = FileTypeData(CurFileType, 33)
		delim_semicolon_flag = FileTypeData(CurFileType, 34)
		delim_slash = FileTypeData(CurFileType, 35)
		delim_slash_flag = FileTypeData(CurFileType, 36)
		delim_other = FileTypeData(CurFileType, 37)
		delim_other_flag = FileTypeData(CurFileType, 38)
		delim_other_chr = FileTypeData(CurFileType, 39)
		daytime = FileTypeData(CurFileType, 40)
		
		InputFileName = txtFileDirName.Text
		Dim InputFileInfo As New FileInfo(InputFileName)
		If InputFileInfo.Exists Then
			Dim fi1 As FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
			If fi1.Length < 1 Then
				MsgBox("Cannot process data: Input file is empty.", 46)
				Exit Sub
			End If
		Else
			MsgBox("Cannot process data: Input file not found.", 46)
			Exit Sub
		End If
		
		If _chkOutputFormat_0.CheckState = CheckState.Unchecked And _chkOutputFormat_1.CheckState = CheckState.Unchecked And _chkOutputFormat_2.CheckState = CheckState.Unchecked And _chkOutputFormat_3.CheckState = CheckState.Unchecked And _chkOutputFormat_4.CheckState = CheckState.Unchecked Then
			MsgBox("An output model must be selected in order to process data.", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' Without gauge readings there is no scan interval, so any stored value is set to 0.
		If ReadGauge = 0 Then
			ScanInterval = 0
		End If
		
		' Determine discovered delimiters
		ReDim delims(0)
		' Element 0 of delims and delim_flags is a placeholder, and the real delimiters start at
		' 1. k ends as their count, in the order colon, comma, space, semicolon, tab, slash,
		' other.
		ReDim delim_flags(0)
		' k is reused here as the running count of delimiters found.
		k = 0
		If delim_colon = 1 Then
			'Preserve will keep array but change last dimension to most recently entered value.
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			delims(k) = ":"
			' A flag that is not set stays 0, because ReDim Preserve gives new elements their
			' default value.
			If delim_colon_flag = 1 Then delim_flags(k) = 1
		End If
		If delim_comma = 1 Then
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			delims(k) = ","
			If delim_comma_flag = 1 Then delim_flags(k) = 1
		End If
		If delim_space = 1 Then
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			delims(k) = " "
			If delim_space_flag = 1 Then delim_flags(k) = 1
		End If
		If delim_semicolon = 1 Then
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			delims(k) = ";"
			If delim_semicolon_flag = 1 Then delim_flags(k) = 1
		End If
		If delim_tab = 1 Then
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			delims(k) = vbTab
			If delim_tab_flag = 1 Then delim_flags(k) = 1
		End If
		If delim_slash = 1 Then
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			delims(k) = "/"
			If delim_slash_flag = 1 Then delim_flags(k) = 1
		End If
		If delim_other = 1 Then
			k = k + 1
			ReDim Preserve delims(k)
			ReDim Preserve delim_flags(k)
			' delim_other_chr is a character code, passed to Chr to get the delimiter.
			delims(k) = Chr(delim_other_chr)
			If delim_other_flag = 1 Then delim_flags(k) = 1
		End If
		
		'************ MODIFIED ON 11/12/2003 ***************
		Progress_label.Visible = True
		ProgressBar1.Visible = True
		Proc_label.Text = "Processing"
		Proc_label.Visible = True
		Me.Refresh()
		'******************************************************************
		
		OutputUnits = cboOutputUnits.SelectedIndex
		' Units 0 and 1 differ by a factor of 25.4. Going from 0 to 1 turns 0.5 into 12.7, and
		' going from 1 to 0 turns 12.7 back into 0.5. Any other pair leaves ConversionFactor
		' unchanged.
		If InputUnits = OutputUnits Then
			ConversionFactor = 1
		ElseIf InputUnits = 0 And OutputUnits = 1 Then 
			ConversionFactor = 1 * 25.4
		ElseIf InputUnits = 1 And OutputUnits = 0 Then 
			ConversionFactor = 1 / 25.4
		End If
		
		Compile_Single_File(InputFileName)
		' End stops the application outright, so nothing below runs, including hiding the progress
		' panel.
		If DataError = True Then
			End
		End If
		' From here on the input is the compiled temporary file in the application folder, not the
		' file the user chose. That file must exist and be non-empty.
		GlobalVars.InputFileName = My.Application.Info.DirectoryPath & "\tempdata.txt"
		InputFileName = My.Application.Info.DirectoryPath & "\tempdata.txt"
		InputFileInfo = New FileInfo(InputFileName)
		If InputFileInfo.Exists Then
			Dim fi1 As FileInfo = My.Computer.FileSystem.GetFileInfo(InputFileName)
			If fi1.Length < 1 Then
				MsgBox("Cannot process data: Temporary input file is empty.", 46)
				Exit Sub
			End If
		Else
			MsgBox("Cannot process data: Temporary input file not found.", 46)
			Exit Sub
		End If
		
		' DataError is cleared before the jump, so Finish_Processing hides the progress panel and
		' returns instead of ending the application.
		If DataError Then
			DataError = False
			GoTo Write_Storms_for_Minutes
		End If
		
		' DATA COMPILATION AND INPUT
		NumIntervals = 0
		ProgressBar1.Value = 0 'initialize to 0
		
		' GENERAL ANALYSIS BY MINUTE, HOUR, DAY, TIMESTEP FOR ETR COMPARISONS
		Models = 0 'initialize
		' Models is at least 1 here because the earlier check exits when no format is checked. The
		' progress arithmetic below divides by it.
		If _chkOutputFormat_0.CheckState = CheckState.Checked Then Models = Models + 1
		If _chkOutputFormat_1.CheckState = CheckState.Checked Then Models = Models + 1
		If _chkOutputFormat_2.CheckState = CheckState.Checked Then Models = Models + 1
		If _chkOutputFormat_3.CheckState = CheckState.Checked Then Models = Models + 1
		If _chkOutputFormat_4.CheckState = CheckState.Checked Then Models = Models + 1
		write_mins = True
		
		StatusBar1.Text = "Processing data in " & InputFileName
		Me.Refresh()
		If _chkOutputFormat_0.CheckState = CheckState.Checked Or _chkOutputFormat_1.CheckState = CheckState.Checked Or _chkOutputFormat_2.CheckState = CheckState.Checked Or _chkOutputFormat_3.CheckState = CheckState.Checked Or _chkOutputFormat_4.CheckState = CheckState.Checked Then Get_RUSLE_Storm_Data(InputFileName, StormData)
		If DataError Then GoTo Write_Storms_for_Minutes
		' Each selected model owns 120 / Models units of the bar, and the status text divides by
		' 1.2 to show a percentage. With two models a share is 60 units, so this 20% step adds 12
		' units and shows 10% complete.
		ProgressBar1.Value = ProgressBar1.Value + ((20 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		If Lst_RUSLE_Missing.Items.Count > 0 Then
			R_NumMissing = Lst_RUSLE_Missing.Items.Count
			' RUSLE_MissingDays is used from index 1. List item q-1 goes to element q, and element
			' 0 is left unset.
			ReDim RUSLE_MissingDays(R_NumMissing)

            For q = 1 To R_NumMissing
                ' Each list entry must parse as a date under mycult. Text in any other format
                ' makes Date.Parse throw.
                RUSLE_MissingDays(q) = Date.Parse(Lst_RUSLE_Missing.Items(q - 1).ToString, mycult)
            Next
		End If
		
		Calculate_precip_adjust_factor()
		' Storm rows and duration columns both start at 1, and index 0 of each dimension is never
		' filled. Columns 1 to 5 hold the 5, 10, 15, 30 and 60-minute peaks.
		ReDim MaxIntensities(NumStorms, 5)
		For j = 1 To NumStorms
			For k = 1 To 5
				MaxIntensities(j, k) = Nothing
			Next 
		Next 
		
		'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		ans = Calculate_Intensity(StormData, 5, "RUSLE")
		For j = 1 To NumStorms
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Intensity = ans(j).Intensity
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Month = ans(j).Month
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Day = ans(j).Day
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Year = ans(j).Year
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Hours = ans(j).Hours
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Minutes = ans(j).Minutes
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 1).Seconds = ans(j).Seconds
		Next 
		
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		ans = Calculate_Intensity(StormData, 10, "RUSLE")
		For j = 1 To NumStorms
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Intensity = ans(j).Intensity
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Month = ans(j).Month
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Day = ans(j).Day
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Year = ans(j).Year
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Hours = ans(j).Hours
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Minutes = ans(j).Minutes
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 2).Seconds = ans(j).Seconds
		Next 
		
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		'Find intensity for 15 minutes...
		'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		ans = Calculate_Intensity(StormData, 15, "RUSLE")
		For j = 1 To NumStorms
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Intensity = ans(j).Intensity
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Month = ans(j).Month
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Day = ans(j).Day
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Year = ans(j).Year
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Hours = ans(j).Hours
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Minutes = ans(j).Minutes
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 3).Seconds = ans(j).Seconds
		Next 
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		'Find intensity for 30 minutes...
		'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		ans = Calculate_Intensity(StormData, 30, "RUSLE")
		For j = 1 To NumStorms
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Intensity = ans(j).Intensity
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Month = ans(j).Month
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Day = ans(j).Day
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Year = ans(j).Year
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Hours = ans(j).Hours
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Minutes = ans(j).Minutes
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 4).Seconds = ans(j).Seconds
		Next 
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		'Find intensity for 60 minutes...
		'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		ans = Calculate_Intensity(StormData, 60, "RUSLE")
		For j = 1 To NumStorms
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Intensity = ans(j).Intensity
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Month = ans(j).Month
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Day = ans(j).Day
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Year = ans(j).Year
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Hours = ans(j).Hours
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Minutes = ans(j).Minutes
			'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			MaxIntensities(j, 5).Seconds = ans(j).Seconds
		Next 
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		Calculate_Energy(StormData, Energy)
		ReDim EI30(NumStorms)
		For j = 1 To NumStorms
			If OutputUnits = 0 Then
				' EI30 is the storm energy from Calculate_Energy times the peak in column 4, which
				' is the 30-minute column in this five-column layout. When OutputUnits is 0 the
				' product is also divided by 100, so 250 and 1.2 give 3.0; otherwise 250 and 1.2
				' give 300.
				EI30(j) = Energy(j) / 100 * MaxIntensities(j, 4).Intensity
			Else
				EI30(j) = Energy(j) * MaxIntensities(j, 4).Intensity
			End If
			'Round to 3 decimal places
			EI30(j) = CLng(EI30(j) * 1000) / 1000
			' The rounded value is stored on each storm, so later steps that receive StormData
			' carry it.
			StormData(j).EI_30 = EI30(j)
		Next 
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		' The adjustment below expects these two calls to return SemiMonthlyAverages with
		' half-month rows 1 to 24 and MonthlyAverages with monthly rows 1 to 12.
		Calculate_SemiMonthly_Avgs(StormData, Energy, EI30, MaxIntensities, SemiMonthlyAverages)
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		Calculate_Monthly_Avgs(SemiMonthlyAverages, MonthlyAverages)
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		If R_NumMissing > 0 Then
			For j = 1 To 24
				' Only column 1 of the 24 half-month rows is scaled, each by its own adjustment
				' factor. This happens only when missing days were listed.
				SemiMonthlyAverages(j, 1) = SemiMonthlyAverages(j, 1) * prec_adj_fac(j)
			Next 
			For k = 1 To 12
				' Month k is rebuilt from half-months 2k-1 and 2k, so March comes from rows 5 and
				' 6. This keeps the monthly column 1 equal to the sum of the adjusted halves.
				MonthlyAverages(k, 1) = SemiMonthlyAverages(k * 2 - 1, 1) + SemiMonthlyAverages(k * 2, 1)
			Next 
		End If
		
		' RUSLE output is written after the missing-day adjustment, so it receives the adjusted
		' SemiMonthlyAverages and MonthlyAverages.
		If _chkOutputFormat_0.CheckState = CheckState.Checked Then Write_RUSLE_Output(StormData, MaxIntensities, EI30, Energy, MonthlyAverages, SemiMonthlyAverages)
		
		' Missing-day state is cleared once RUSLE output is done, so a later run does not reuse
		' this list.
		R_NumMissing = 0
		ReDim RUSLE_MissingDays(0)
		ProgressBar1.Value = ProgressBar1.Value + ((10 / 100) * (120 / Models))
		StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
		Me.Refresh()
		
		If _chkOutputFormat_1.CheckState = CheckState.Checked Then
			WEPP_Storm_Data(InputFileName, WEPPStormData)
			' The three WEPP steps add 15/30, 10/30 and 5/30 of one model's share, which together
			' make exactly one share.
			ProgressBar1.Value = ProgressBar1.Value + ((15 / 30) * (120 / Models))
			StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
			Me.Refresh()
			
			Calc_WEPP_Tp_Ip(WEPPStormData, InputFileName, Tp_Ip)
			ProgressBar1.Value = ProgressBar1.Value + ((10 / 30) * (120 / Models))
			StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
			Me.Refresh()
			
			Write_WEPP_Output(WEPPStormData, Tp_Ip)
			ProgressBar1.Value = ProgressBar1.Value + ((5 / 30) * (120 / Models))
			StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
			Me.Refresh()
		End If
		If _chkOutputFormat_3.CheckState = CheckState.Checked Then
			SWAT_DailyPrecip(StormData)
			ProgressBar1.Value = ProgressBar1.Value + ((10 / 10) * (120 / Models))
			StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
			Me.Refresh()
		End If
		If _chkOutputFormat_4.CheckState = CheckState.Checked Then
			AnnAGNPS_DailyPrecip(StormData)
			ProgressBar1.Value = ProgressBar1.Value + ((10 / 10) * (120 / Models))
			StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
			Me.Refresh()
		End If
		If _chkOutputFormat_2.CheckState = CheckState.Checked Then
			'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			ans = Calculate_Intensity(StormData, 0, "RUSLE")
			' With OtherOutput 2, no storm analysis is written here. The fixed-interval box is
			' shown and the handler goes on to Finish_Processing.
			If OtherOutput = 2 Then
				Load_fixed_interval()
				FixInt_Box.Visible = True
				Me.Refresh()
			ElseIf OtherOutput = 3 Then 
				' The Other layout has six columns: 5, 10, 15, 20, 30 and 60 minutes. Here column
				' 4 means 20 minutes, not 30 as in the RUSLE layout above.
				ReDim MaxIntensities(NumStorms, 6)
				For j = 1 To NumStorms
					For k = 1 To 6
						MaxIntensities(j, k) = Nothing
					Next 
				Next 
				'5 minutes
				'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				ans = Calculate_Intensity(StormData, 5, "RUSLE")
				For j = 1 To NumStorms
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Intensity = ans(j).Intensity
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Month = ans(j).Month
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Day = ans(j).Day
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Year = ans(j).Year
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Hours = ans(j).Hours
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Minutes = ans(j).Minutes
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 1).Seconds = ans(j).Seconds
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				' The eight steps in this branch each add i/80 of the Other share. Eight steps of
				' 10/80 make one full share.
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				'10 minutes
				'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				ans = Calculate_Intensity(StormData, 10, "RUSLE")
				For j = 1 To NumStorms
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Intensity = ans(j).Intensity
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Month = ans(j).Month
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Day = ans(j).Day
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Year = ans(j).Year
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Hours = ans(j).Hours
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Minutes = ans(j).Minutes
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 2).Seconds = ans(j).Seconds
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				'Find intensity for 15 minutes...
				'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				ans = Calculate_Intensity(StormData, 15, "RUSLE")
				For j = 1 To NumStorms
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Intensity = ans(j).Intensity
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Month = ans(j).Month
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Day = ans(j).Day
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Year = ans(j).Year
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Hours = ans(j).Hours
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Minutes = ans(j).Minutes
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 3).Seconds = ans(j).Seconds
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				'Find intensity for 20 minutes...
				'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				ans = Calculate_Intensity(StormData, 20, "RUSLE")
				For j = 1 To NumStorms
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Intensity = ans(j).Intensity
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Month = ans(j).Month
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Day = ans(j).Day
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Year = ans(j).Year
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Hours = ans(j).Hours
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Minutes = ans(j).Minutes
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 4).Seconds = ans(j).Seconds
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				ans = Calculate_Intensity(StormData, 30, "RUSLE")
				For j = 1 To NumStorms
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Intensity = ans(j).Intensity
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Month = ans(j).Month
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Day = ans(j).Day
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Year = ans(j).Year
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Hours = ans(j).Hours
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Minutes = ans(j).Minutes
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 5).Seconds = ans(j).Seconds
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				'UPGRADE_WARNING: Couldn't resolve default property of object ans. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				ans = Calculate_Intensity(StormData, 60, "RUSLE")
				For j = 1 To NumStorms
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Intensity = ans(j).Intensity
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Month = ans(j).Month
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Day = ans(j).Day
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Year = ans(j).Year
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Hours = ans(j).Hours
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Minutes = ans(j).Minutes
					'UPGRADE_WARNING: Couldn't resolve default property of object ans(j). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					MaxIntensities(j, 6).Seconds = ans(j).Seconds
				Next 
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				' Energy is recomputed here from the same storms before the storm analysis is
				' written.
				Calculate_Energy(StormData, Energy)
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				' skip_other is True when only a minute-by-minute file was named, so the storm
				' analysis is not written in that case.
				If skip_other = False Then Write_Storm_Analysis(StormData, MaxIntensities, Energy)
				'UPGRADE_WARNING: Couldn't resolve default property of object i. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				i = 10
				ProgressBar1.Value = ProgressBar1.Value + ((i / 80) * (120 / Models))
				StatusBar1.Text = FormatNumber(ProgressBar1.Value / 1.2, 0) & "% complete"
				Me.Refresh()
				
				begin_time = TimeOfDay
				min_calc = 0
				hour_calc = 0
				time_diff = 0
				'UPGRADE_WARNING: TimeOfDay has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				time_diff = DateDiff(DateInterval.Second, StartedProcessing, begin_time)
				' The elapsed seconds are split into minutes and then hours. For example, 3725 s
				' gives 62 min 5 s, then 1 h 2 min, and is shown as 1:2:5 with no zero padding.
				If time_diff > 59 Then
					min_calc = time_diff \ 60
					time_diff = time_diff Mod (60)
				End If
				If min_calc > 59 Then
					hour_calc = min_calc \ 60
					min_calc = min_calc Mod (60)
				End If
				
				output_dev = FormatNumber(hour_calc, 0) & ":" & FormatNumber(min_calc, 0) & ":" & FormatNumber(time_diff, 0)
				MsgBox("Finished processing all data!" & vbCrLf & vbCrLf & "Began at " & StartedProcessing & vbCrLf & "Finished at " & TimeOfDay & vbCrLf & "Processing time: " & output_dev, MsgBoxStyle.OkOnly, "RIST")
				'***************************************************************
				
				StatusBar1.Text = "RIST"
				Me.Refresh()
				
				'Close any open files before exiting customer data compilation
				Call FileClose()
			End If
			' This jump skips the shared finish message and the FileClose below. With OtherOutput
			' 3 both have already run inside the branch; with OtherOutput 2 neither runs.
			GoTo Finish_Processing
		End If
		begin_time = TimeOfDay
		min_calc = 0
		hour_calc = 0
		time_diff = 0
		'UPGRADE_WARNING: TimeOfDay has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
		time_diff = DateDiff(DateInterval.Second, StartedProcessing, begin_time)
		' Same split of elapsed seconds as in the Other branch.
		If time_diff > 59 Then
			min_calc = time_diff \ 60
			time_diff = time_diff Mod (60)
		End If
		If min_calc > 59 Then
			hour_calc = min_calc \ 60
			min_calc = min_calc Mod (60)
		End If
		
		output_dev = FormatNumber(hour_calc, 0) & ":" & FormatNumber(min_calc, 0) & ":" & FormatNumber(time_diff, 0)
		MsgBox("Finished processing all data!" & vbCrLf & vbCrLf & "Began at " & StartedProcessing & vbCrLf & "Finished at " & TimeOfDay & vbCrLf & "Processing time: " & output_dev, MsgBoxStyle.OkOnly, "RIST")
		'***************************************************************
		
		'Close any open files before exiting customer data compilation
Write_Storms_for_Minutes: 
		' A failed storm read arrives here with DataError still True. Files are closed first, and
		' then Finish_Processing ends the application.
		Call FileClose()
		
Finish_Processing: 
		' A DataError still set at this point ends the whole application rather than returning to
		' the form.
		If DataError Then
			DataError = False
			End
		End If
		
		Progress_label.Visible = False
		ProgressBar1.Visible = False
		Proc_label.Text = ""
		Proc_label.Visible = False
		Me.Refresh()
	End Sub
End Class
