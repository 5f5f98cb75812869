Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Btn_Clr_RUSLE_Missing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Clr_RUSLE_Missing.Location = New System.Drawing.Point(13, 290)
        Me.Btn_Clr_RUSLE_Missing.Name = "Btn_Clr_RUSLE_Missing"
        Me.Btn_Clr_RUSLE_Missing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Clr_RUSLE_Missing.Size = New System.Drawing.Size(187, 38)
        Me.Btn_Clr_RUSLE_Missing.TabIndex = 14
        Me.Btn_Clr_RUSLE_Missing.Text = "Clear All"
        Me.Btn_Clr_RUSLE_Missing.UseVisualStyleBackColor = False
        Me.Label32.AutoEllipsis = True
        Me.Label32.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(254, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(188, 136)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = resources.GetString("Label32.Text")
        Me.RUSLE_day_end.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.RUSLE_day_end.Location = New System.Drawing.Point(259, 203)
        Me.RUSLE_day_end.Name = "RUSLE_day_end"
        Me.RUSLE_day_end.Size = New System.Drawing.Size(117, 20)
        Me.RUSLE_day_end.TabIndex = 12
        Me.RUSLE_day_start.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.RUSLE_day_start.Location = New System.Drawing.Point(261, 160)
        Me.RUSLE_day_start.Name = "RUSLE_day_start"
        Me.RUSLE_day_start.Size = New System.Drawing.Size(115, 20)
        Me.RUSLE_day_start.TabIndex = 11
        Me.cmdAddRUSLEperiod.BackColor = System.Drawing.Color.Tan
        Me.cmdAddRUSLEperiod.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddRUSLEperiod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddRUSLEperiod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddRUSLEperiod.Location = New System.Drawing.Point(257, 227)
        Me.cmdAddRUSLEperiod.Name = "cmdAddRUSLEperiod"
        Me.cmdAddRUSLEperiod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddRUSLEperiod.Size = New System.Drawing.Size(124, 25)
        Me.cmdAddRUSLEperiod.TabIndex = 9
        Me.cmdAddRUSLEperiod.Text = "Add period to list"
        Me.cmdAddRUSLEperiod.UseVisualStyleBackColor = False
        Me.cmd_rem_rusle_days.AutoSize = True
        Me.cmd_rem_rusle_days.BackColor = System.Drawing.Color.Tan
        Me.cmd_rem_rusle_days.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_rem_rusle_days.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_rem_rusle_days.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_rem_rusle_days.Location = New System.Drawing.Point(13, 251)
        Me.cmd_rem_rusle_days.Name = "cmd_rem_rusle_days"
        Me.cmd_rem_rusle_days.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_rem_rusle_days.Size = New System.Drawing.Size(187, 38)
        Me.cmd_rem_rusle_days.TabIndex = 3
        Me.cmd_rem_rusle_days.Text = "Remove Selected Day(s) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from List"
        Me.cmd_rem_rusle_days.UseVisualStyleBackColor = False
        Me.Lst_RUSLE_Missing.BackColor = System.Drawing.SystemColors.Window
        Me.Lst_RUSLE_Missing.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lst_RUSLE_Missing.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_RUSLE_Missing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lst_RUSLE_Missing.Location = New System.Drawing.Point(12, 31)
        Me.Lst_RUSLE_Missing.Name = "Lst_RUSLE_Missing"
        Me.Lst_RUSLE_Missing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lst_RUSLE_Missing.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.Lst_RUSLE_Missing.Size = New System.Drawing.Size(188, 212)
        Me.Lst_RUSLE_Missing.TabIndex = 2
        Me.Label30.AutoEllipsis = True
        Me.Label30.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(255, 254)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(179, 47)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "To add a single day to the list, select the same day as both the start date and t" &
    "he end date."
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.SeaGreen
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(258, 183)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(51, 14)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "through"
        Me.GroupBox9.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.GroupBox9.Controls.Add(Me.ChkBxRUSLEGapOn)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.Cmd_lst_Missing)
        Me.GroupBox9.Location = New System.Drawing.Point(571, 78)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(202, 268)
        Me.GroupBox9.TabIndex = 85
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Missing Days"
        Me.ChkBxRUSLEGapOn.AutoSize = True
        Me.ChkBxRUSLEGapOn.Location = New System.Drawing.Point(25, 99)
        Me.ChkBxRUSLEGapOn.Name = "ChkBxRUSLEGapOn"
        Me.ChkBxRUSLEGapOn.Size = New System.Drawing.Size(143, 36)
        Me.ChkBxRUSLEGapOn.TabIndex = 86
        Me.ChkBxRUSLEGapOn.Text = "Enable Automatic " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gap Detection"
        Me.ChkBxRUSLEGapOn.UseVisualStyleBackColor = True
        Me.Label36.AutoEllipsis = True
        Me.Label36.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(10, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(178, 91)
        Me.Label36.TabIndex = 85
        Me.Label36.Text = "NOTE:  If automatic gap detection is enabled, missing days will be determined fro" &
    "m the input file, and do not need to be listed.  This option is for fixed-interv" &
    "al input data ONLY."
        Me.GroupBox7.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.GroupBox7.Controls.Add(Me.ChkBx_AnnAG_RUS)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.Txt_Annag_RUSLE)
        Me.GroupBox7.Controls.Add(Me.Btn_Ann_RUS)
        Me.GroupBox7.Location = New System.Drawing.Point(77, 20)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(627, 47)
        Me.GroupBox7.TabIndex = 51
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "RUSLE2 Optional Output"
        Me.ChkBx_AnnAG_RUS.AutoSize = True
        Me.ChkBx_AnnAG_RUS.Location = New System.Drawing.Point(9, 21)
        Me.ChkBx_AnnAG_RUS.Name = "ChkBx_AnnAG_RUS"
        Me.ChkBx_AnnAG_RUS.Size = New System.Drawing.Size(200, 20)
        Me.ChkBx_AnnAG_RUS.TabIndex = 47
        Me.ChkBx_AnnAG_RUS.Text = "Produce RUSLE2 Rain Data"
        Me.ChkBx_AnnAG_RUS.UseVisualStyleBackColor = True
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(222, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 16)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "File:"
        Me.Txt_Annag_RUSLE.Enabled = False
        Me.Txt_Annag_RUSLE.Location = New System.Drawing.Point(263, 19)
        Me.Txt_Annag_RUSLE.Name = "Txt_Annag_RUSLE"
        Me.Txt_Annag_RUSLE.Size = New System.Drawing.Size(285, 22)
        Me.Txt_Annag_RUSLE.TabIndex = 48
        Me.Btn_Ann_RUS.Enabled = False
        Me.Btn_Ann_RUS.Location = New System.Drawing.Point(554, 19)
        Me.Btn_Ann_RUS.Name = "Btn_Ann_RUS"
        Me.Btn_Ann_RUS.Size = New System.Drawing.Size(60, 23)
        Me.Btn_Ann_RUS.TabIndex = 49
        Me.Btn_Ann_RUS.Text = "Select"
        Me.Btn_Ann_RUS.UseVisualStyleBackColor = True
        Me._optOtherOutput_3.AutoSize = True
        Me._optOtherOutput_3.BackColor = System.Drawing.Color.Tan
        Me._optOtherOutput_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOtherOutput_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optOtherOutput_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOtherOutput_3.Location = New System.Drawing.Point(38, 60)
        Me._optOtherOutput_3.Name = "_optOtherOutput_3"
        Me._optOtherOutput_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOtherOutput_3.Size = New System.Drawing.Size(162, 18)
        Me._optOtherOutput_3.TabIndex = 58
        Me._optOtherOutput_3.TabStop = True
        Me._optOtherOutput_3.Text = "Storm-by-storm analysis"
        Me._optOtherOutput_3.UseVisualStyleBackColor = False
        Me._optOtherOutput_0.BackColor = System.Drawing.Color.Tan
        Me._optOtherOutput_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOtherOutput_0.Enabled = False
        Me._optOtherOutput_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optOtherOutput_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOtherOutput_0.Location = New System.Drawing.Point(43, 379)
        Me._optOtherOutput_0.Name = "_optOtherOutput_0"
        Me._optOtherOutput_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOtherOutput_0.Size = New System.Drawing.Size(176, 18)
        Me._optOtherOutput_0.TabIndex = 56
        Me._optOtherOutput_0.TabStop = True
        Me._optOtherOutput_0.Text = "All breakpoint data"
        Me._optOtherOutput_0.UseVisualStyleBackColor = False
        Me._optOtherOutput_0.Visible = False
        Me._optOtherOutput_1.BackColor = System.Drawing.Color.Tan
        Me._optOtherOutput_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOtherOutput_1.Enabled = False
        Me._optOtherOutput_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optOtherOutput_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOtherOutput_1.Location = New System.Drawing.Point(43, 403)
        Me._optOtherOutput_1.Name = "_optOtherOutput_1"
        Me._optOtherOutput_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOtherOutput_1.Size = New System.Drawing.Size(223, 19)
        Me._optOtherOutput_1.TabIndex = 55
        Me._optOtherOutput_1.TabStop = True
        Me._optOtherOutput_1.Text = "Maximum breakpoints per day"
        Me._optOtherOutput_1.UseVisualStyleBackColor = False
        Me._optOtherOutput_1.Visible = False
        Me.txtPoints.AcceptsReturn = True
        Me.txtPoints.BackColor = System.Drawing.SystemColors.Window
        Me.txtPoints.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPoints.Enabled = False
        Me.txtPoints.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoints.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPoints.Location = New System.Drawing.Point(114, 424)
        Me.txtPoints.MaxLength = 0
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPoints.Size = New System.Drawing.Size(97, 20)
        Me.txtPoints.TabIndex = 54
        Me.txtPoints.Visible = False
        Me._optOtherOutput_2.AutoSize = True
        Me._optOtherOutput_2.BackColor = System.Drawing.Color.Tan
        Me._optOtherOutput_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOtherOutput_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optOtherOutput_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOtherOutput_2.Location = New System.Drawing.Point(38, 15)
        Me._optOtherOutput_2.Name = "_optOtherOutput_2"
        Me._optOtherOutput_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOtherOutput_2.Size = New System.Drawing.Size(204, 18)
        Me._optOtherOutput_2.TabIndex = 51
        Me._optOtherOutput_2.TabStop = True
        Me._optOtherOutput_2.Text = "Fixed interval precipitation totals"
        Me._optOtherOutput_2.UseVisualStyleBackColor = False
        Me.txtIntMinutes.AcceptsReturn = True
        Me.txtIntMinutes.BackColor = System.Drawing.SystemColors.Window
        Me.txtIntMinutes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIntMinutes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntMinutes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIntMinutes.Location = New System.Drawing.Point(204, 33)
        Me.txtIntMinutes.MaxLength = 0
        Me.txtIntMinutes.Name = "txtIntMinutes"
        Me.txtIntMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIntMinutes.Size = New System.Drawing.Size(94, 20)
        Me.txtIntMinutes.TabIndex = 50
        Me.cmd_other_OK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_other_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_other_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_other_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_other_OK.Location = New System.Drawing.Point(323, 502)
        Me.cmd_other_OK.Name = "cmd_other_OK"
        Me.cmd_other_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_other_OK.Size = New System.Drawing.Size(109, 37)
        Me.cmd_other_OK.TabIndex = 48
        Me.cmd_other_OK.Text = "OK"
        Me.cmd_other_OK.UseVisualStyleBackColor = False
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Bisque
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(62, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(496, 28)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "NOTE:  Data analyzed storm-by-storm is processed according to the currently selec" &
    "ted RUSLE model " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "output options."
        Me.lblPts.BackColor = System.Drawing.Color.Tan
        Me.lblPts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPts.Enabled = False
        Me.lblPts.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPts.Location = New System.Drawing.Point(62, 427)
        Me.lblPts.Name = "lblPts"
        Me.lblPts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPts.Size = New System.Drawing.Size(46, 18)
        Me.lblPts.TabIndex = 57
        Me.lblPts.Text = "Points:"
        Me.lblPts.Visible = False
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Tan
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(59, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(521, 42)
        Me.Label17.TabIndex = 53
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.lblFixedInt.AutoSize = True
        Me.lblFixedInt.BackColor = System.Drawing.Color.Tan
        Me.lblFixedInt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFixedInt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixedInt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFixedInt.Location = New System.Drawing.Point(56, 36)
        Me.lblFixedInt.Name = "lblFixedInt"
        Me.lblFixedInt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFixedInt.Size = New System.Drawing.Size(146, 14)
        Me.lblFixedInt.TabIndex = 52
        Me.lblFixedInt.Text = "Interval length (minutes):"
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Tan
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(13, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(730, 14)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "These options allow the user to generate precipitation data that do not conform t" &
    "o the other output model formats available in RIST."
        Me.Other_Box.Controls.Add(Me.GroupBox4)
        Me.Other_Box.Controls.Add(Me.cmd_other_OK)
        Me.Other_Box.Controls.Add(Me.Label18)
        Me.Other_Box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Other_Box.ForeColor = System.Drawing.Color.Black
        Me.Other_Box.Location = New System.Drawing.Point(53, 67)
        Me.Other_Box.Name = "Other_Box"
        Me.Other_Box.Size = New System.Drawing.Size(785, 545)
        Me.Other_Box.TabIndex = 61
        Me.Other_Box.TabStop = False
        Me.Other_Box.Text = "Other Options"
        Me.Other_Box.Visible = False
        Me.GroupBox4.Controls.Add(Me.Grp_Other_Intens_Btns)
        Me.GroupBox4.Controls.Add(Me.Grp_Omit_Opts)
        Me.GroupBox4.Controls.Add(Me.txtPoints)
        Me.GroupBox4.Controls.Add(Me._optOtherOutput_1)
        Me.GroupBox4.Controls.Add(Me._optOtherOutput_0)
        Me.GroupBox4.Controls.Add(Me._optOtherOutput_3)
        Me.GroupBox4.Controls.Add(Me.lblPts)
        Me.GroupBox4.Controls.Add(Me.Chk_Omit_Dur_Other)
        Me.GroupBox4.Controls.Add(Me.Txt_Strm_T_Other)
        Me.GroupBox4.Controls.Add(Me.Lbl_min_file)
        Me.GroupBox4.Controls.Add(Me.Lbl_Dur_Other)
        Me.GroupBox4.Controls.Add(Me.Txt_Strm_Min_File)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.LblUnits_Other)
        Me.GroupBox4.Controls.Add(Me._optOtherOutput_2)
        Me.GroupBox4.Controls.Add(Me.Txt_Dur_Other)
        Me.GroupBox4.Controls.Add(Me.cmd_choose_strm_min)
        Me.GroupBox4.Controls.Add(Me.Chk_Strm_T)
        Me.GroupBox4.Controls.Add(Me.lblFixedInt)
        Me.GroupBox4.Controls.Add(Me.Chk_Omit_Intens_Other)
        Me.GroupBox4.Controls.Add(Me.Chk_Strm_Min)
        Me.GroupBox4.Controls.Add(Me.Txt_Intens_Other)
        Me.GroupBox4.Controls.Add(Me.txtIntMinutes)
        Me.GroupBox4.Controls.Add(Me.Chk_Omit_Prec_Other)
        Me.GroupBox4.Controls.Add(Me.Lbl_Intens_Other)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 45)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(748, 453)
        Me.GroupBox4.TabIndex = 60
        Me.GroupBox4.TabStop = False
        Me.Grp_Other_Intens_Btns.Controls.Add(Me.Rbtn_Other_60)
        Me.Grp_Other_Intens_Btns.Controls.Add(Me.Rbtn_Other_30)
        Me.Grp_Other_Intens_Btns.Controls.Add(Me.Rbtn_Other_20)
        Me.Grp_Other_Intens_Btns.Controls.Add(Me.Rbtn_Other_15)
        Me.Grp_Other_Intens_Btns.Controls.Add(Me.Rbtn_Other_10)
        Me.Grp_Other_Intens_Btns.Controls.Add(Me.Rbtn_Other_5)
        Me.Grp_Other_Intens_Btns.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_Other_Intens_Btns.Location = New System.Drawing.Point(116, 242)
        Me.Grp_Other_Intens_Btns.Name = "Grp_Other_Intens_Btns"
        Me.Grp_Other_Intens_Btns.Size = New System.Drawing.Size(291, 38)
        Me.Grp_Other_Intens_Btns.TabIndex = 83
        Me.Grp_Other_Intens_Btns.TabStop = False
        Me.Grp_Other_Intens_Btns.Text = "For Intensity Interval (Minutes)"
        Me.Rbtn_Other_60.AutoSize = True
        Me.Rbtn_Other_60.Location = New System.Drawing.Point(245, 13)
        Me.Rbtn_Other_60.Name = "Rbtn_Other_60"
        Me.Rbtn_Other_60.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_Other_60.TabIndex = 5
        Me.Rbtn_Other_60.TabStop = True
        Me.Rbtn_Other_60.Text = "60"
        Me.Rbtn_Other_60.UseVisualStyleBackColor = True
        Me.Rbtn_Other_30.AutoSize = True
        Me.Rbtn_Other_30.Location = New System.Drawing.Point(202, 13)
        Me.Rbtn_Other_30.Name = "Rbtn_Other_30"
        Me.Rbtn_Other_30.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_Other_30.TabIndex = 4
        Me.Rbtn_Other_30.TabStop = True
        Me.Rbtn_Other_30.Text = "30"
        Me.Rbtn_Other_30.UseVisualStyleBackColor = True
        Me.Rbtn_Other_20.AutoSize = True
        Me.Rbtn_Other_20.Location = New System.Drawing.Point(158, 14)
        Me.Rbtn_Other_20.Name = "Rbtn_Other_20"
        Me.Rbtn_Other_20.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_Other_20.TabIndex = 3
        Me.Rbtn_Other_20.TabStop = True
        Me.Rbtn_Other_20.Text = "20"
        Me.Rbtn_Other_20.UseVisualStyleBackColor = True
        Me.Rbtn_Other_15.AutoSize = True
        Me.Rbtn_Other_15.Location = New System.Drawing.Point(112, 14)
        Me.Rbtn_Other_15.Name = "Rbtn_Other_15"
        Me.Rbtn_Other_15.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_Other_15.TabIndex = 2
        Me.Rbtn_Other_15.TabStop = True
        Me.Rbtn_Other_15.Text = "15"
        Me.Rbtn_Other_15.UseVisualStyleBackColor = True
        Me.Rbtn_Other_10.AutoSize = True
        Me.Rbtn_Other_10.Location = New System.Drawing.Point(64, 14)
        Me.Rbtn_Other_10.Name = "Rbtn_Other_10"
        Me.Rbtn_Other_10.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_Other_10.TabIndex = 1
        Me.Rbtn_Other_10.TabStop = True
        Me.Rbtn_Other_10.Text = "10"
        Me.Rbtn_Other_10.UseVisualStyleBackColor = True
        Me.Rbtn_Other_5.AutoSize = True
        Me.Rbtn_Other_5.Location = New System.Drawing.Point(16, 14)
        Me.Rbtn_Other_5.Name = "Rbtn_Other_5"
        Me.Rbtn_Other_5.Size = New System.Drawing.Size(31, 18)
        Me.Rbtn_Other_5.TabIndex = 0
        Me.Rbtn_Other_5.TabStop = True
        Me.Rbtn_Other_5.Text = "5"
        Me.Rbtn_Other_5.UseVisualStyleBackColor = True
        Me.Grp_Omit_Opts.Controls.Add(Me.Rbtn_ANY)
        Me.Grp_Omit_Opts.Controls.Add(Me.Rbtn_ALL)
        Me.Grp_Omit_Opts.Location = New System.Drawing.Point(427, 200)
        Me.Grp_Omit_Opts.Name = "Grp_Omit_Opts"
        Me.Grp_Omit_Opts.Size = New System.Drawing.Size(199, 76)
        Me.Grp_Omit_Opts.TabIndex = 82
        Me.Grp_Omit_Opts.TabStop = False
        Me.Grp_Omit_Opts.Text = "Omit Storms Which Meet: "
        Me.Rbtn_ANY.AutoSize = True
        Me.Rbtn_ANY.BackColor = System.Drawing.Color.Tan
        Me.Rbtn_ANY.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rbtn_ANY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_ANY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rbtn_ANY.Location = New System.Drawing.Point(12, 48)
        Me.Rbtn_ANY.Name = "Rbtn_ANY"
        Me.Rbtn_ANY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rbtn_ANY.Size = New System.Drawing.Size(154, 18)
        Me.Rbtn_ANY.TabIndex = 55
        Me.Rbtn_ANY.TabStop = True
        Me.Rbtn_ANY.Text = "ANY Selected Condition"
        Me.Rbtn_ANY.UseVisualStyleBackColor = False
        Me.Rbtn_ALL.AutoSize = True
        Me.Rbtn_ALL.BackColor = System.Drawing.Color.Tan
        Me.Rbtn_ALL.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rbtn_ALL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_ALL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rbtn_ALL.Location = New System.Drawing.Point(12, 26)
        Me.Rbtn_ALL.Name = "Rbtn_ALL"
        Me.Rbtn_ALL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rbtn_ALL.Size = New System.Drawing.Size(161, 18)
        Me.Rbtn_ALL.TabIndex = 52
        Me.Rbtn_ALL.TabStop = True
        Me.Rbtn_ALL.Text = "ALL Selected Conditions"
        Me.Rbtn_ALL.UseVisualStyleBackColor = False
        Me.Chk_Omit_Dur_Other.AutoSize = True
        Me.Chk_Omit_Dur_Other.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Omit_Dur_Other.Location = New System.Drawing.Point(96, 285)
        Me.Chk_Omit_Dur_Other.Name = "Chk_Omit_Dur_Other"
        Me.Chk_Omit_Dur_Other.Size = New System.Drawing.Size(133, 18)
        Me.Chk_Omit_Dur_Other.TabIndex = 78
        Me.Chk_Omit_Dur_Other.Text = "Duration Less Than"
        Me.Chk_Omit_Dur_Other.UseVisualStyleBackColor = True
        Me.Txt_Strm_T_Other.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Strm_T_Other.Location = New System.Drawing.Point(255, 183)
        Me.Txt_Strm_T_Other.Name = "Txt_Strm_T_Other"
        Me.Txt_Strm_T_Other.Size = New System.Drawing.Size(45, 22)
        Me.Txt_Strm_T_Other.TabIndex = 66
        Me.Lbl_min_file.AutoSize = True
        Me.Lbl_min_file.Enabled = False
        Me.Lbl_min_file.Location = New System.Drawing.Point(58, 352)
        Me.Lbl_min_file.Name = "Lbl_min_file"
        Me.Lbl_min_file.Size = New System.Drawing.Size(36, 16)
        Me.Lbl_min_file.TabIndex = 63
        Me.Lbl_min_file.Text = "File:"
        Me.Lbl_Dur_Other.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_Dur_Other.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Dur_Other.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dur_Other.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Dur_Other.Location = New System.Drawing.Point(308, 287)
        Me.Lbl_Dur_Other.Name = "Lbl_Dur_Other"
        Me.Lbl_Dur_Other.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Dur_Other.Size = New System.Drawing.Size(24, 13)
        Me.Lbl_Dur_Other.TabIndex = 77
        Me.Txt_Strm_Min_File.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Strm_Min_File.Location = New System.Drawing.Point(100, 348)
        Me.Txt_Strm_Min_File.Name = "Txt_Strm_Min_File"
        Me.Txt_Strm_Min_File.Size = New System.Drawing.Size(371, 22)
        Me.Txt_Strm_Min_File.TabIndex = 64
        Me.LblUnits_Other.BackColor = System.Drawing.SystemColors.Control
        Me.LblUnits_Other.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUnits_Other.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnits_Other.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUnits_Other.Location = New System.Drawing.Point(308, 188)
        Me.LblUnits_Other.Name = "LblUnits_Other"
        Me.LblUnits_Other.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblUnits_Other.Size = New System.Drawing.Size(24, 13)
        Me.LblUnits_Other.TabIndex = 68
        Me.Txt_Dur_Other.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Dur_Other.Location = New System.Drawing.Point(255, 282)
        Me.Txt_Dur_Other.Name = "Txt_Dur_Other"
        Me.Txt_Dur_Other.Size = New System.Drawing.Size(45, 22)
        Me.Txt_Dur_Other.TabIndex = 76
        Me.cmd_choose_strm_min.Enabled = False
        Me.cmd_choose_strm_min.Location = New System.Drawing.Point(477, 347)
        Me.cmd_choose_strm_min.Name = "cmd_choose_strm_min"
        Me.cmd_choose_strm_min.Size = New System.Drawing.Size(76, 22)
        Me.cmd_choose_strm_min.TabIndex = 62
        Me.cmd_choose_strm_min.Text = "Choose"
        Me.cmd_choose_strm_min.UseVisualStyleBackColor = True
        Me.Chk_Strm_T.AutoSize = True
        Me.Chk_Strm_T.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Strm_T.Location = New System.Drawing.Point(64, 161)
        Me.Chk_Strm_T.Name = "Chk_Strm_T"
        Me.Chk_Strm_T.Size = New System.Drawing.Size(126, 18)
        Me.Chk_Strm_T.TabIndex = 67
        Me.Chk_Strm_T.Text = "Omit storms with:"
        Me.Chk_Strm_T.UseVisualStyleBackColor = True
        Me.Chk_Omit_Intens_Other.AutoSize = True
        Me.Chk_Omit_Intens_Other.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Omit_Intens_Other.Location = New System.Drawing.Point(96, 218)
        Me.Chk_Omit_Intens_Other.Name = "Chk_Omit_Intens_Other"
        Me.Chk_Omit_Intens_Other.Size = New System.Drawing.Size(135, 18)
        Me.Chk_Omit_Intens_Other.TabIndex = 75
        Me.Chk_Omit_Intens_Other.Text = "Intensity Less Than"
        Me.Chk_Omit_Intens_Other.UseVisualStyleBackColor = True
        Me.Chk_Strm_Min.AutoSize = True
        Me.Chk_Strm_Min.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Strm_Min.Location = New System.Drawing.Point(65, 313)
        Me.Chk_Strm_Min.Name = "Chk_Strm_Min"
        Me.Chk_Strm_Min.Size = New System.Drawing.Size(377, 32)
        Me.Chk_Strm_Min.TabIndex = 61
        Me.Chk_Strm_Min.Text = "Output Minute-by-Minute Storm Precipitation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (Storms with duration equal to or longer than intensi" &
    "ty interval)"
        Me.Chk_Strm_Min.UseVisualStyleBackColor = True
        Me.Txt_Intens_Other.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Intens_Other.Location = New System.Drawing.Point(254, 217)
        Me.Txt_Intens_Other.Name = "Txt_Intens_Other"
        Me.Txt_Intens_Other.Size = New System.Drawing.Size(45, 22)
        Me.Txt_Intens_Other.TabIndex = 71
        Me.Chk_Omit_Prec_Other.AutoSize = True
        Me.Chk_Omit_Prec_Other.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Omit_Prec_Other.Location = New System.Drawing.Point(96, 186)
        Me.Chk_Omit_Prec_Other.Name = "Chk_Omit_Prec_Other"
        Me.Chk_Omit_Prec_Other.Size = New System.Drawing.Size(156, 18)
        Me.Chk_Omit_Prec_Other.TabIndex = 74
        Me.Chk_Omit_Prec_Other.Text = "Precipitation Less Than"
        Me.Chk_Omit_Prec_Other.UseVisualStyleBackColor = True
        Me.Lbl_Intens_Other.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_Intens_Other.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Intens_Other.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Intens_Other.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Intens_Other.Location = New System.Drawing.Point(307, 221)
        Me.Lbl_Intens_Other.Name = "Lbl_Intens_Other"
        Me.Lbl_Intens_Other.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Intens_Other.Size = New System.Drawing.Size(47, 13)
        Me.Lbl_Intens_Other.TabIndex = 72
        Me._optStartDay_1.AutoSize = True
        Me._optStartDay_1.BackColor = System.Drawing.Color.Tan
        Me._optStartDay_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStartDay_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStartDay_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optStartDay_1.Location = New System.Drawing.Point(83, 59)
        Me._optStartDay_1.Name = "_optStartDay_1"
        Me._optStartDay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStartDay_1.Size = New System.Drawing.Size(39, 18)
        Me._optStartDay_1.TabIndex = 67
        Me._optStartDay_1.TabStop = True
        Me._optStartDay_1.Text = "No"
        Me._optStartDay_1.UseVisualStyleBackColor = False
        Me._optStartDay_0.AutoSize = True
        Me._optStartDay_0.BackColor = System.Drawing.Color.Tan
        Me._optStartDay_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optStartDay_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optStartDay_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optStartDay_0.Location = New System.Drawing.Point(21, 59)
        Me._optStartDay_0.Name = "_optStartDay_0"
        Me._optStartDay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optStartDay_0.Size = New System.Drawing.Size(45, 18)
        Me._optStartDay_0.TabIndex = 66
        Me._optStartDay_0.TabStop = True
        Me._optStartDay_0.Text = "Yes"
        Me._optStartDay_0.UseVisualStyleBackColor = False
        Me.cmd_SWAT_OK.AutoSize = True
        Me.cmd_SWAT_OK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_SWAT_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_SWAT_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_SWAT_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_SWAT_OK.Location = New System.Drawing.Point(322, 423)
        Me.cmd_SWAT_OK.Name = "cmd_SWAT_OK"
        Me.cmd_SWAT_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_SWAT_OK.Size = New System.Drawing.Size(91, 31)
        Me.cmd_SWAT_OK.TabIndex = 64
        Me.cmd_SWAT_OK.Text = "OK"
        Me.cmd_SWAT_OK.UseVisualStyleBackColor = False
        Me.fraMissingDays.BackColor = System.Drawing.Color.SeaGreen
        Me.fraMissingDays.Controls.Add(Me.ChkBxSWATGapOn)
        Me.fraMissingDays.Controls.Add(Me.Label35)
        Me.fraMissingDays.Controls.Add(Me.DateTimePicker3)
        Me.fraMissingDays.Controls.Add(Me.DateTimePicker2)
        Me.fraMissingDays.Controls.Add(Me.cmdAddPeriod)
        Me.fraMissingDays.Controls.Add(Me.cmdRemoveDays)
        Me.fraMissingDays.Controls.Add(Me.lstMissingDays)
        Me.fraMissingDays.Controls.Add(Me.Label19)
        Me.fraMissingDays.Controls.Add(Me.lblThru)
        Me.fraMissingDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMissingDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraMissingDays.Location = New System.Drawing.Point(133, 106)
        Me.fraMissingDays.Name = "fraMissingDays"
        Me.fraMissingDays.Padding = New System.Windows.Forms.Padding(0)
        Me.fraMissingDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMissingDays.Size = New System.Drawing.Size(472, 300)
        Me.fraMissingDays.TabIndex = 63
        Me.fraMissingDays.TabStop = False
        Me.fraMissingDays.Text = "Days for which data are known to be missing"
        Me.ChkBxSWATGapOn.AutoSize = True
        Me.ChkBxSWATGapOn.Location = New System.Drawing.Point(256, 193)
        Me.ChkBxSWATGapOn.Name = "ChkBxSWATGapOn"
        Me.ChkBxSWATGapOn.Size = New System.Drawing.Size(200, 18)
        Me.ChkBxSWATGapOn.TabIndex = 15
        Me.ChkBxSWATGapOn.Text = "Enable Automatic Gap Detection"
        Me.ChkBxSWATGapOn.UseVisualStyleBackColor = True
        Me.Label35.AutoEllipsis = True
        Me.Label35.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(258, 216)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(196, 65)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "NOTE:  If automatic gap detection is enabled, missing days will be determined from" &
    " the input file, and do not need to be listed.  This option is for fixed-interval" &
    " input data ONLY."
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(259, 68)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(117, 20)
        Me.DateTimePicker3.TabIndex = 12
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(261, 23)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(115, 20)
        Me.DateTimePicker2.TabIndex = 11
        Me.cmdAddPeriod.BackColor = System.Drawing.Color.Tan
        Me.cmdAddPeriod.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddPeriod.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPeriod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddPeriod.Location = New System.Drawing.Point(258, 98)
        Me.cmdAddPeriod.Name = "cmdAddPeriod"
        Me.cmdAddPeriod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddPeriod.Size = New System.Drawing.Size(124, 25)
        Me.cmdAddPeriod.TabIndex = 9
        Me.cmdAddPeriod.Text = "Add period to list"
        Me.cmdAddPeriod.UseVisualStyleBackColor = False
        Me.cmdRemoveDays.AutoSize = True
        Me.cmdRemoveDays.BackColor = System.Drawing.Color.Tan
        Me.cmdRemoveDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemoveDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemoveDays.Location = New System.Drawing.Point(13, 255)
        Me.cmdRemoveDays.Name = "cmdRemoveDays"
        Me.cmdRemoveDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemoveDays.Size = New System.Drawing.Size(119, 25)
        Me.cmdRemoveDays.TabIndex = 3
        Me.cmdRemoveDays.Text = "Remove from list"
        Me.cmdRemoveDays.UseVisualStyleBackColor = False
        Me.lstMissingDays.BackColor = System.Drawing.SystemColors.Window
        Me.lstMissingDays.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMissingDays.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMissingDays.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMissingDays.Location = New System.Drawing.Point(12, 31)
        Me.lstMissingDays.Name = "lstMissingDays"
        Me.lstMissingDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMissingDays.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstMissingDays.Size = New System.Drawing.Size(188, 212)
        Me.lstMissingDays.TabIndex = 2
        Me.Label19.AutoEllipsis = True
        Me.Label19.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(255, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(201, 43)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "To add a single day to the list, select the same day as both the start date and t" &
    "he end date."
        Me.lblThru.AutoSize = True
        Me.lblThru.BackColor = System.Drawing.Color.SeaGreen
        Me.lblThru.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblThru.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThru.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblThru.Location = New System.Drawing.Point(258, 49)
        Me.lblThru.Name = "lblThru"
        Me.lblThru.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblThru.Size = New System.Drawing.Size(51, 14)
        Me.lblThru.TabIndex = 4
        Me.lblThru.Text = "through"
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Tan
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(14, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(518, 14)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "Is the first day of simulation in the input file the same day as the first record" &
    " in the input file?"
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Tan
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(141, 61)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(132, 14)
        Me.Label21.TabIndex = 62
        Me.Label21.Text = "First day of simulation:"
        Me.SWAT_Box.Controls.Add(Me.DateTimePicker1)
        Me.SWAT_Box.Controls.Add(Me._optStartDay_1)
        Me.SWAT_Box.Controls.Add(Me._optStartDay_0)
        Me.SWAT_Box.Controls.Add(Me.cmd_SWAT_OK)
        Me.SWAT_Box.Controls.Add(Me.fraMissingDays)
        Me.SWAT_Box.Controls.Add(Me.Label20)
        Me.SWAT_Box.Controls.Add(Me.Label21)
        Me.SWAT_Box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SWAT_Box.ForeColor = System.Drawing.Color.Black
        Me.SWAT_Box.Location = New System.Drawing.Point(51, 68)
        Me.SWAT_Box.Name = "SWAT_Box"
        Me.SWAT_Box.Size = New System.Drawing.Size(785, 479)
        Me.SWAT_Box.TabIndex = 69
        Me.SWAT_Box.TabStop = False
        Me.SWAT_Box.Text = "SWAT Options"
        Me.SWAT_Box.Visible = False
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(288, 58)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(109, 22)
        Me.DateTimePicker1.TabIndex = 68
        Me.cmd_AnnAGNPS_OK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_AnnAGNPS_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_AnnAGNPS_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_AnnAGNPS_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_AnnAGNPS_OK.Location = New System.Drawing.Point(348, 241)
        Me.cmd_AnnAGNPS_OK.Name = "cmd_AnnAGNPS_OK"
        Me.cmd_AnnAGNPS_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_AnnAGNPS_OK.Size = New System.Drawing.Size(97, 31)
        Me.cmd_AnnAGNPS_OK.TabIndex = 74
        Me.cmd_AnnAGNPS_OK.Text = "OK"
        Me.cmd_AnnAGNPS_OK.UseVisualStyleBackColor = False
        Me._opt_AGNPS_StartDay_0.AutoSize = True
        Me._opt_AGNPS_StartDay_0.BackColor = System.Drawing.Color.Tan
        Me._opt_AGNPS_StartDay_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_AGNPS_StartDay_0.Enabled = False
        Me._opt_AGNPS_StartDay_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opt_AGNPS_StartDay_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_AGNPS_StartDay_0.Location = New System.Drawing.Point(453, 427)
        Me._opt_AGNPS_StartDay_0.Name = "_opt_AGNPS_StartDay_0"
        Me._opt_AGNPS_StartDay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_AGNPS_StartDay_0.Size = New System.Drawing.Size(45, 18)
        Me._opt_AGNPS_StartDay_0.TabIndex = 71
        Me._opt_AGNPS_StartDay_0.TabStop = True
        Me._opt_AGNPS_StartDay_0.Text = "Yes"
        Me._opt_AGNPS_StartDay_0.UseVisualStyleBackColor = False
        Me._opt_AGNPS_StartDay_0.Visible = False
        Me._opt_AGNPS_StartDay_1.AutoSize = True
        Me._opt_AGNPS_StartDay_1.BackColor = System.Drawing.Color.Tan
        Me._opt_AGNPS_StartDay_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_AGNPS_StartDay_1.Enabled = False
        Me._opt_AGNPS_StartDay_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opt_AGNPS_StartDay_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_AGNPS_StartDay_1.Location = New System.Drawing.Point(536, 427)
        Me._opt_AGNPS_StartDay_1.Name = "_opt_AGNPS_StartDay_1"
        Me._opt_AGNPS_StartDay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_AGNPS_StartDay_1.Size = New System.Drawing.Size(39, 18)
        Me._opt_AGNPS_StartDay_1.TabIndex = 70
        Me._opt_AGNPS_StartDay_1.TabStop = True
        Me._opt_AGNPS_StartDay_1.Text = "No"
        Me._opt_AGNPS_StartDay_1.UseVisualStyleBackColor = False
        Me._opt_AGNPS_StartDay_1.Visible = False
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Tan
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Enabled = False
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(447, 455)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(132, 14)
        Me.Label22.TabIndex = 73
        Me.Label22.Text = "First day of simulation:"
        Me.Label22.Visible = False
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Tan
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(449, 394)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(326, 28)
        Me.Label23.TabIndex = 72
        Me.Label23.Text = "Is the first day of simulation in the input file the same day " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "as the first recorded event " &
    "in the input file?"
        Me.Label23.Visible = False
        Me.AGNPS_Box.Controls.Add(Me.Label34)
        Me.AGNPS_Box.Controls.Add(Me.Txt_Clim_Sta_desc)
        Me.AGNPS_Box.Controls.Add(Me.Label33)
        Me.AGNPS_Box.Controls.Add(Me.Btn_Select_Clim_Sta)
        Me.AGNPS_Box.Controls.Add(Me.Txt_Clim_Sta_File)
        Me.AGNPS_Box.Controls.Add(Me.Chk_Clim_Sta_AGNPS)
        Me.AGNPS_Box.Controls.Add(Me.DateTimePicker4)
        Me.AGNPS_Box.Controls.Add(Me.cmd_AnnAGNPS_OK)
        Me.AGNPS_Box.Controls.Add(Me._opt_AGNPS_StartDay_0)
        Me.AGNPS_Box.Controls.Add(Me._opt_AGNPS_StartDay_1)
        Me.AGNPS_Box.Controls.Add(Me.Label22)
        Me.AGNPS_Box.Controls.Add(Me.Label23)
        Me.AGNPS_Box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AGNPS_Box.ForeColor = System.Drawing.Color.Black
        Me.AGNPS_Box.Location = New System.Drawing.Point(50, 69)
        Me.AGNPS_Box.Name = "AGNPS_Box"
        Me.AGNPS_Box.Size = New System.Drawing.Size(786, 487)
        Me.AGNPS_Box.TabIndex = 76
        Me.AGNPS_Box.TabStop = False
        Me.AGNPS_Box.Text = "AnnAGNPS Options"
        Me.AGNPS_Box.Visible = False
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(42, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(506, 32)
        Me.Label34.TabIndex = 81
        Me.Label34.Text = "The default PATH\FILE is : '{AnnAGNPS Output File folder}\Climate_Station.csv'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Make des" &
    "ired changes below."
        Me.Txt_Clim_Sta_desc.Location = New System.Drawing.Point(43, 182)
        Me.Txt_Clim_Sta_desc.Name = "Txt_Clim_Sta_desc"
        Me.Txt_Clim_Sta_desc.Size = New System.Drawing.Size(347, 22)
        Me.Txt_Clim_Sta_desc.TabIndex = 80
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(41, 162)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(251, 16)
        Me.Label33.TabIndex = 79
        Me.Label33.Text = "Climate Station Description (Optional):"
        Me.Btn_Select_Clim_Sta.Location = New System.Drawing.Point(483, 114)
        Me.Btn_Select_Clim_Sta.Name = "Btn_Select_Clim_Sta"
        Me.Btn_Select_Clim_Sta.Size = New System.Drawing.Size(77, 27)
        Me.Btn_Select_Clim_Sta.TabIndex = 78
        Me.Btn_Select_Clim_Sta.Text = "Select"
        Me.Btn_Select_Clim_Sta.UseVisualStyleBackColor = True
        Me.Txt_Clim_Sta_File.Location = New System.Drawing.Point(42, 116)
        Me.Txt_Clim_Sta_File.Name = "Txt_Clim_Sta_File"
        Me.Txt_Clim_Sta_File.Size = New System.Drawing.Size(436, 22)
        Me.Txt_Clim_Sta_File.TabIndex = 77
        Me.Chk_Clim_Sta_AGNPS.AutoSize = True
        Me.Chk_Clim_Sta_AGNPS.Location = New System.Drawing.Point(39, 52)
        Me.Chk_Clim_Sta_AGNPS.Name = "Chk_Clim_Sta_AGNPS"
        Me.Chk_Clim_Sta_AGNPS.Size = New System.Drawing.Size(210, 20)
        Me.Chk_Clim_Sta_AGNPS.TabIndex = 76
        Me.Chk_Clim_Sta_AGNPS.Text = "Produce Climate Station File"
        Me.Chk_Clim_Sta_AGNPS.UseVisualStyleBackColor = True
        Me.DateTimePicker4.Enabled = False
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(613, 435)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(118, 22)
        Me.DateTimePicker4.TabIndex = 75
        Me.DateTimePicker4.Visible = False
        Me.txt_ExG_ScanInterval.AcceptsReturn = True
        Me.txt_ExG_ScanInterval.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_ScanInterval.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_ScanInterval.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_ScanInterval.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_ScanInterval.Location = New System.Drawing.Point(716, 299)
        Me.txt_ExG_ScanInterval.MaxLength = 0
        Me.txt_ExG_ScanInterval.Name = "txt_ExG_ScanInterval"
        Me.txt_ExG_ScanInterval.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_ScanInterval.Size = New System.Drawing.Size(43, 21)
        Me.txt_ExG_ScanInterval.TabIndex = 120
        Me.cbo_ExG_ValueType.BackColor = System.Drawing.SystemColors.Window
    End Sub
#End Region
End Class
