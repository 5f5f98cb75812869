Partial Class frmMain
	Inherits System.Windows.Forms.Form
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart5()
		Me.cbo_NewG_ValueType.Name = "cbo_NewG_ValueType"
		Me.cbo_NewG_ValueType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_NewG_ValueType.Size = New System.Drawing.Size(187, 21)
		Me.cbo_NewG_ValueType.TabIndex = 162
		'
		'cbo_NewG_ReadGauge
		'
		Me.cbo_NewG_ReadGauge.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_NewG_ReadGauge.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_NewG_ReadGauge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_NewG_ReadGauge.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_NewG_ReadGauge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_NewG_ReadGauge.Location = New System.Drawing.Point(657, 229)
		Me.cbo_NewG_ReadGauge.Name = "cbo_NewG_ReadGauge"
		Me.cbo_NewG_ReadGauge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_NewG_ReadGauge.Size = New System.Drawing.Size(73, 21)
		Me.cbo_NewG_ReadGauge.TabIndex = 161
		'
		'txt_NewG_HeaderRec
		'
		Me.txt_NewG_HeaderRec.AcceptsReturn = True
		Me.txt_NewG_HeaderRec.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_HeaderRec.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_HeaderRec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_HeaderRec.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_HeaderRec.Location = New System.Drawing.Point(657, 197)
		Me.txt_NewG_HeaderRec.MaxLength = 0
		Me.txt_NewG_HeaderRec.Name = "txt_NewG_HeaderRec"
		Me.txt_NewG_HeaderRec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_HeaderRec.Size = New System.Drawing.Size(61, 21)
		Me.txt_NewG_HeaderRec.TabIndex = 159
		'
		'txt_NewG_TipVal
		'
		Me.txt_NewG_TipVal.AcceptsReturn = True
		Me.txt_NewG_TipVal.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_TipVal.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_TipVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_TipVal.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_TipVal.Location = New System.Drawing.Point(657, 170)
		Me.txt_NewG_TipVal.MaxLength = 0
		Me.txt_NewG_TipVal.Name = "txt_NewG_TipVal"
		Me.txt_NewG_TipVal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_TipVal.Size = New System.Drawing.Size(70, 21)
		Me.txt_NewG_TipVal.TabIndex = 156
		'
		'cbo_NewG_InputUnits
		'
		Me.cbo_NewG_InputUnits.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_NewG_InputUnits.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_NewG_InputUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_NewG_InputUnits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbo_NewG_InputUnits.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_NewG_InputUnits.Location = New System.Drawing.Point(656, 142)
		Me.cbo_NewG_InputUnits.Name = "cbo_NewG_InputUnits"
		Me.cbo_NewG_InputUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_NewG_InputUnits.Size = New System.Drawing.Size(103, 21)
		Me.cbo_NewG_InputUnits.TabIndex = 155
		'
		'chk_NewG_FirstRec
		'
		Me.chk_NewG_FirstRec.AutoSize = True
		Me.chk_NewG_FirstRec.BackColor = System.Drawing.Color.Tan
		Me.chk_NewG_FirstRec.Cursor = System.Windows.Forms.Cursors.Default
		Me.chk_NewG_FirstRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_NewG_FirstRec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chk_NewG_FirstRec.Location = New System.Drawing.Point(588, 18)
		Me.chk_NewG_FirstRec.Name = "chk_NewG_FirstRec"
		Me.chk_NewG_FirstRec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chk_NewG_FirstRec.Size = New System.Drawing.Size(272, 32)
		Me.chk_NewG_FirstRec.TabIndex = 154
		Me.chk_NewG_FirstRec.Text = "First record represents start of observation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "period and should not be processed"
		Me.chk_NewG_FirstRec.UseVisualStyleBackColor = False
		'
		'chk_NewG_LastRec
		'
		Me.chk_NewG_LastRec.AutoSize = True
		Me.chk_NewG_LastRec.BackColor = System.Drawing.Color.Tan
		Me.chk_NewG_LastRec.Cursor = System.Windows.Forms.Cursors.Default
		Me.chk_NewG_LastRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chk_NewG_LastRec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chk_NewG_LastRec.Location = New System.Drawing.Point(588, 55)
		Me.chk_NewG_LastRec.Name = "chk_NewG_LastRec"
		Me.chk_NewG_LastRec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chk_NewG_LastRec.Size = New System.Drawing.Size(266, 32)
		Me.chk_NewG_LastRec.TabIndex = 153
		Me.chk_NewG_LastRec.Text = "Last record represents end of observation " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "period and should not be processed"
		Me.chk_NewG_LastRec.UseVisualStyleBackColor = False
		'
		'txt_NewG_Second_cols
		'
		Me.txt_NewG_Second_cols.AcceptsReturn = True
		Me.txt_NewG_Second_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Second_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Second_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Second_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Second_cols.Location = New System.Drawing.Point(161, 279)
		Me.txt_NewG_Second_cols.MaxLength = 0
		Me.txt_NewG_Second_cols.Name = "txt_NewG_Second_cols"
		Me.txt_NewG_Second_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Second_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Second_cols.TabIndex = 151
		'
		'txt_NewG_Second_1st_col
		'
		Me.txt_NewG_Second_1st_col.AcceptsReturn = True
		Me.txt_NewG_Second_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Second_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Second_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Second_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Second_1st_col.Location = New System.Drawing.Point(83, 279)
		Me.txt_NewG_Second_1st_col.MaxLength = 0
		Me.txt_NewG_Second_1st_col.Name = "txt_NewG_Second_1st_col"
		Me.txt_NewG_Second_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Second_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Second_1st_col.TabIndex = 150
		'
		'txt_NewG_Gauge_1st_col
		'
		Me.txt_NewG_Gauge_1st_col.AcceptsReturn = True
		Me.txt_NewG_Gauge_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Gauge_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Gauge_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Gauge_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Gauge_1st_col.Location = New System.Drawing.Point(83, 303)
		Me.txt_NewG_Gauge_1st_col.MaxLength = 0
		Me.txt_NewG_Gauge_1st_col.Name = "txt_NewG_Gauge_1st_col"
		Me.txt_NewG_Gauge_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Gauge_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Gauge_1st_col.TabIndex = 148
		'
		'txt_NewG_Gauge_cols
		'
		Me.txt_NewG_Gauge_cols.AcceptsReturn = True
		Me.txt_NewG_Gauge_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Gauge_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Gauge_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Gauge_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Gauge_cols.Location = New System.Drawing.Point(161, 303)
		Me.txt_NewG_Gauge_cols.MaxLength = 0
		Me.txt_NewG_Gauge_cols.Name = "txt_NewG_Gauge_cols"
		Me.txt_NewG_Gauge_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Gauge_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Gauge_cols.TabIndex = 147
		'
		'cmd_NewG_Cancel
		'
		Me.cmd_NewG_Cancel.BackColor = System.Drawing.Color.SeaGreen
		Me.cmd_NewG_Cancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_NewG_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_NewG_Cancel.ForeColor = System.Drawing.Color.Black
		Me.cmd_NewG_Cancel.Location = New System.Drawing.Point(617, 504)
		Me.cmd_NewG_Cancel.Name = "cmd_NewG_Cancel"
		Me.cmd_NewG_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_NewG_Cancel.Size = New System.Drawing.Size(157, 43)
		Me.cmd_NewG_Cancel.TabIndex = 146
		Me.cmd_NewG_Cancel.Text = "Cancel"
		Me.cmd_NewG_Cancel.UseVisualStyleBackColor = False
		'
		'txt_NewG_FileTypeName
		'
		Me.txt_NewG_FileTypeName.AcceptsReturn = True
		Me.txt_NewG_FileTypeName.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_FileTypeName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_FileTypeName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_FileTypeName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_FileTypeName.Location = New System.Drawing.Point(362, 17)
		Me.txt_NewG_FileTypeName.MaxLength = 8
		Me.txt_NewG_FileTypeName.Name = "txt_NewG_FileTypeName"
		Me.txt_NewG_FileTypeName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_FileTypeName.Size = New System.Drawing.Size(126, 21)
		Me.txt_NewG_FileTypeName.TabIndex = 145
		'
		'cmd_NewG_Finished
		'
		Me.cmd_NewG_Finished.BackColor = System.Drawing.Color.SeaGreen
		Me.cmd_NewG_Finished.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_NewG_Finished.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_NewG_Finished.ForeColor = System.Drawing.Color.Black
		Me.cmd_NewG_Finished.Location = New System.Drawing.Point(357, 504)
		Me.cmd_NewG_Finished.Name = "cmd_NewG_Finished"
		Me.cmd_NewG_Finished.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_NewG_Finished.Size = New System.Drawing.Size(157, 43)
		Me.cmd_NewG_Finished.TabIndex = 143
		Me.cmd_NewG_Finished.Text = "Finished"
		Me.cmd_NewG_Finished.UseVisualStyleBackColor = False
		'
		'txt_NewG_Min_cols
		'
		Me.txt_NewG_Min_cols.AcceptsReturn = True
		Me.txt_NewG_Min_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Min_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Min_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Min_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Min_cols.Location = New System.Drawing.Point(161, 255)
		Me.txt_NewG_Min_cols.MaxLength = 0
		Me.txt_NewG_Min_cols.Name = "txt_NewG_Min_cols"
		Me.txt_NewG_Min_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Min_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Min_cols.TabIndex = 142
		'
		'txt_NewG_Min_1st_col
		'
		Me.txt_NewG_Min_1st_col.AcceptsReturn = True
		Me.txt_NewG_Min_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Min_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Min_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Min_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Min_1st_col.Location = New System.Drawing.Point(83, 255)
		Me.txt_NewG_Min_1st_col.MaxLength = 0
		Me.txt_NewG_Min_1st_col.Name = "txt_NewG_Min_1st_col"
		Me.txt_NewG_Min_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Min_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Min_1st_col.TabIndex = 141
		'
		'cmd_NewG_PreviewData
		'
		Me.cmd_NewG_PreviewData.BackColor = System.Drawing.Color.SeaGreen
		Me.cmd_NewG_PreviewData.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_NewG_PreviewData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_NewG_PreviewData.ForeColor = System.Drawing.Color.Black
		Me.cmd_NewG_PreviewData.Location = New System.Drawing.Point(104, 504)
		Me.cmd_NewG_PreviewData.Name = "cmd_NewG_PreviewData"
		Me.cmd_NewG_PreviewData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_NewG_PreviewData.Size = New System.Drawing.Size(157, 43)
		Me.cmd_NewG_PreviewData.TabIndex = 139
		Me.cmd_NewG_PreviewData.Text = "Preview using data in current input file"
		Me.cmd_NewG_PreviewData.UseVisualStyleBackColor = False
		'
		'txt_NewG_Hour_cols
		'
		Me.txt_NewG_Hour_cols.AcceptsReturn = True
		Me.txt_NewG_Hour_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Hour_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Hour_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Hour_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Hour_cols.Location = New System.Drawing.Point(161, 231)
		Me.txt_NewG_Hour_cols.MaxLength = 0
		Me.txt_NewG_Hour_cols.Name = "txt_NewG_Hour_cols"
		Me.txt_NewG_Hour_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Hour_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Hour_cols.TabIndex = 136
		'
		'txt_NewG_Hour_1st_col
		'
		Me.txt_NewG_Hour_1st_col.AcceptsReturn = True
		Me.txt_NewG_Hour_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Hour_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Hour_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Hour_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Hour_1st_col.Location = New System.Drawing.Point(83, 231)
		Me.txt_NewG_Hour_1st_col.MaxLength = 0
		Me.txt_NewG_Hour_1st_col.Name = "txt_NewG_Hour_1st_col"
		Me.txt_NewG_Hour_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Hour_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Hour_1st_col.TabIndex = 135
		'
		'txt_NewG_Year_cols
		'
		Me.txt_NewG_Year_cols.AcceptsReturn = True
		Me.txt_NewG_Year_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Year_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Year_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Year_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Year_cols.Location = New System.Drawing.Point(161, 207)
		Me.txt_NewG_Year_cols.MaxLength = 0
		Me.txt_NewG_Year_cols.Name = "txt_NewG_Year_cols"
		Me.txt_NewG_Year_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Year_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Year_cols.TabIndex = 134
		'
		'txt_NewG_Year_1st_col
		'
		Me.txt_NewG_Year_1st_col.AcceptsReturn = True
		Me.txt_NewG_Year_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Year_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Year_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Year_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Year_1st_col.Location = New System.Drawing.Point(83, 207)
		Me.txt_NewG_Year_1st_col.MaxLength = 0
		Me.txt_NewG_Year_1st_col.Name = "txt_NewG_Year_1st_col"
		Me.txt_NewG_Year_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Year_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Year_1st_col.TabIndex = 133
		'
		'txt_NewG_Day_cols
		'
		Me.txt_NewG_Day_cols.AcceptsReturn = True
		Me.txt_NewG_Day_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Day_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Day_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Day_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Day_cols.Location = New System.Drawing.Point(161, 183)
		Me.txt_NewG_Day_cols.MaxLength = 0
		Me.txt_NewG_Day_cols.Name = "txt_NewG_Day_cols"
		Me.txt_NewG_Day_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Day_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Day_cols.TabIndex = 132
		'
		'txt_NewG_Day_1st_col
		'
		Me.txt_NewG_Day_1st_col.AcceptsReturn = True
		Me.txt_NewG_Day_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Day_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Day_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Day_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Day_1st_col.Location = New System.Drawing.Point(83, 183)
		Me.txt_NewG_Day_1st_col.MaxLength = 0
		Me.txt_NewG_Day_1st_col.Name = "txt_NewG_Day_1st_col"
		Me.txt_NewG_Day_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Day_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Day_1st_col.TabIndex = 131
		'
		'txt_NewG_Month_cols
		'
		Me.txt_NewG_Month_cols.AcceptsReturn = True
		Me.txt_NewG_Month_cols.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Month_cols.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Month_cols.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Month_cols.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Month_cols.Location = New System.Drawing.Point(161, 159)
		Me.txt_NewG_Month_cols.MaxLength = 0
		Me.txt_NewG_Month_cols.Name = "txt_NewG_Month_cols"
		Me.txt_NewG_Month_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Month_cols.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Month_cols.TabIndex = 130
		'
		'txt_NewG_Month_1st_col
		'
		Me.txt_NewG_Month_1st_col.AcceptsReturn = True
		Me.txt_NewG_Month_1st_col.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_Month_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_Month_1st_col.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_Month_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_Month_1st_col.Location = New System.Drawing.Point(83, 159)
		Me.txt_NewG_Month_1st_col.MaxLength = 0
		Me.txt_NewG_Month_1st_col.Name = "txt_NewG_Month_1st_col"
		Me.txt_NewG_Month_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_Month_1st_col.Size = New System.Drawing.Size(31, 21)
		Me.txt_NewG_Month_1st_col.TabIndex = 129
		'
		'txt_NewG_PreviewPane
		'
		Me.txt_NewG_PreviewPane.AcceptsReturn = True
		Me.txt_NewG_PreviewPane.BackColor = System.Drawing.SystemColors.Window
		Me.txt_NewG_PreviewPane.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_NewG_PreviewPane.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_NewG_PreviewPane.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_NewG_PreviewPane.Location = New System.Drawing.Point(15, 346)
		Me.txt_NewG_PreviewPane.MaxLength = 0
		Me.txt_NewG_PreviewPane.Multiline = True
		Me.txt_NewG_PreviewPane.Name = "txt_NewG_PreviewPane"
		Me.txt_NewG_PreviewPane.ReadOnly = True
		Me.txt_NewG_PreviewPane.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_NewG_PreviewPane.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txt_NewG_PreviewPane.Size = New System.Drawing.Size(828, 154)
		Me.txt_NewG_PreviewPane.TabIndex = 169
		Me.txt_NewG_PreviewPane.WordWrap = False
		'
		'lbl_NewG_ScanInterval
		'
		Me.lbl_NewG_ScanInterval.AutoSize = True
		Me.lbl_NewG_ScanInterval.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_ScanInterval.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_ScanInterval.Enabled = False
		Me.lbl_NewG_ScanInterval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_ScanInterval.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_ScanInterval.Location = New System.Drawing.Point(498, 293)
		Me.lbl_NewG_ScanInterval.Name = "lbl_NewG_ScanInterval"
		Me.lbl_NewG_ScanInterval.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_ScanInterval.Size = New System.Drawing.Size(193, 42)
		Me.lbl_NewG_ScanInterval.TabIndex = 168
		Me.lbl_NewG_ScanInterval.Text = "Scan interval:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Required For Fixed Interval Input)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Whole minutes only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'lbl_NewG_ScanMinutes
		'
		Me.lbl_NewG_ScanMinutes.AutoSize = True
		Me.lbl_NewG_ScanMinutes.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_ScanMinutes.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_ScanMinutes.Enabled = False
		Me.lbl_NewG_ScanMinutes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_ScanMinutes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_ScanMinutes.Location = New System.Drawing.Point(712, 291)
		Me.lbl_NewG_ScanMinutes.Name = "lbl_NewG_ScanMinutes"
		Me.lbl_NewG_ScanMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_ScanMinutes.Size = New System.Drawing.Size(53, 14)
		Me.lbl_NewG_ScanMinutes.TabIndex = 167
		Me.lbl_NewG_ScanMinutes.Text = "minutes"
		'
		'lbl_NewG_TipValUnits
		'
		Me.lbl_NewG_TipValUnits.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_NewG_TipValUnits.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_TipValUnits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_TipValUnits.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_TipValUnits.Location = New System.Drawing.Point(733, 173)
		Me.lbl_NewG_TipValUnits.Name = "lbl_NewG_TipValUnits"
		Me.lbl_NewG_TipValUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_TipValUnits.Size = New System.Drawing.Size(32, 13)
		Me.lbl_NewG_TipValUnits.TabIndex = 165
		Me.lbl_NewG_TipValUnits.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbl_NewG_ValueType
		'
		Me.lbl_NewG_ValueType.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_ValueType.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_ValueType.Enabled = False
		Me.lbl_NewG_ValueType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_ValueType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_ValueType.Location = New System.Drawing.Point(497, 258)
		Me.lbl_NewG_ValueType.Name = "lbl_NewG_ValueType"
		Me.lbl_NewG_ValueType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_ValueType.Size = New System.Drawing.Size(146, 29)
		Me.lbl_NewG_ValueType.TabIndex = 164
		Me.lbl_NewG_ValueType.Text = "Values represented by gauge data:"
		'
		'Label_NewG_readG
		'
		Me.Label_NewG_readG.AutoSize = True
		Me.Label_NewG_readG.BackColor = System.Drawing.Color.Tan
		Me.Label_NewG_readG.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_NewG_readG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_NewG_readG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_NewG_readG.Location = New System.Drawing.Point(497, 232)
		Me.Label_NewG_readG.Name = "Label_NewG_readG"
		Me.Label_NewG_readG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_NewG_readG.Size = New System.Drawing.Size(105, 14)
		Me.Label_NewG_readG.TabIndex = 163
		Me.Label_NewG_readG.Text = "Read gauge field?"
		'
		'lbl_NewG_HeaderRec
		'
		Me.lbl_NewG_HeaderRec.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_HeaderRec.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_HeaderRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_HeaderRec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_HeaderRec.Location = New System.Drawing.Point(498, 197)
		Me.lbl_NewG_HeaderRec.Name = "lbl_NewG_HeaderRec"
		Me.lbl_NewG_HeaderRec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_HeaderRec.Size = New System.Drawing.Size(151, 30)
		Me.lbl_NewG_HeaderRec.TabIndex = 160
		Me.lbl_NewG_HeaderRec.Text = "Number of header records to exclude:"
		'
		'lbl_NewG_TipVal
		'
		Me.lbl_NewG_TipVal.AutoSize = True
		Me.lbl_NewG_TipVal.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_TipVal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_TipVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_TipVal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_TipVal.Location = New System.Drawing.Point(497, 176)
		Me.lbl_NewG_TipVal.Name = "lbl_NewG_TipVal"
		Me.lbl_NewG_TipVal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_TipVal.Size = New System.Drawing.Size(94, 14)
		Me.lbl_NewG_TipVal.TabIndex = 158
		Me.lbl_NewG_TipVal.Text = "Gauge tip value:"
		'
		'lbl_NewG_InputUnits
		'
		Me.lbl_NewG_InputUnits.AutoSize = True
		Me.lbl_NewG_InputUnits.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_InputUnits.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_InputUnits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_InputUnits.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_InputUnits.Location = New System.Drawing.Point(497, 145)
		Me.lbl_NewG_InputUnits.Name = "lbl_NewG_InputUnits"
		Me.lbl_NewG_InputUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_InputUnits.Size = New System.Drawing.Size(89, 14)
		Me.lbl_NewG_InputUnits.TabIndex = 157
		Me.lbl_NewG_InputUnits.Text = "Input file units:"
		'
		'lbl_NewG_Seconds
		'
		Me.lbl_NewG_Seconds.AutoSize = True
		Me.lbl_NewG_Seconds.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Seconds.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Seconds.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Seconds.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Seconds.Location = New System.Drawing.Point(17, 282)
		Me.lbl_NewG_Seconds.Name = "lbl_NewG_Seconds"
		Me.lbl_NewG_Seconds.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Seconds.Size = New System.Drawing.Size(48, 14)
		Me.lbl_NewG_Seconds.TabIndex = 152
		Me.lbl_NewG_Seconds.Text = "Second"
		'
		'lbl_NewG_Gauge
		'
		Me.lbl_NewG_Gauge.AutoSize = True
		Me.lbl_NewG_Gauge.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Gauge.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Gauge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Gauge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Gauge.Location = New System.Drawing.Point(17, 306)
		Me.lbl_NewG_Gauge.Name = "lbl_NewG_Gauge"
		Me.lbl_NewG_Gauge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Gauge.Size = New System.Drawing.Size(42, 14)
		Me.lbl_NewG_Gauge.TabIndex = 149
		Me.lbl_NewG_Gauge.Text = "Gauge"
		'
		'lbl_NewG_Name
		'
		Me.lbl_NewG_Name.AutoSize = True
		Me.lbl_NewG_Name.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Name.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Name.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Name.Location = New System.Drawing.Point(17, 20)
		Me.lbl_NewG_Name.Name = "lbl_NewG_Name"
		Me.lbl_NewG_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Name.Size = New System.Drawing.Size(335, 14)
		Me.lbl_NewG_Name.TabIndex = 144
		Me.lbl_NewG_Name.Text = "Enter a name to identify the new gauge (up to 8 characters):"
		'
		'lbl_NewG_Minute
		'
		Me.lbl_NewG_Minute.AutoSize = True
		Me.lbl_NewG_Minute.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Minute.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Minute.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Minute.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Minute.Location = New System.Drawing.Point(17, 258)
		Me.lbl_NewG_Minute.Name = "lbl_NewG_Minute"
		Me.lbl_NewG_Minute.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Minute.Size = New System.Drawing.Size(45, 14)
		Me.lbl_NewG_Minute.TabIndex = 140
		Me.lbl_NewG_Minute.Text = "Minute"
		'
		'Label_NewG_numcols
		'
		Me.Label_NewG_numcols.AutoSize = True
		Me.Label_NewG_numcols.BackColor = System.Drawing.Color.Tan
		Me.Label_NewG_numcols.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_NewG_numcols.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_NewG_numcols.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label_NewG_numcols.Location = New System.Drawing.Point(163, 124)
		Me.Label_NewG_numcols.Name = "Label_NewG_numcols"
		Me.Label_NewG_numcols.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_NewG_numcols.Size = New System.Drawing.Size(68, 28)
		Me.Label_NewG_numcols.TabIndex = 138
		Me.Label_NewG_numcols.Text = "Number of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "columns"
		'
		'lbl_NewG_BegCol
		'
		Me.lbl_NewG_BegCol.AutoSize = True
		Me.lbl_NewG_BegCol.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_BegCol.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_BegCol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_BegCol.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_BegCol.Location = New System.Drawing.Point(83, 124)
		Me.lbl_NewG_BegCol.Name = "lbl_NewG_BegCol"
		Me.lbl_NewG_BegCol.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_BegCol.Size = New System.Drawing.Size(65, 28)
		Me.lbl_NewG_BegCol.TabIndex = 137
		Me.lbl_NewG_BegCol.Text = "Beginning " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "column"
		'
		'lbl_NewG_Hour
		'
		Me.lbl_NewG_Hour.AutoSize = True
		Me.lbl_NewG_Hour.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Hour.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Hour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Hour.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Hour.Location = New System.Drawing.Point(17, 234)
		Me.lbl_NewG_Hour.Name = "lbl_NewG_Hour"
		Me.lbl_NewG_Hour.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Hour.Size = New System.Drawing.Size(33, 14)
		Me.lbl_NewG_Hour.TabIndex = 128
		Me.lbl_NewG_Hour.Text = "Hour"
		'
		'lbl_NewG_Year
		'
		Me.lbl_NewG_Year.AutoSize = True
		Me.lbl_NewG_Year.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Year.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Year.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Year.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Year.Location = New System.Drawing.Point(17, 210)
		Me.lbl_NewG_Year.Name = "lbl_NewG_Year"
		Me.lbl_NewG_Year.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Year.Size = New System.Drawing.Size(31, 14)
		Me.lbl_NewG_Year.TabIndex = 127
		Me.lbl_NewG_Year.Text = "Year"
		'
		'lbl_NewG_Day
		'
		Me.lbl_NewG_Day.AutoSize = True
		Me.lbl_NewG_Day.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Day.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Day.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Day.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Day.Location = New System.Drawing.Point(17, 186)
		Me.lbl_NewG_Day.Name = "lbl_NewG_Day"
		Me.lbl_NewG_Day.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Day.Size = New System.Drawing.Size(26, 14)
		Me.lbl_NewG_Day.TabIndex = 126
		Me.lbl_NewG_Day.Text = "Day"
		'
		'lbl_NewG_Month
		'
		Me.lbl_NewG_Month.AutoSize = True
		Me.lbl_NewG_Month.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Month.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Month.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Month.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Month.Location = New System.Drawing.Point(17, 162)
		Me.lbl_NewG_Month.Name = "lbl_NewG_Month"
		Me.lbl_NewG_Month.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Month.Size = New System.Drawing.Size(42, 14)
		Me.lbl_NewG_Month.TabIndex = 125
		Me.lbl_NewG_Month.Text = "Month"
		'
		'lbl_NewG_Heading
		'
		Me.lbl_NewG_Heading.BackColor = System.Drawing.Color.Tan
		Me.lbl_NewG_Heading.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_NewG_Heading.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_NewG_Heading.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_NewG_Heading.Location = New System.Drawing.Point(15, 88)
		Me.lbl_NewG_Heading.Name = "lbl_NewG_Heading"
		Me.lbl_NewG_Heading.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_NewG_Heading.Size = New System.Drawing.Size(297, 28)
		Me.lbl_NewG_Heading.TabIndex = 124
		Me.lbl_NewG_Heading.Text = "Enter the beginning column and number of columns " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for each of the paramet" & _
			"ers listed below."
		'
		'NewGBox
		'
		Me.NewGBox.Controls.Add(Me.GroupBox6)
		Me.NewGBox.Controls.Add(Me.Label9)
		Me.NewGBox.Controls.Add(Me.Txt_Asc_1)
		Me.NewGBox.Controls.Add(Me.Chk_Other_Flag1)
		Me.NewGBox.Controls.Add(Me.Chk_Slash_Flag1)
		Me.NewGBox.Controls.Add(Me.Chk_SemiColon_Flag1)
		Me.NewGBox.Controls.Add(Me.Chk_Colon_Flag1)
		Me.NewGBox.Controls.Add(Me.Chk_Space_Flag1)
		Me.NewGBox.Controls.Add(Me.Chk_Tab_Flag1)
		Me.NewGBox.Controls.Add(Me.Chk_Comma_Flag1)
		Me.NewGBox.Controls.Add(Me.Label5)
		Me.NewGBox.Controls.Add(Me.Txt_Other_1)
		Me.NewGBox.Controls.Add(Me.Chk_Other_1)
		Me.NewGBox.Controls.Add(Me.Chk_Slash_1)
		Me.NewGBox.Controls.Add(Me.Chk_SemiColon_1)
		Me.NewGBox.Controls.Add(Me.Chk_Colon_1)
		Me.NewGBox.Controls.Add(Me.Chk_Space_1)
		Me.NewGBox.Controls.Add(Me.Chk_Tab_1)
		Me.NewGBox.Controls.Add(Me.Chk_Comma_1)
		Me.NewGBox.Controls.Add(Me.Label1)
		Me.NewGBox.Controls.Add(Me.ListView2)
		Me.NewGBox.Controls.Add(Me.GroupBox2)
		Me.NewGBox.Controls.Add(Me.txt_NewG_ScanInterval)
		Me.NewGBox.Controls.Add(Me.cbo_NewG_ValueType)
		Me.NewGBox.Controls.Add(Me.cbo_NewG_ReadGauge)
		Me.NewGBox.Controls.Add(Me.txt_NewG_HeaderRec)
		Me.NewGBox.Controls.Add(Me.txt_NewG_TipVal)
		Me.NewGBox.Controls.Add(Me.cbo_NewG_InputUnits)
		Me.NewGBox.Controls.Add(Me.chk_NewG_FirstRec)
		Me.NewGBox.Controls.Add(Me.chk_NewG_LastRec)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Second_cols)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Second_1st_col)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Gauge_1st_col)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Gauge_cols)
		Me.NewGBox.Controls.Add(Me.cmd_NewG_Cancel)
		Me.NewGBox.Controls.Add(Me.txt_NewG_FileTypeName)
		Me.NewGBox.Controls.Add(Me.cmd_NewG_Finished)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Min_cols)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Min_1st_col)
		Me.NewGBox.Controls.Add(Me.cmd_NewG_PreviewData)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Hour_cols)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Hour_1st_col)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Year_cols)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Year_1st_col)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Day_cols)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Day_1st_col)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Month_cols)
		Me.NewGBox.Controls.Add(Me.txt_NewG_Month_1st_col)
		Me.NewGBox.Controls.Add(Me.txt_NewG_PreviewPane)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_ScanInterval)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_ScanMinutes)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_TipValUnits)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_ValueType)
		Me.NewGBox.Controls.Add(Me.Label_NewG_readG)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_HeaderRec)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_TipVal)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_InputUnits)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Seconds)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Gauge)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Name)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Minute)
		Me.NewGBox.Controls.Add(Me.Label_NewG_numcols)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_BegCol)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Hour)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Year)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Day)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Month)
		Me.NewGBox.Controls.Add(Me.lbl_NewG_Heading)
		Me.NewGBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NewGBox.ForeColor = System.Drawing.Color.Black
		Me.NewGBox.Location = New System.Drawing.Point(6, 67)
		Me.NewGBox.Name = "NewGBox"
		Me.NewGBox.Size = New System.Drawing.Size(877, 554)
		Me.NewGBox.TabIndex = 170
		Me.NewGBox.TabStop = False
		Me.NewGBox.Text = "New Gauge Options"
		Me.NewGBox.Visible = False
		'
		'GroupBox6
		'
		Me.GroupBox6.Controls.Add(Me.RadioButton9)
		Me.GroupBox6.Controls.Add(Me.RadioButton10)
		Me.GroupBox6.Controls.Add(Me.Label27)
		Me.GroupBox6.Location = New System.Drawing.Point(587, 87)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(273, 49)
		Me.GroupBox6.TabIndex = 204
		Me.GroupBox6.TabStop = False
		'
		'RadioButton9
		'
		Me.RadioButton9.AutoSize = True
		Me.RadioButton9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RadioButton9.Location = New System.Drawing.Point(122, 30)
		Me.RadioButton9.Name = "RadioButton9"
		Me.RadioButton9.Size = New System.Drawing.Size(81, 18)
		Me.RadioButton9.TabIndex = 172
		Me.RadioButton9.TabStop = True
		Me.RadioButton9.Text = "End of Day"
		Me.RadioButton9.UseVisualStyleBackColor = True
		'
		'RadioButton10
		'
		Me.RadioButton10.AutoSize = True
		Me.RadioButton10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RadioButton10.Location = New System.Drawing.Point(122, 12)
		Me.RadioButton10.Name = "RadioButton10"
		Me.RadioButton10.Size = New System.Drawing.Size(116, 18)
		Me.RadioButton10.TabIndex = 171
		Me.RadioButton10.TabStop = True
		Me.RadioButton10.Text = "Beginning of Day"
		Me.RadioButton10.UseVisualStyleBackColor = True
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.Location = New System.Drawing.Point(6, 14)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(87, 14)
		Me.Label27.TabIndex = 0
		Me.Label27.Text = "Time 0:00:00 is"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(338, 295)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(37, 15)
		Me.Label9.TabIndex = 192
		Me.Label9.Text = "ASCII"
		'
		'Txt_Asc_1
		'
		Me.Txt_Asc_1.AcceptsReturn = True
		Me.Txt_Asc_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Txt_Asc_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_Asc_1.Enabled = False
		Me.Txt_Asc_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Asc_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_Asc_1.Location = New System.Drawing.Point(378, 291)
		Me.Txt_Asc_1.MaxLength = 0
		Me.Txt_Asc_1.Name = "Txt_Asc_1"
		Me.Txt_Asc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_Asc_1.Size = New System.Drawing.Size(28, 21)
		Me.Txt_Asc_1.TabIndex = 191
		'
		'Chk_Other_Flag1
		'
		Me.Chk_Other_Flag1.AutoSize = True
		Me.Chk_Other_Flag1.Location = New System.Drawing.Point(422, 295)
		Me.Chk_Other_Flag1.Name = "Chk_Other_Flag1"
		Me.Chk_Other_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_Other_Flag1.TabIndex = 190
		Me.Chk_Other_Flag1.UseVisualStyleBackColor = True
		'
		'Chk_Slash_Flag1
		'
		Me.Chk_Slash_Flag1.AutoSize = True
		Me.Chk_Slash_Flag1.Location = New System.Drawing.Point(422, 272)
		Me.Chk_Slash_Flag1.Name = "Chk_Slash_Flag1"
		Me.Chk_Slash_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_Slash_Flag1.TabIndex = 189
		Me.Chk_Slash_Flag1.UseVisualStyleBackColor = True
		'
		'Chk_SemiColon_Flag1
		'
		Me.Chk_SemiColon_Flag1.AutoSize = True
		Me.Chk_SemiColon_Flag1.Location = New System.Drawing.Point(422, 249)
		Me.Chk_SemiColon_Flag1.Name = "Chk_SemiColon_Flag1"
		Me.Chk_SemiColon_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_SemiColon_Flag1.TabIndex = 188
		Me.Chk_SemiColon_Flag1.UseVisualStyleBackColor = True
		'
		'Chk_Colon_Flag1
		'
		Me.Chk_Colon_Flag1.AutoSize = True
		Me.Chk_Colon_Flag1.Location = New System.Drawing.Point(422, 226)
		Me.Chk_Colon_Flag1.Name = "Chk_Colon_Flag1"
		Me.Chk_Colon_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_Colon_Flag1.TabIndex = 187
		Me.Chk_Colon_Flag1.UseVisualStyleBackColor = True
		'
		'Chk_Space_Flag1
		'
		Me.Chk_Space_Flag1.AutoSize = True
		Me.Chk_Space_Flag1.Location = New System.Drawing.Point(422, 205)
		Me.Chk_Space_Flag1.Name = "Chk_Space_Flag1"
		Me.Chk_Space_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_Space_Flag1.TabIndex = 186
		Me.Chk_Space_Flag1.UseVisualStyleBackColor = True
		'
		'Chk_Tab_Flag1
		'
		Me.Chk_Tab_Flag1.AutoSize = True
		Me.Chk_Tab_Flag1.Location = New System.Drawing.Point(422, 183)
		Me.Chk_Tab_Flag1.Name = "Chk_Tab_Flag1"
		Me.Chk_Tab_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_Tab_Flag1.TabIndex = 185
		Me.Chk_Tab_Flag1.UseVisualStyleBackColor = True
		'
		'Chk_Comma_Flag1
		'
		Me.Chk_Comma_Flag1.AutoSize = True
		Me.Chk_Comma_Flag1.Location = New System.Drawing.Point(422, 162)
		Me.Chk_Comma_Flag1.Name = "Chk_Comma_Flag1"
		Me.Chk_Comma_Flag1.Size = New System.Drawing.Size(15, 14)
		Me.Chk_Comma_Flag1.TabIndex = 184
		Me.Chk_Comma_Flag1.UseVisualStyleBackColor = True
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Tan
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(341, 123)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(104, 28)
		Me.Label5.TabIndex = 183
		Me.Label5.Text = "Treat successive " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "delimiters as one"
		'
		'Txt_Other_1
		'
		Me.Txt_Other_1.AcceptsReturn = True
		Me.Txt_Other_1.BackColor = System.Drawing.SystemColors.Window
		Me.Txt_Other_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Txt_Other_1.Enabled = False
		Me.Txt_Other_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Other_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Txt_Other_1.Location = New System.Drawing.Point(300, 292)
		Me.Txt_Other_1.MaxLength = 0
		Me.Txt_Other_1.Name = "Txt_Other_1"
		Me.Txt_Other_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Txt_Other_1.Size = New System.Drawing.Size(28, 21)
		Me.Txt_Other_1.TabIndex = 182
		'
		'Chk_Other_1
		'
		Me.Chk_Other_1.AutoSize = True
		Me.Chk_Other_1.Location = New System.Drawing.Point(235, 295)
		Me.Chk_Other_1.Name = "Chk_Other_1"
		Me.Chk_Other_1.Size = New System.Drawing.Size(61, 19)
		Me.Chk_Other_1.TabIndex = 181
		Me.Chk_Other_1.Text = "Other:"
		Me.Chk_Other_1.UseVisualStyleBackColor = True
		'
		'Chk_Slash_1
		'
		Me.Chk_Slash_1.AutoSize = True
		Me.Chk_Slash_1.Location = New System.Drawing.Point(235, 270)
		Me.Chk_Slash_1.Name = "Chk_Slash_1"
		Me.Chk_Slash_1.Size = New System.Drawing.Size(72, 19)
		Me.Chk_Slash_1.TabIndex = 180
		Me.Chk_Slash_1.Text = "Slash (/)"
		Me.Chk_Slash_1.UseVisualStyleBackColor = True
		'
		'Chk_SemiColon_1
		'
		Me.Chk_SemiColon_1.AutoSize = True
		Me.Chk_SemiColon_1.Location = New System.Drawing.Point(235, 247)
		Me.Chk_SemiColon_1.Name = "Chk_SemiColon_1"
		Me.Chk_SemiColon_1.Size = New System.Drawing.Size(90, 19)
		Me.Chk_SemiColon_1.TabIndex = 179
		Me.Chk_SemiColon_1.Text = "Semi-colon"
		Me.Chk_SemiColon_1.UseVisualStyleBackColor = True
		'
		'Chk_Colon_1
		'
		Me.Chk_Colon_1.AutoSize = True
		Me.Chk_Colon_1.Location = New System.Drawing.Point(235, 224)
		Me.Chk_Colon_1.Name = "Chk_Colon_1"
		Me.Chk_Colon_1.Size = New System.Drawing.Size(58, 19)
		Me.Chk_Colon_1.TabIndex = 178
		Me.Chk_Colon_1.Text = "Colon"
		Me.Chk_Colon_1.UseVisualStyleBackColor = True
		'
		'Chk_Space_1
		'
		Me.Chk_Space_1.AutoSize = True
		Me.Chk_Space_1.Location = New System.Drawing.Point(235, 203)
		Me.Chk_Space_1.Name = "Chk_Space_1"
		Me.Chk_Space_1.Size = New System.Drawing.Size(62, 19)
		Me.Chk_Space_1.TabIndex = 177
		Me.Chk_Space_1.Text = "Space"
		Me.Chk_Space_1.UseVisualStyleBackColor = True
		'
		'Chk_Tab_1
		'
		Me.Chk_Tab_1.AutoSize = True
		Me.Chk_Tab_1.Location = New System.Drawing.Point(235, 180)
		Me.Chk_Tab_1.Name = "Chk_Tab_1"
		Me.Chk_Tab_1.Size = New System.Drawing.Size(46, 19)
		Me.Chk_Tab_1.TabIndex = 176
		Me.Chk_Tab_1.Text = "Tab"
		Me.Chk_Tab_1.UseVisualStyleBackColor = True
		'
		'Chk_Comma_1
		'
		Me.Chk_Comma_1.AutoSize = True
		Me.Chk_Comma_1.Location = New System.Drawing.Point(235, 159)
		Me.Chk_Comma_1.Name = "Chk_Comma_1"
		Me.Chk_Comma_1.Size = New System.Drawing.Size(70, 19)
		Me.Chk_Comma_1.TabIndex = 175
		Me.Chk_Comma_1.Text = "Comma"
		Me.Chk_Comma_1.UseVisualStyleBackColor = True
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Tan
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(252, 125)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(64, 28)
		Me.Label1.TabIndex = 174
		Me.Label1.Text = "Select" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delimiters"
		'
		'ListView2
		'
		Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
		Me.ListView2.GridLines = True
		Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.ListView2.Location = New System.Drawing.Point(68, 350)
		Me.ListView2.Name = "ListView2"
		Me.ListView2.Size = New System.Drawing.Size(717, 149)
		Me.ListView2.TabIndex = 173
		Me.ListView2.UseCompatibleStateImageBehavior = False
		Me.ListView2.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader11
		'
		Me.ColumnHeader11.Text = "Field 1"
		Me.ColumnHeader11.Width = 70
		'
		'ColumnHeader12
		'
		Me.ColumnHeader12.Text = "Field 2"
		Me.ColumnHeader12.Width = 70
		'
		'ColumnHeader13
		'
		Me.ColumnHeader13.Text = "Field 3"
		Me.ColumnHeader13.Width = 70
		'
		'ColumnHeader14
		'
		Me.ColumnHeader14.Text = "Field 4"
		Me.ColumnHeader14.Width = 70
		'
		'ColumnHeader15
		'
		Me.ColumnHeader15.Text = "Field 5"
		Me.ColumnHeader15.Width = 70
		'
		'ColumnHeader16
		'
		Me.ColumnHeader16.Text = "Field 6"
		Me.ColumnHeader16.Width = 70
		'
		'ColumnHeader17
		'
		Me.ColumnHeader17.Text = "Field 7"
		Me.ColumnHeader17.Width = 70
		'
		'ColumnHeader18
		'
		Me.ColumnHeader18.Text = "Field 8"
		Me.ColumnHeader18.Width = 70
		'
		'ColumnHeader19
		'
		Me.ColumnHeader19.Text = "Field 9"
		Me.ColumnHeader19.Width = 70
		'
		'ColumnHeader20
		'
		Me.ColumnHeader20.Text = "Field 10"
		Me.ColumnHeader20.Width = 70
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.RadioButton3)
		Me.GroupBox2.Controls.Add(Me.RadioButton4)
		Me.GroupBox2.Location = New System.Drawing.Point(15, 38)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(313, 43)
		Me.GroupBox2.TabIndex = 172
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Data Format"
		'
		'RadioButton3
		'
		Me.RadioButton3.AutoSize = True
		Me.RadioButton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RadioButton3.Location = New System.Drawing.Point(20, 17)
		Me.RadioButton3.Name = "RadioButton3"
		Me.RadioButton3.Size = New System.Drawing.Size(96, 18)
		Me.RadioButton3.TabIndex = 170
		Me.RadioButton3.TabStop = True
		Me.RadioButton3.Text = "Fixed Format"
		Me.RadioButton3.UseVisualStyleBackColor = True
		'
		'RadioButton4
		'
		Me.RadioButton4.AutoSize = True
		Me.RadioButton4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RadioButton4.Location = New System.Drawing.Point(138, 17)
		Me.RadioButton4.Name = "RadioButton4"
	End Sub
End Class
