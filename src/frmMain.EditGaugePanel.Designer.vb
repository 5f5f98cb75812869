Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Me.cbo_ExG_ValueType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_ExG_ValueType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ExG_ValueType.Enabled = False
        Me.cbo_ExG_ValueType.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ExG_ValueType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_ExG_ValueType.Location = New System.Drawing.Point(716, 265)
        Me.cbo_ExG_ValueType.Name = "cbo_ExG_ValueType"
        Me.cbo_ExG_ValueType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_ExG_ValueType.Size = New System.Drawing.Size(152, 21)
        Me.cbo_ExG_ValueType.TabIndex = 115
        '
        'cbo_ExG_ReadGauge
        '
        Me.cbo_ExG_ReadGauge.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_ExG_ReadGauge.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_ExG_ReadGauge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ExG_ReadGauge.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ExG_ReadGauge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_ExG_ReadGauge.Location = New System.Drawing.Point(716, 234)
        Me.cbo_ExG_ReadGauge.Name = "cbo_ExG_ReadGauge"
        Me.cbo_ExG_ReadGauge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_ExG_ReadGauge.Size = New System.Drawing.Size(73, 21)
        Me.cbo_ExG_ReadGauge.TabIndex = 114
        '
        'txt_ExG_HeaderRec
        '
        Me.txt_ExG_HeaderRec.AcceptsReturn = True
        Me.txt_ExG_HeaderRec.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_HeaderRec.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_HeaderRec.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_HeaderRec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_HeaderRec.Location = New System.Drawing.Point(716, 202)
        Me.txt_ExG_HeaderRec.MaxLength = 0
        Me.txt_ExG_HeaderRec.Name = "txt_ExG_HeaderRec"
        Me.txt_ExG_HeaderRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_HeaderRec.Size = New System.Drawing.Size(61, 21)
        Me.txt_ExG_HeaderRec.TabIndex = 112
        '
        'txt_ExG_TipVal
        '
        Me.txt_ExG_TipVal.AcceptsReturn = True
        Me.txt_ExG_TipVal.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_TipVal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_TipVal.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_TipVal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_TipVal.Location = New System.Drawing.Point(716, 172)
        Me.txt_ExG_TipVal.MaxLength = 0
        Me.txt_ExG_TipVal.Name = "txt_ExG_TipVal"
        Me.txt_ExG_TipVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_TipVal.Size = New System.Drawing.Size(70, 21)
        Me.txt_ExG_TipVal.TabIndex = 109
        '
        'cbo_ExG_InputUnits
        '
        Me.cbo_ExG_InputUnits.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_ExG_InputUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_ExG_InputUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ExG_InputUnits.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_ExG_InputUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_ExG_InputUnits.Location = New System.Drawing.Point(716, 145)
        Me.cbo_ExG_InputUnits.Name = "cbo_ExG_InputUnits"
        Me.cbo_ExG_InputUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_ExG_InputUnits.Size = New System.Drawing.Size(103, 21)
        Me.cbo_ExG_InputUnits.TabIndex = 108
        '
        'chk_ExG_FirstRec
        '
        Me.chk_ExG_FirstRec.AutoSize = True
        Me.chk_ExG_FirstRec.BackColor = System.Drawing.Color.Tan
        Me.chk_ExG_FirstRec.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_ExG_FirstRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ExG_FirstRec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_ExG_FirstRec.Location = New System.Drawing.Point(554, 19)
        Me.chk_ExG_FirstRec.Name = "chk_ExG_FirstRec"
        Me.chk_ExG_FirstRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_ExG_FirstRec.Size = New System.Drawing.Size(272, 32)
        Me.chk_ExG_FirstRec.TabIndex = 107
        Me.chk_ExG_FirstRec.Text = "First record represents start of observation " & Chr(13) & Chr(10) & "period and should not be pro" & _
            "cessed"
        Me.chk_ExG_FirstRec.UseVisualStyleBackColor = False
        '
        'chk_ExG_LastRec
        '
        Me.chk_ExG_LastRec.AutoSize = True
        Me.chk_ExG_LastRec.BackColor = System.Drawing.Color.Tan
        Me.chk_ExG_LastRec.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_ExG_LastRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ExG_LastRec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_ExG_LastRec.Location = New System.Drawing.Point(554, 56)
        Me.chk_ExG_LastRec.Name = "chk_ExG_LastRec"
        Me.chk_ExG_LastRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_ExG_LastRec.Size = New System.Drawing.Size(266, 32)
        Me.chk_ExG_LastRec.TabIndex = 106
        Me.chk_ExG_LastRec.Text = "Last record represents end of observation " & Chr(13) & Chr(10) & "period and should not be pro" & _
            "cessed"
        Me.chk_ExG_LastRec.UseVisualStyleBackColor = False
        '
        'txt_ExG_Second_cols
        '
        Me.txt_ExG_Second_cols.AcceptsReturn = True
        Me.txt_ExG_Second_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Second_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Second_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Second_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Second_cols.Location = New System.Drawing.Point(200, 281)
        Me.txt_ExG_Second_cols.MaxLength = 0
        Me.txt_ExG_Second_cols.Name = "txt_ExG_Second_cols"
        Me.txt_ExG_Second_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Second_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Second_cols.TabIndex = 104
        '
        'txt_ExG_Second_1st_col
        '
        Me.txt_ExG_Second_1st_col.AcceptsReturn = True
        Me.txt_ExG_Second_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Second_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Second_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Second_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Second_1st_col.Location = New System.Drawing.Point(101, 281)
        Me.txt_ExG_Second_1st_col.MaxLength = 0
        Me.txt_ExG_Second_1st_col.Name = "txt_ExG_Second_1st_col"
        Me.txt_ExG_Second_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Second_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Second_1st_col.TabIndex = 103
        '
        'txt_ExG_Gauge_1st_col
        '
        Me.txt_ExG_Gauge_1st_col.AcceptsReturn = True
        Me.txt_ExG_Gauge_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Gauge_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Gauge_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Gauge_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Gauge_1st_col.Location = New System.Drawing.Point(101, 305)
        Me.txt_ExG_Gauge_1st_col.MaxLength = 0
        Me.txt_ExG_Gauge_1st_col.Name = "txt_ExG_Gauge_1st_col"
        Me.txt_ExG_Gauge_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Gauge_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Gauge_1st_col.TabIndex = 101
        '
        'txt_ExG_Gauge_cols
        '
        Me.txt_ExG_Gauge_cols.AcceptsReturn = True
        Me.txt_ExG_Gauge_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Gauge_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Gauge_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Gauge_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Gauge_cols.Location = New System.Drawing.Point(200, 305)
        Me.txt_ExG_Gauge_cols.MaxLength = 0
        Me.txt_ExG_Gauge_cols.Name = "txt_ExG_Gauge_cols"
        Me.txt_ExG_Gauge_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Gauge_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Gauge_cols.TabIndex = 100
        '
        'cmd_ExG_Cancel
        '
        Me.cmd_ExG_Cancel.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_ExG_Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ExG_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ExG_Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ExG_Cancel.Location = New System.Drawing.Point(601, 503)
        Me.cmd_ExG_Cancel.Name = "cmd_ExG_Cancel"
        Me.cmd_ExG_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ExG_Cancel.Size = New System.Drawing.Size(157, 43)
        Me.cmd_ExG_Cancel.TabIndex = 99
        Me.cmd_ExG_Cancel.Text = "Cancel"
        Me.cmd_ExG_Cancel.UseVisualStyleBackColor = False
        '
        'txt_ExG_FileTypeName
        '
        Me.txt_ExG_FileTypeName.AcceptsReturn = True
        Me.txt_ExG_FileTypeName.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_FileTypeName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_FileTypeName.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_FileTypeName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_FileTypeName.Location = New System.Drawing.Point(344, 20)
        Me.txt_ExG_FileTypeName.MaxLength = 8
        Me.txt_ExG_FileTypeName.Name = "txt_ExG_FileTypeName"
        Me.txt_ExG_FileTypeName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_FileTypeName.Size = New System.Drawing.Size(169, 21)
        Me.txt_ExG_FileTypeName.TabIndex = 98
        '
        'cmd_ExG_Finished
        '
        Me.cmd_ExG_Finished.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_ExG_Finished.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ExG_Finished.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ExG_Finished.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ExG_Finished.Location = New System.Drawing.Point(350, 503)
        Me.cmd_ExG_Finished.Name = "cmd_ExG_Finished"
        Me.cmd_ExG_Finished.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ExG_Finished.Size = New System.Drawing.Size(157, 43)
        Me.cmd_ExG_Finished.TabIndex = 96
        Me.cmd_ExG_Finished.Text = "Finished"
        Me.cmd_ExG_Finished.UseVisualStyleBackColor = False
        '
        'txt_ExG_Min_cols
        '
        Me.txt_ExG_Min_cols.AcceptsReturn = True
        Me.txt_ExG_Min_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Min_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Min_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Min_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Min_cols.Location = New System.Drawing.Point(200, 257)
        Me.txt_ExG_Min_cols.MaxLength = 0
        Me.txt_ExG_Min_cols.Name = "txt_ExG_Min_cols"
        Me.txt_ExG_Min_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Min_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Min_cols.TabIndex = 95
        '
        'txt_ExG_Min_1st_col
        '
        Me.txt_ExG_Min_1st_col.AcceptsReturn = True
        Me.txt_ExG_Min_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Min_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Min_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Min_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Min_1st_col.Location = New System.Drawing.Point(101, 257)
        Me.txt_ExG_Min_1st_col.MaxLength = 0
        Me.txt_ExG_Min_1st_col.Name = "txt_ExG_Min_1st_col"
        Me.txt_ExG_Min_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Min_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Min_1st_col.TabIndex = 94
        '
        'cmd_ExG_PreviewData
        '
        Me.cmd_ExG_PreviewData.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_ExG_PreviewData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ExG_PreviewData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_ExG_PreviewData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ExG_PreviewData.Location = New System.Drawing.Point(89, 504)
        Me.cmd_ExG_PreviewData.Name = "cmd_ExG_PreviewData"
        Me.cmd_ExG_PreviewData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ExG_PreviewData.Size = New System.Drawing.Size(157, 43)
        Me.cmd_ExG_PreviewData.TabIndex = 92
        Me.cmd_ExG_PreviewData.Text = "Preview using data in current input file"
        Me.cmd_ExG_PreviewData.UseVisualStyleBackColor = False
        '
        'txt_ExG_Hour_cols
        '
        Me.txt_ExG_Hour_cols.AcceptsReturn = True
        Me.txt_ExG_Hour_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Hour_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Hour_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Hour_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Hour_cols.Location = New System.Drawing.Point(200, 233)
        Me.txt_ExG_Hour_cols.MaxLength = 0
        Me.txt_ExG_Hour_cols.Name = "txt_ExG_Hour_cols"
        Me.txt_ExG_Hour_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Hour_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Hour_cols.TabIndex = 89
        '
        'txt_ExG_Hour_1st_col
        '
        Me.txt_ExG_Hour_1st_col.AcceptsReturn = True
        Me.txt_ExG_Hour_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Hour_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Hour_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Hour_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Hour_1st_col.Location = New System.Drawing.Point(101, 233)
        Me.txt_ExG_Hour_1st_col.MaxLength = 0
        Me.txt_ExG_Hour_1st_col.Name = "txt_ExG_Hour_1st_col"
        Me.txt_ExG_Hour_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Hour_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Hour_1st_col.TabIndex = 88
        '
        'txt_ExG_Year_cols
        '
        Me.txt_ExG_Year_cols.AcceptsReturn = True
        Me.txt_ExG_Year_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Year_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Year_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Year_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Year_cols.Location = New System.Drawing.Point(200, 209)
        Me.txt_ExG_Year_cols.MaxLength = 0
        Me.txt_ExG_Year_cols.Name = "txt_ExG_Year_cols"
        Me.txt_ExG_Year_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Year_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Year_cols.TabIndex = 87
        '
        'txt_ExG_Year_1st_col
        '
        Me.txt_ExG_Year_1st_col.AcceptsReturn = True
        Me.txt_ExG_Year_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Year_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Year_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Year_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Year_1st_col.Location = New System.Drawing.Point(101, 209)
        Me.txt_ExG_Year_1st_col.MaxLength = 0
        Me.txt_ExG_Year_1st_col.Name = "txt_ExG_Year_1st_col"
        Me.txt_ExG_Year_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Year_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Year_1st_col.TabIndex = 86
        '
        'txt_ExG_Day_cols
        '
        Me.txt_ExG_Day_cols.AcceptsReturn = True
        Me.txt_ExG_Day_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Day_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Day_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Day_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Day_cols.Location = New System.Drawing.Point(200, 185)
        Me.txt_ExG_Day_cols.MaxLength = 0
        Me.txt_ExG_Day_cols.Name = "txt_ExG_Day_cols"
        Me.txt_ExG_Day_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Day_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Day_cols.TabIndex = 85
        '
        'txt_ExG_Day_1st_col
        '
        Me.txt_ExG_Day_1st_col.AcceptsReturn = True
        Me.txt_ExG_Day_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Day_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Day_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Day_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Day_1st_col.Location = New System.Drawing.Point(101, 185)
        Me.txt_ExG_Day_1st_col.MaxLength = 0
        Me.txt_ExG_Day_1st_col.Name = "txt_ExG_Day_1st_col"
        Me.txt_ExG_Day_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Day_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Day_1st_col.TabIndex = 84
        '
        'txt_ExG_Month_cols
        '
        Me.txt_ExG_Month_cols.AcceptsReturn = True
        Me.txt_ExG_Month_cols.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Month_cols.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Month_cols.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Month_cols.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Month_cols.Location = New System.Drawing.Point(200, 161)
        Me.txt_ExG_Month_cols.MaxLength = 0
        Me.txt_ExG_Month_cols.Name = "txt_ExG_Month_cols"
        Me.txt_ExG_Month_cols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Month_cols.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Month_cols.TabIndex = 83
        '
        'txt_ExG_Month_1st_col
        '
        Me.txt_ExG_Month_1st_col.AcceptsReturn = True
        Me.txt_ExG_Month_1st_col.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_Month_1st_col.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_Month_1st_col.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_Month_1st_col.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_Month_1st_col.Location = New System.Drawing.Point(101, 161)
        Me.txt_ExG_Month_1st_col.MaxLength = 0
        Me.txt_ExG_Month_1st_col.Name = "txt_ExG_Month_1st_col"
        Me.txt_ExG_Month_1st_col.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_Month_1st_col.Size = New System.Drawing.Size(31, 21)
        Me.txt_ExG_Month_1st_col.TabIndex = 82
        '
        'txt_ExG_PreviewPane
        '
        Me.txt_ExG_PreviewPane.AcceptsReturn = True
        Me.txt_ExG_PreviewPane.BackColor = System.Drawing.SystemColors.Window
        Me.txt_ExG_PreviewPane.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_ExG_PreviewPane.Font = New System.Drawing.Font("Courier New", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExG_PreviewPane.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_ExG_PreviewPane.Location = New System.Drawing.Point(20, 339)
        Me.txt_ExG_PreviewPane.MaxLength = 0
        Me.txt_ExG_PreviewPane.Multiline = True
        Me.txt_ExG_PreviewPane.Name = "txt_ExG_PreviewPane"
        Me.txt_ExG_PreviewPane.ReadOnly = True
        Me.txt_ExG_PreviewPane.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_ExG_PreviewPane.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_ExG_PreviewPane.Size = New System.Drawing.Size(831, 158)
        Me.txt_ExG_PreviewPane.TabIndex = 122
        Me.txt_ExG_PreviewPane.WordWrap = False
        '
        'lbl_ExG_ScanMinutes
        '
        Me.lbl_ExG_ScanMinutes.AutoSize = True
        Me.lbl_ExG_ScanMinutes.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_ScanMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_ScanMinutes.Enabled = False
        Me.lbl_ExG_ScanMinutes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_ScanMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_ScanMinutes.Location = New System.Drawing.Point(780, 302)
        Me.lbl_ExG_ScanMinutes.Name = "lbl_ExG_ScanMinutes"
        Me.lbl_ExG_ScanMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_ScanMinutes.Size = New System.Drawing.Size(53, 14)
        Me.lbl_ExG_ScanMinutes.TabIndex = 121
        Me.lbl_ExG_ScanMinutes.Text = "minutes"
        '
        'lbl_ExG_ScanInterval
        '
        Me.lbl_ExG_ScanInterval.AutoSize = True
        Me.lbl_ExG_ScanInterval.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_ScanInterval.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_ScanInterval.Enabled = False
        Me.lbl_ExG_ScanInterval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_ScanInterval.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_ScanInterval.Location = New System.Drawing.Point(516, 296)
        Me.lbl_ExG_ScanInterval.Name = "lbl_ExG_ScanInterval"
        Me.lbl_ExG_ScanInterval.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_ScanInterval.Size = New System.Drawing.Size(193, 56)
        Me.lbl_ExG_ScanInterval.TabIndex = 119
        Me.lbl_ExG_ScanInterval.Text = "Scan interval:" & Chr(13) & Chr(10) & "(Required For Fixed Interval Input)" & Chr(13) & Chr(10) & "Whole minutes only" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        '
        'lbl_ExG_TipValUnits
        '
        Me.lbl_ExG_TipValUnits.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_ExG_TipValUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_TipValUnits.Font = New System.Drawing.Font("Tahoma", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_TipValUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_TipValUnits.Location = New System.Drawing.Point(791, 173)
        Me.lbl_ExG_TipValUnits.Name = "lbl_ExG_TipValUnits"
        Me.lbl_ExG_TipValUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_TipValUnits.Size = New System.Drawing.Size(35, 16)
        Me.lbl_ExG_TipValUnits.TabIndex = 118
        Me.lbl_ExG_TipValUnits.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_ExG_ValueType
        '
        Me.lbl_ExG_ValueType.AutoSize = True
        Me.lbl_ExG_ValueType.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_ValueType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_ValueType.Enabled = False
        Me.lbl_ExG_ValueType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_ValueType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_ValueType.Location = New System.Drawing.Point(515, 258)
        Me.lbl_ExG_ValueType.Name = "lbl_ExG_ValueType"
        Me.lbl_ExG_ValueType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_ValueType.Size = New System.Drawing.Size(120, 28)
        Me.lbl_ExG_ValueType.TabIndex = 117
        Me.lbl_ExG_ValueType.Text = "Values represented " & Chr(13) & Chr(10) & "by gauge data:"
        '
        'Lbl_ExG_readg
        '
        Me.Lbl_ExG_readg.AutoSize = True
        Me.Lbl_ExG_readg.BackColor = System.Drawing.Color.Tan
        Me.Lbl_ExG_readg.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_ExG_readg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_ExG_readg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ExG_readg.Location = New System.Drawing.Point(516, 237)
        Me.Lbl_ExG_readg.Name = "Lbl_ExG_readg"
        Me.Lbl_ExG_readg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_ExG_readg.Size = New System.Drawing.Size(105, 14)
        Me.Lbl_ExG_readg.TabIndex = 116
        Me.Lbl_ExG_readg.Text = "Read gauge field?"
        '
        'lbl_ExG_HeaderRec
        '
        Me.lbl_ExG_HeaderRec.AutoSize = True
        Me.lbl_ExG_HeaderRec.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_HeaderRec.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_HeaderRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_HeaderRec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_HeaderRec.Location = New System.Drawing.Point(515, 201)
        Me.lbl_ExG_HeaderRec.Name = "lbl_ExG_HeaderRec"
        Me.lbl_ExG_HeaderRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_HeaderRec.Size = New System.Drawing.Size(114, 28)
        Me.lbl_ExG_HeaderRec.TabIndex = 113
        Me.lbl_ExG_HeaderRec.Text = "Number of header " & Chr(13) & Chr(10) & "records to exclude:"
        '
        'lbl_ExG_TipVal
        '
        Me.lbl_ExG_TipVal.AutoSize = True
        Me.lbl_ExG_TipVal.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_TipVal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_TipVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_TipVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_TipVal.Location = New System.Drawing.Point(515, 178)
        Me.lbl_ExG_TipVal.Name = "lbl_ExG_TipVal"
        Me.lbl_ExG_TipVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_TipVal.Size = New System.Drawing.Size(94, 14)
        Me.lbl_ExG_TipVal.TabIndex = 111
        Me.lbl_ExG_TipVal.Text = "Gauge tip value:"
        '
        'lbl_ExG_InputUnits
        '
        Me.lbl_ExG_InputUnits.AutoSize = True
        Me.lbl_ExG_InputUnits.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_InputUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_InputUnits.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_InputUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_InputUnits.Location = New System.Drawing.Point(515, 152)
        Me.lbl_ExG_InputUnits.Name = "lbl_ExG_InputUnits"
        Me.lbl_ExG_InputUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_InputUnits.Size = New System.Drawing.Size(89, 14)
        Me.lbl_ExG_InputUnits.TabIndex = 110
        Me.lbl_ExG_InputUnits.Text = "Input file units:"
        '
        'lbl_ExG_Seconds
        '
        Me.lbl_ExG_Seconds.AutoSize = True
        Me.lbl_ExG_Seconds.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Seconds.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Seconds.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Seconds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Seconds.Location = New System.Drawing.Point(10, 284)
        Me.lbl_ExG_Seconds.Name = "lbl_ExG_Seconds"
        Me.lbl_ExG_Seconds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Seconds.Size = New System.Drawing.Size(48, 14)
        Me.lbl_ExG_Seconds.TabIndex = 105
        Me.lbl_ExG_Seconds.Text = "Second"
        '
        'lbl_ExG_Gauge
        '
        Me.lbl_ExG_Gauge.AutoSize = True
        Me.lbl_ExG_Gauge.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Gauge.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Gauge.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Gauge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Gauge.Location = New System.Drawing.Point(10, 308)
        Me.lbl_ExG_Gauge.Name = "lbl_ExG_Gauge"
        Me.lbl_ExG_Gauge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Gauge.Size = New System.Drawing.Size(42, 14)
        Me.lbl_ExG_Gauge.TabIndex = 102
        Me.lbl_ExG_Gauge.Text = "Gauge"
        '
        'lbl_ExG_Name
        '
        Me.lbl_ExG_Name.AutoSize = True
        Me.lbl_ExG_Name.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Name.Location = New System.Drawing.Point(7, 25)
        Me.lbl_ExG_Name.Name = "lbl_ExG_Name"
        Me.lbl_ExG_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Name.Size = New System.Drawing.Size(189, 14)
        Me.lbl_ExG_Name.TabIndex = 97
        Me.lbl_ExG_Name.Text = "Gauge name (up to 8 characters):"
        '
        'lbl_ExG_Minute
        '
        Me.lbl_ExG_Minute.AutoSize = True
        Me.lbl_ExG_Minute.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Minute.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Minute.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Minute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Minute.Location = New System.Drawing.Point(10, 260)
        Me.lbl_ExG_Minute.Name = "lbl_ExG_Minute"
        Me.lbl_ExG_Minute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Minute.Size = New System.Drawing.Size(45, 14)
        Me.lbl_ExG_Minute.TabIndex = 93
        Me.lbl_ExG_Minute.Text = "Minute"
        '
        'Lbl_ExG_numcols
        '
        Me.Lbl_ExG_numcols.AutoSize = True
        Me.Lbl_ExG_numcols.BackColor = System.Drawing.Color.Tan
        Me.Lbl_ExG_numcols.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_ExG_numcols.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_ExG_numcols.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ExG_numcols.Location = New System.Drawing.Point(183, 124)
        Me.Lbl_ExG_numcols.Name = "Lbl_ExG_numcols"
        Me.Lbl_ExG_numcols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_ExG_numcols.Size = New System.Drawing.Size(65, 28)
        Me.Lbl_ExG_numcols.TabIndex = 91
        Me.Lbl_ExG_numcols.Text = "Number of" & Chr(13) & Chr(10) & "columns"
        '
        'lbl_ExG_BegCol
        '
        Me.lbl_ExG_BegCol.AutoSize = True
        Me.lbl_ExG_BegCol.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_BegCol.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_BegCol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_BegCol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_BegCol.Location = New System.Drawing.Point(101, 124)
        Me.lbl_ExG_BegCol.Name = "lbl_ExG_BegCol"
        Me.lbl_ExG_BegCol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_BegCol.Size = New System.Drawing.Size(65, 28)
        Me.lbl_ExG_BegCol.TabIndex = 90
        Me.lbl_ExG_BegCol.Text = "Beginning " & Chr(13) & Chr(10) & "column"
        '
        'lbl_ExG_Hour
        '
        Me.lbl_ExG_Hour.AutoSize = True
        Me.lbl_ExG_Hour.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Hour.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Hour.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Hour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Hour.Location = New System.Drawing.Point(10, 236)
        Me.lbl_ExG_Hour.Name = "lbl_ExG_Hour"
        Me.lbl_ExG_Hour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Hour.Size = New System.Drawing.Size(33, 14)
        Me.lbl_ExG_Hour.TabIndex = 81
        Me.lbl_ExG_Hour.Text = "Hour"
        '
        'lbl_ExG_Year
        '
        Me.lbl_ExG_Year.AutoSize = True
        Me.lbl_ExG_Year.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Year.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Year.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Year.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Year.Location = New System.Drawing.Point(10, 212)
        Me.lbl_ExG_Year.Name = "lbl_ExG_Year"
        Me.lbl_ExG_Year.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Year.Size = New System.Drawing.Size(31, 14)
        Me.lbl_ExG_Year.TabIndex = 80
        Me.lbl_ExG_Year.Text = "Year"
        '
        'lbl_ExG_Day
        '
        Me.lbl_ExG_Day.AutoSize = True
        Me.lbl_ExG_Day.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Day.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Day.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Day.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Day.Location = New System.Drawing.Point(10, 188)
        Me.lbl_ExG_Day.Name = "lbl_ExG_Day"
        Me.lbl_ExG_Day.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Day.Size = New System.Drawing.Size(26, 14)
        Me.lbl_ExG_Day.TabIndex = 79
        Me.lbl_ExG_Day.Text = "Day"
        '
        'lbl_ExG_Month
        '
        Me.lbl_ExG_Month.AutoSize = True
        Me.lbl_ExG_Month.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Month.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Month.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Month.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Month.Location = New System.Drawing.Point(10, 164)
        Me.lbl_ExG_Month.Name = "lbl_ExG_Month"
        Me.lbl_ExG_Month.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Month.Size = New System.Drawing.Size(42, 14)
        Me.lbl_ExG_Month.TabIndex = 78
        Me.lbl_ExG_Month.Text = "Month"
        '
        'lbl_ExG_Heading
        '
        Me.lbl_ExG_Heading.BackColor = System.Drawing.Color.Tan
        Me.lbl_ExG_Heading.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_ExG_Heading.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ExG_Heading.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ExG_Heading.Location = New System.Drawing.Point(10, 90)
        Me.lbl_ExG_Heading.Name = "lbl_ExG_Heading"
        Me.lbl_ExG_Heading.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_ExG_Heading.Size = New System.Drawing.Size(297, 28)
        Me.lbl_ExG_Heading.TabIndex = 77
        Me.lbl_ExG_Heading.Text = "Enter the beginning column and number of columns " & Chr(13) & Chr(10) & "for each of the par" & _
            "ameters listed below."
        '
        'ExG_Box
        '
        Me.ExG_Box.Controls.Add(Me.GroupBox5)
        Me.ExG_Box.Controls.Add(Me.Label11)
        Me.ExG_Box.Controls.Add(Me.Txt_Asc_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Other_Flag2)
        Me.ExG_Box.Controls.Add(Me.Chk_Slash_Flag2)
        Me.ExG_Box.Controls.Add(Me.Chk_Semicolon_Flag2)
        Me.ExG_Box.Controls.Add(Me.Chk_Colon_Flag2)
        Me.ExG_Box.Controls.Add(Me.Chk_Space_Flag2)
        Me.ExG_Box.Controls.Add(Me.Chk_Tab_Flag2)
        Me.ExG_Box.Controls.Add(Me.Chk_Comma_Flag2)
        Me.ExG_Box.Controls.Add(Me.Txt_Other_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Other_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Slash_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Semicolon_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Colon_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Space_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Tab_2)
        Me.ExG_Box.Controls.Add(Me.Chk_Comma_2)
        Me.ExG_Box.Controls.Add(Me.Label6)
        Me.ExG_Box.Controls.Add(Me.Label7)
        Me.ExG_Box.Controls.Add(Me.GroupBox3)
        Me.ExG_Box.Controls.Add(Me.ListView1)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_ScanInterval)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_ScanMinutes)
        Me.ExG_Box.Controls.Add(Me.chk_ExG_LastRec)
        Me.ExG_Box.Controls.Add(Me.chk_ExG_FirstRec)
        Me.ExG_Box.Controls.Add(Me.cbo_ExG_ValueType)
        Me.ExG_Box.Controls.Add(Me.cbo_ExG_ReadGauge)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_HeaderRec)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_TipVal)
        Me.ExG_Box.Controls.Add(Me.cbo_ExG_InputUnits)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Second_cols)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Second_1st_col)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Gauge_1st_col)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Gauge_cols)
        Me.ExG_Box.Controls.Add(Me.cmd_ExG_Cancel)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_FileTypeName)
        Me.ExG_Box.Controls.Add(Me.cmd_ExG_Finished)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Min_cols)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Min_1st_col)
        Me.ExG_Box.Controls.Add(Me.cmd_ExG_PreviewData)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Hour_cols)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Hour_1st_col)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Year_cols)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Year_1st_col)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Day_cols)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Day_1st_col)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Month_cols)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_Month_1st_col)
        Me.ExG_Box.Controls.Add(Me.txt_ExG_PreviewPane)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_ScanInterval)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_TipValUnits)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_ValueType)
        Me.ExG_Box.Controls.Add(Me.Lbl_ExG_readg)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_HeaderRec)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_TipVal)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_InputUnits)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Seconds)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Gauge)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Name)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Minute)
        Me.ExG_Box.Controls.Add(Me.Lbl_ExG_numcols)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_BegCol)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Hour)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Year)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Day)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Month)
        Me.ExG_Box.Controls.Add(Me.lbl_ExG_Heading)
        Me.ExG_Box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExG_Box.ForeColor = System.Drawing.Color.Black
        Me.ExG_Box.Location = New System.Drawing.Point(6, 67)
        Me.ExG_Box.Name = "ExG_Box"
        Me.ExG_Box.Size = New System.Drawing.Size(878, 554)
        Me.ExG_Box.TabIndex = 123
        Me.ExG_Box.TabStop = False
        Me.ExG_Box.Text = "Existing Gauge Options"
        Me.ExG_Box.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton8)
        Me.GroupBox5.Controls.Add(Me.RadioButton7)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Location = New System.Drawing.Point(559, 86)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(273, 53)
        Me.GroupBox5.TabIndex = 203
        Me.GroupBox5.TabStop = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.Location = New System.Drawing.Point(122, 30)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(81, 18)
        Me.RadioButton8.TabIndex = 172
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "End of Day"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton7.Location = New System.Drawing.Point(122, 12)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(116, 18)
        Me.RadioButton7.TabIndex = 171
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Beginning of Day"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 14)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(87, 14)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Time 0:00:00 is"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(381, 292)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 16)
        Me.Label11.TabIndex = 202
        Me.Label11.Text = "ASCII"
        '
        'Txt_Asc_2
        '
        Me.Txt_Asc_2.AcceptsReturn = True
        Me.Txt_Asc_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Txt_Asc_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Asc_2.Enabled = False
        Me.Txt_Asc_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Asc_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Asc_2.Location = New System.Drawing.Point(425, 288)
        Me.Txt_Asc_2.MaxLength = 0
        Me.Txt_Asc_2.Name = "Txt_Asc_2"
        Me.Txt_Asc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Asc_2.Size = New System.Drawing.Size(28, 21)
        Me.Txt_Asc_2.TabIndex = 201
        '
        'Chk_Other_Flag2
        '
        Me.Chk_Other_Flag2.AutoSize = True
        Me.Chk_Other_Flag2.Location = New System.Drawing.Point(467, 296)
        Me.Chk_Other_Flag2.Name = "Chk_Other_Flag2"
        Me.Chk_Other_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Other_Flag2.TabIndex = 200
        Me.Chk_Other_Flag2.UseVisualStyleBackColor = True
        '
        'Chk_Slash_Flag2
        '
        Me.Chk_Slash_Flag2.AutoSize = True
        Me.Chk_Slash_Flag2.Location = New System.Drawing.Point(467, 272)
        Me.Chk_Slash_Flag2.Name = "Chk_Slash_Flag2"
        Me.Chk_Slash_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Slash_Flag2.TabIndex = 199
        Me.Chk_Slash_Flag2.UseVisualStyleBackColor = True
        '
        'Chk_Semicolon_Flag2
        '
        Me.Chk_Semicolon_Flag2.AutoSize = True
        Me.Chk_Semicolon_Flag2.Location = New System.Drawing.Point(467, 250)
        Me.Chk_Semicolon_Flag2.Name = "Chk_Semicolon_Flag2"
        Me.Chk_Semicolon_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Semicolon_Flag2.TabIndex = 198
        Me.Chk_Semicolon_Flag2.UseVisualStyleBackColor = True
        '
        'Chk_Colon_Flag2
        '
        Me.Chk_Colon_Flag2.AutoSize = True
        Me.Chk_Colon_Flag2.Location = New System.Drawing.Point(467, 229)
        Me.Chk_Colon_Flag2.Name = "Chk_Colon_Flag2"
        Me.Chk_Colon_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Colon_Flag2.TabIndex = 197
        Me.Chk_Colon_Flag2.UseVisualStyleBackColor = True
        '
        'Chk_Space_Flag2
        '
        Me.Chk_Space_Flag2.AutoSize = True
        Me.Chk_Space_Flag2.Location = New System.Drawing.Point(467, 209)
        Me.Chk_Space_Flag2.Name = "Chk_Space_Flag2"
        Me.Chk_Space_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Space_Flag2.TabIndex = 196
        Me.Chk_Space_Flag2.UseVisualStyleBackColor = True
        '
        'Chk_Tab_Flag2
        '
        Me.Chk_Tab_Flag2.AutoSize = True
        Me.Chk_Tab_Flag2.Location = New System.Drawing.Point(467, 188)
        Me.Chk_Tab_Flag2.Name = "Chk_Tab_Flag2"
        Me.Chk_Tab_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Tab_Flag2.TabIndex = 195
        Me.Chk_Tab_Flag2.UseVisualStyleBackColor = True
        '
        'Chk_Comma_Flag2
        '
        Me.Chk_Comma_Flag2.AutoSize = True
        Me.Chk_Comma_Flag2.Location = New System.Drawing.Point(467, 166)
        Me.Chk_Comma_Flag2.Name = "Chk_Comma_Flag2"
        Me.Chk_Comma_Flag2.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Comma_Flag2.TabIndex = 194
        Me.Chk_Comma_Flag2.UseVisualStyleBackColor = True
        '
        'Txt_Other_2
        '
        Me.Txt_Other_2.AcceptsReturn = True
        Me.Txt_Other_2.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Other_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Other_2.Enabled = False
        Me.Txt_Other_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Other_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Other_2.Location = New System.Drawing.Point(347, 290)
        Me.Txt_Other_2.MaxLength = 0
        Me.Txt_Other_2.Name = "Txt_Other_2"
        Me.Txt_Other_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Other_2.Size = New System.Drawing.Size(27, 21)
        Me.Txt_Other_2.TabIndex = 193
        '
        'Chk_Other_2
        '
        Me.Chk_Other_2.AutoSize = True
        Me.Chk_Other_2.Location = New System.Drawing.Point(276, 293)
        Me.Chk_Other_2.Name = "Chk_Other_2"
        Me.Chk_Other_2.Size = New System.Drawing.Size(66, 20)
        Me.Chk_Other_2.TabIndex = 192
        Me.Chk_Other_2.Text = "Other:"
        Me.Chk_Other_2.UseVisualStyleBackColor = True
        '
        'Chk_Slash_2
        '
        Me.Chk_Slash_2.AutoSize = True
        Me.Chk_Slash_2.Location = New System.Drawing.Point(275, 269)
        Me.Chk_Slash_2.Name = "Chk_Slash_2"
        Me.Chk_Slash_2.Size = New System.Drawing.Size(78, 20)
        Me.Chk_Slash_2.TabIndex = 191
        Me.Chk_Slash_2.Text = "Slash (/)"
        Me.Chk_Slash_2.UseVisualStyleBackColor = True
        '
        'Chk_Semicolon_2
        '
        Me.Chk_Semicolon_2.AutoSize = True
        Me.Chk_Semicolon_2.Location = New System.Drawing.Point(276, 246)
        Me.Chk_Semicolon_2.Name = "Chk_Semicolon_2"
        Me.Chk_Semicolon_2.Size = New System.Drawing.Size(99, 20)
        Me.Chk_Semicolon_2.TabIndex = 190
        Me.Chk_Semicolon_2.Text = "Semi-colon"
        Me.Chk_Semicolon_2.UseVisualStyleBackColor = True
        '
        'Chk_Colon_2
        '
        Me.Chk_Colon_2.AutoSize = True
        Me.Chk_Colon_2.Location = New System.Drawing.Point(276, 226)
        Me.Chk_Colon_2.Name = "Chk_Colon_2"
        Me.Chk_Colon_2.Size = New System.Drawing.Size(64, 20)
        Me.Chk_Colon_2.TabIndex = 189
        Me.Chk_Colon_2.Text = "Colon"
        Me.Chk_Colon_2.UseVisualStyleBackColor = True
        '
        'Chk_Space_2
        '
        Me.Chk_Space_2.AutoSize = True
        Me.Chk_Space_2.Location = New System.Drawing.Point(276, 204)
        Me.Chk_Space_2.Name = "Chk_Space_2"
        Me.Chk_Space_2.Size = New System.Drawing.Size(67, 20)
        Me.Chk_Space_2.TabIndex = 188
        Me.Chk_Space_2.Text = "Space"
        Me.Chk_Space_2.UseVisualStyleBackColor = True
        '
        'Chk_Tab_2
        '
        Me.Chk_Tab_2.AutoSize = True
        Me.Chk_Tab_2.Location = New System.Drawing.Point(275, 183)
        Me.Chk_Tab_2.Name = "Chk_Tab_2"
        Me.Chk_Tab_2.Size = New System.Drawing.Size(50, 20)
        Me.Chk_Tab_2.TabIndex = 187
        Me.Chk_Tab_2.Text = "Tab"
        Me.Chk_Tab_2.UseVisualStyleBackColor = True
        '
        'Chk_Comma_2
        '
        Me.Chk_Comma_2.AutoSize = True
        Me.Chk_Comma_2.Location = New System.Drawing.Point(275, 162)
        Me.Chk_Comma_2.Name = "Chk_Comma_2"
        Me.Chk_Comma_2.Size = New System.Drawing.Size(80, 20)
        Me.Chk_Comma_2.TabIndex = 186
        Me.Chk_Comma_2.Text = "Comma "
        Me.Chk_Comma_2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Tan
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(385, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(104, 28)
        Me.Label6.TabIndex = 185
        Me.Label6.Text = "Treat successive " & Chr(13) & Chr(10) & "delimiters as one"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Tan
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(296, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(64, 28)
        Me.Label7.TabIndex = 184
        Me.Label7.Text = "Select" & Chr(13) & Chr(10) & "Delimiters"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 43)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(313, 43)
        Me.GroupBox3.TabIndex = 175
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Data Format"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Enabled = False
        Me.RadioButton5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(20, 17)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(96, 18)
        Me.RadioButton5.TabIndex = 170
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Fixed Format"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Enabled = False
        Me.RadioButton6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(138, 17)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(77, 18)
        Me.RadioButton6.TabIndex = 171
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Delimited"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(76, 342)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(712, 149)
        Me.ListView1.TabIndex = 174
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Field 1"
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Field 2"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Field 3"
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Field 4"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Field 5"
        Me.ColumnHeader5.Width = 70
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Field 6"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Field 7"
        Me.ColumnHeader7.Width = 70
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Field 8"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Field 9"
        Me.ColumnHeader9.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Field 10"
        Me.ColumnHeader10.Width = 70
        '
        'txt_NewG_ScanInterval
        '
        Me.txt_NewG_ScanInterval.AcceptsReturn = True
        Me.txt_NewG_ScanInterval.BackColor = System.Drawing.SystemColors.Window
        Me.txt_NewG_ScanInterval.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_NewG_ScanInterval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NewG_ScanInterval.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_NewG_ScanInterval.Location = New System.Drawing.Point(657, 285)
        Me.txt_NewG_ScanInterval.MaxLength = 0
        Me.txt_NewG_ScanInterval.Name = "txt_NewG_ScanInterval"
        Me.txt_NewG_ScanInterval.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_NewG_ScanInterval.Size = New System.Drawing.Size(43, 21)
        Me.txt_NewG_ScanInterval.TabIndex = 166
        '
        'cbo_NewG_ValueType
        '
        Me.cbo_NewG_ValueType.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_NewG_ValueType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_NewG_ValueType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_NewG_ValueType.Enabled = False
        Me.cbo_NewG_ValueType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_NewG_ValueType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_NewG_ValueType.Location = New System.Drawing.Point(656, 260)

    End Sub

#End Region
End Class
