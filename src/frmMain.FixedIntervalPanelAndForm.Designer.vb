Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.RadioButton4.Size = New System.Drawing.Size(77, 18)
        Me.RadioButton4.TabIndex = 171
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Delimited"
        Me.RadioButton4.UseVisualStyleBackColor = True
        Me.Proc_label.BackColor = System.Drawing.Color.Bisque
        Me.Proc_label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Proc_label.Font = New System.Drawing.Font("Arial", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proc_label.ForeColor = System.Drawing.Color.Red
        Me.Proc_label.Location = New System.Drawing.Point(124, 242)
        Me.Proc_label.Name = "Proc_label"
        Me.Proc_label.Size = New System.Drawing.Size(623, 85)
        Me.Proc_label.TabIndex = 181
        Me.Proc_label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Proc_label.Visible = False
        Me.Progress_label.AutoSize = True
        Me.Progress_label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Progress_label.ForeColor = System.Drawing.Color.Black
        Me.Progress_label.Location = New System.Drawing.Point(705, 17)
        Me.Progress_label.Name = "Progress_label"
        Me.Progress_label.Size = New System.Drawing.Size(62, 14)
        Me.Progress_label.TabIndex = 171
        Me.Progress_label.Text = "Progress:"
        Me.Progress_label.Visible = False
        Me.cmd_FixInt_OK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_FixInt_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_FixInt_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_FixInt_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_FixInt_OK.Location = New System.Drawing.Point(347, 353)
        Me.cmd_FixInt_OK.Name = "cmd_FixInt_OK"
        Me.cmd_FixInt_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_FixInt_OK.Size = New System.Drawing.Size(73, 43)
        Me.cmd_FixInt_OK.TabIndex = 179
        Me.cmd_FixInt_OK.Text = "OK"
        Me.cmd_FixInt_OK.UseVisualStyleBackColor = False
        Me._opt_FixInt_IntStart_1.AutoSize = True
        Me._opt_FixInt_IntStart_1.BackColor = System.Drawing.Color.Tan
        Me._opt_FixInt_IntStart_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_FixInt_IntStart_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opt_FixInt_IntStart_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_FixInt_IntStart_1.Location = New System.Drawing.Point(310, 207)
        Me._opt_FixInt_IntStart_1.Name = "_opt_FixInt_IntStart_1"
        Me._opt_FixInt_IntStart_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_FixInt_IntStart_1.Size = New System.Drawing.Size(122, 18)
        Me._opt_FixInt_IntStart_1.TabIndex = 175
        Me._opt_FixInt_IntStart_1.TabStop = True
        Me._opt_FixInt_IntStart_1.Text = "Specify start time"
        Me._opt_FixInt_IntStart_1.UseVisualStyleBackColor = False
        Me._opt_FixInt_IntStart_0.AutoSize = True
        Me._opt_FixInt_IntStart_0.BackColor = System.Drawing.Color.Tan
        Me._opt_FixInt_IntStart_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_FixInt_IntStart_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opt_FixInt_IntStart_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_FixInt_IntStart_0.Location = New System.Drawing.Point(310, 183)
        Me._opt_FixInt_IntStart_0.Name = "_opt_FixInt_IntStart_0"
        Me._opt_FixInt_IntStart_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_FixInt_IntStart_0.Size = New System.Drawing.Size(144, 18)
        Me._opt_FixInt_IntStart_0.TabIndex = 174
        Me._opt_FixInt_IntStart_0.TabStop = True
        Me._opt_FixInt_IntStart_0.Text = "Start with first record"
        Me._opt_FixInt_IntStart_0.UseVisualStyleBackColor = False
        Me.Label_FixInt_1.AutoSize = True
        Me.Label_FixInt_1.BackColor = System.Drawing.Color.Tan
        Me.Label_FixInt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_FixInt_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FixInt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_FixInt_1.Location = New System.Drawing.Point(240, 79)
        Me.Label_FixInt_1.Name = "Label_FixInt_1"
        Me.Label_FixInt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_FixInt_1.Size = New System.Drawing.Size(314, 14)
        Me.Label_FixInt_1.TabIndex = 178
        Me.Label_FixInt_1.Text = "Select a start time for fixed interval precipitation output."
        Me.lbl_FixInt_FirstRec.AutoSize = True
        Me.lbl_FixInt_FirstRec.BackColor = System.Drawing.Color.Tan
        Me.lbl_FixInt_FirstRec.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_FixInt_FirstRec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FixInt_FirstRec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_FixInt_FirstRec.Location = New System.Drawing.Point(249, 154)
        Me.lbl_FixInt_FirstRec.Name = "lbl_FixInt_FirstRec"
        Me.lbl_FixInt_FirstRec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_FixInt_FirstRec.Size = New System.Drawing.Size(75, 14)
        Me.lbl_FixInt_FirstRec.TabIndex = 173
        Me.lbl_FixInt_FirstRec.Text = "First record:"
        Me.lbl_FixInt_Interval.AutoSize = True
        Me.lbl_FixInt_Interval.BackColor = System.Drawing.Color.Tan
        Me.lbl_FixInt_Interval.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_FixInt_Interval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_FixInt_Interval.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_FixInt_Interval.Location = New System.Drawing.Point(245, 122)
        Me.lbl_FixInt_Interval.Name = "lbl_FixInt_Interval"
        Me.lbl_FixInt_Interval.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_FixInt_Interval.Size = New System.Drawing.Size(105, 14)
        Me.lbl_FixInt_Interval.TabIndex = 172
        Me.lbl_FixInt_Interval.Text = "Specified interval:"
        Me.FixInt_Box.Controls.Add(Me.DateTimePicker6)
        Me.FixInt_Box.Controls.Add(Me.DateTimePicker5)
        Me.FixInt_Box.Controls.Add(Me.cmd_FixInt_OK)
        Me.FixInt_Box.Controls.Add(Me._opt_FixInt_IntStart_1)
        Me.FixInt_Box.Controls.Add(Me._opt_FixInt_IntStart_0)
        Me.FixInt_Box.Controls.Add(Me.Label_FixInt_1)
        Me.FixInt_Box.Controls.Add(Me.lbl_FixInt_FirstRec)
        Me.FixInt_Box.Controls.Add(Me.lbl_FixInt_Interval)
        Me.FixInt_Box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FixInt_Box.ForeColor = System.Drawing.Color.Black
        Me.FixInt_Box.Location = New System.Drawing.Point(50, 68)
        Me.FixInt_Box.Name = "FixInt_Box"
        Me.FixInt_Box.Size = New System.Drawing.Size(782, 475)
        Me.FixInt_Box.TabIndex = 180
        Me.FixInt_Box.TabStop = False
        Me.FixInt_Box.Text = "Fixed Interval Options"
        Me.FixInt_Box.Visible = False
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker6.Location = New System.Drawing.Point(432, 151)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(180, 22)
        Me.DateTimePicker6.TabIndex = 181
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker5.Location = New System.Drawing.Point(432, 119)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(180, 22)
        Me.DateTimePicker5.TabIndex = 180
        Me.Cmd_Save_Current.BackColor = System.Drawing.Color.SeaGreen
        Me.Cmd_Save_Current.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Save_Current.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Save_Current.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Save_Current.Location = New System.Drawing.Point(421, 481)
        Me.Cmd_Save_Current.Name = "Cmd_Save_Current"
        Me.Cmd_Save_Current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_Save_Current.Size = New System.Drawing.Size(157, 37)
        Me.Cmd_Save_Current.TabIndex = 182
        Me.Cmd_Save_Current.Text = "Save Current Options"
        Me.Cmd_Save_Current.UseVisualStyleBackColor = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Tan
        Me.ClientSize = New System.Drawing.Size(890, 659)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Other_Box)
        Me.Controls.Add(Me.RUSLEBox)
        Me.Controls.Add(Me.WEPP_Box)
        Me.Controls.Add(Me.SWAT_Box)
        Me.Controls.Add(Me.AGNPS_Box)
        Me.Controls.Add(Me.FixInt_Box)
        Me.Controls.Add(Me.ExG_Box)
        Me.Controls.Add(Me.NewGBox)
        Me.Controls.Add(Me.Proc_label)
        Me.Controls.Add(Me.Progress_label)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdProcessData)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Cmd_Save_Current)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RIST"
        Me.fraInputOptions.ResumeLayout(False)
        Me.fraInputOptions.PerformLayout()
        Me.fraOutputOptions.ResumeLayout(False)
        Me.fraOutputOptions.PerformLayout()
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WEPP_Box.ResumeLayout(False)
        Me.WEPP_Box.PerformLayout()
        Me.fraEnergyEq.ResumeLayout(False)
        Me.fraEnergyEq.PerformLayout()
        Me.fraSBOptions.ResumeLayout(False)
        Me.fraSBOptions.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.RUSLEBox.ResumeLayout(False)
        Me.GrpBx_RUSLE_Gaps.ResumeLayout(False)
        Me.GrpBx_RUSLE_Gaps.PerformLayout()
        Me.Grp_RUSLE_Missing.ResumeLayout(False)
        Me.Grp_RUSLE_Missing.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Other_Box.ResumeLayout(False)
        Me.Other_Box.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Grp_Other_Intens_Btns.ResumeLayout(False)
        Me.Grp_Other_Intens_Btns.PerformLayout()
        Me.Grp_Omit_Opts.ResumeLayout(False)
        Me.Grp_Omit_Opts.PerformLayout()
        Me.fraMissingDays.ResumeLayout(False)
        Me.fraMissingDays.PerformLayout()
        Me.SWAT_Box.ResumeLayout(False)
        Me.SWAT_Box.PerformLayout()
        Me.AGNPS_Box.ResumeLayout(False)
        Me.AGNPS_Box.PerformLayout()
        Me.ExG_Box.ResumeLayout(False)
        Me.ExG_Box.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.NewGBox.ResumeLayout(False)
        Me.NewGBox.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.FixInt_Box.ResumeLayout(False)
        Me.FixInt_Box.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
