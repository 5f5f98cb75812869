Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblOutputUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutputUnits.Location = New System.Drawing.Point(159, 323)
        Me.lblOutputUnits.Name = "lblOutputUnits"
        Me.lblOutputUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutputUnits.Size = New System.Drawing.Size(80, 13)
        Me.lblOutputUnits.TabIndex = 14
        Me.lblOutputUnits.Text = "Output units:"
        Me.lblOutputFileName.AutoSize = True
        Me.lblOutputFileName.BackColor = System.Drawing.Color.SeaGreen
        Me.lblOutputFileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOutputFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputFileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOutputFileName.Location = New System.Drawing.Point(127, 27)
        Me.lblOutputFileName.Name = "lblOutputFileName"
        Me.lblOutputFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOutputFileName.Size = New System.Drawing.Size(65, 13)
        Me.lblOutputFileName.TabIndex = 13
        Me.lblOutputFileName.Text = "File name:"
        Me.StatusBar1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(890, 22)
        Me.StatusBar1.TabIndex = 17
        Me.StatusBar1.Text = "RIST"
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(96, 22)
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar1.Location = New System.Drawing.Point(702, 41)
        Me.ProgressBar1.Maximum = 252
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(163, 13)
        Me.ProgressBar1.TabIndex = 15
        Me.ProgressBar1.Visible = False
        Me.cmdAbout.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdAbout.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAbout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAbout.Location = New System.Drawing.Point(287, 481)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAbout.Size = New System.Drawing.Size(127, 37)
        Me.cmdAbout.TabIndex = 9
        Me.cmdAbout.Text = "About RIST"
        Me.cmdAbout.UseVisualStyleBackColor = False
        Me.cmdExit.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(584, 481)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(127, 37)
        Me.cmdExit.TabIndex = 10
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        Me.cmdProcessData.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdProcessData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdProcessData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcessData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProcessData.Location = New System.Drawing.Point(156, 480)
        Me.cmdProcessData.Name = "cmdProcessData"
        Me.cmdProcessData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdProcessData.Size = New System.Drawing.Size(127, 37)
        Me.cmdProcessData.TabIndex = 3
        Me.cmdProcessData.Text = "Process Data"
        Me.cmdProcessData.UseVisualStyleBackColor = False
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.SeaGreen
        Me.lblTitle.Location = New System.Drawing.Point(12, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTitle.Size = New System.Drawing.Size(374, 23)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Rainfall Intensity Summarization Tool"
        Me.OpenFileDialog1.CheckFileExists = False
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(156, 77)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 381)
        Me.TabControl1.TabIndex = 18
        Me.TabPage1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage1.Controls.Add(Me.fraInputOptions)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(552, 352)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Input Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage2.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TabPage2.Controls.Add(Me.fraOutputOptions)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(552, 352)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Output Options"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.cmdOK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(323, 438)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(109, 34)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.Text = "START"
        Me.cmdOK.UseVisualStyleBackColor = False
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label3.Location = New System.Drawing.Point(190, 404)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(331, 15)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "http://www.rainfall-tool.example/docs"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label12.Location = New System.Drawing.Point(391, 245)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(178, 16)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "jane.doe@rainfall-tool.example"
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(182, 247)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(149, 14)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Scientist:  Dr. Jane Doe"
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(187, 374)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(131, 14)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Visit the RIST website:"
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(226, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(291, 70)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Developed at the Example Soil Lab" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Exampleville" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example Agency" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example Institute" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblDevDate.AutoSize = True
        Me.lblDevDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDevDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDevDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDevDate.Location = New System.Drawing.Point(398, 122)
        Me.lblDevDate.Name = "lblDevDate"
        Me.lblDevDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDevDate.Size = New System.Drawing.Size(84, 15)
        Me.lblDevDate.TabIndex = 22
        Me.lblDevDate.Text = "October 2019"
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(234, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Version 3.99"
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.cmdOK)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblDevDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(60, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(775, 483)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label25.Location = New System.Drawing.Point(146, 25)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(458, 58)
        Me.Label25.TabIndex = 37
        Me.Label25.Text = "RIST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Rainfall Intensity Summarization Tool)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(196, 288)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(387, 56)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Programmer (Version 3.70 and later): " & " John Smith, Example Lab   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programmers (Previous Versions): " & " John Smith, Alex Brown, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chris Green, Pat White"
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(671, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(96, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 35
        Me.PictureBox2.TabStop = False
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        Me.cmd_WEPP_OK.BackColor = System.Drawing.Color.SeaGreen
        Me.cmd_WEPP_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_WEPP_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_WEPP_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_WEPP_OK.Location = New System.Drawing.Point(340, 391)
        Me.cmd_WEPP_OK.Name = "cmd_WEPP_OK"
        Me.cmd_WEPP_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_WEPP_OK.Size = New System.Drawing.Size(85, 31)
        Me.cmd_WEPP_OK.TabIndex = 42
        Me.cmd_WEPP_OK.Text = "OK"
        Me.cmd_WEPP_OK.UseVisualStyleBackColor = False
        Me.lblBkpt.AutoSize = True
        Me.lblBkpt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblBkpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBkpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBkpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBkpt.Location = New System.Drawing.Point(144, 296)
        Me.lblBkpt.Name = "lblBkpt"
        Me.lblBkpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBkpt.Size = New System.Drawing.Size(371, 28)
        Me.lblBkpt.TabIndex = 41
        Me.lblBkpt.Text = "RIST calculates and outputs number of breakpoints (maximum 50) and daily " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "breakpoints containing time after midnig" & _
            "ht and cumulative precipitation."
        Me.lblNonBkpt.AutoSize = True
        Me.lblNonBkpt.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblNonBkpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNonBkpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNonBkpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNonBkpt.Location = New System.Drawing.Point(144, 208)
        Me.lblNonBkpt.Name = "lblNonBkpt"
        Me.lblNonBkpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNonBkpt.Size = New System.Drawing.Size(405, 28)
        Me.lblNonBkpt.TabIndex = 40
        Me.lblNonBkpt.Text = "RIST calculates and outputs daily precipitation, storm duration, ratio of time to " & _
            "peak " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to rainfall duration, and ratio of maximum intensity to average rainfall intens" & _
            "ity."
        Me.lblWEPPIntro.AutoSize = True
        Me.lblWEPPIntro.BackColor = System.Drawing.Color.Tan
        Me.lblWEPPIntro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWEPPIntro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWEPPIntro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWEPPIntro.Location = New System.Drawing.Point(141, 66)
        Me.lblWEPPIntro.Name = "lblWEPPIntro"
        Me.lblWEPPIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWEPPIntro.Size = New System.Drawing.Size(383, 84)
        Me.lblWEPPIntro.TabIndex = 36
        Me.lblWEPPIntro.Text = resources.GetString("lblWEPPIntro.Text")
        Me.WEPP_Box.Controls.Add(Me.RadioButton2)
        Me.WEPP_Box.Controls.Add(Me.RadioButton1)
        Me.WEPP_Box.Controls.Add(Me.cmd_WEPP_OK)
        Me.WEPP_Box.Controls.Add(Me.lblBkpt)
        Me.WEPP_Box.Controls.Add(Me.lblNonBkpt)
        Me.WEPP_Box.Controls.Add(Me.lblWEPPIntro)
        Me.WEPP_Box.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WEPP_Box.ForeColor = System.Drawing.Color.Black
        Me.WEPP_Box.Location = New System.Drawing.Point(51, 68)
        Me.WEPP_Box.Name = "WEPP_Box"
        Me.WEPP_Box.Size = New System.Drawing.Size(781, 482)
        Me.WEPP_Box.TabIndex = 43
        Me.WEPP_Box.TabStop = False
        Me.WEPP_Box.Text = "WEPP Options"
        Me.WEPP_Box.Visible = False
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(147, 258)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(95, 20)
        Me.RadioButton2.TabIndex = 44
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Breakpoint"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(147, 177)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(124, 20)
        Me.RadioButton1.TabIndex = 43
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Non-Breakpoint"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RUSLE_OK.BackColor = System.Drawing.Color.SeaGreen
        Me.RUSLE_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.RUSLE_OK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RUSLE_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RUSLE_OK.Location = New System.Drawing.Point(336, 519)
        Me.RUSLE_OK.Name = "RUSLE_OK"
        Me.RUSLE_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RUSLE_OK.Size = New System.Drawing.Size(85, 31)
        Me.RUSLE_OK.TabIndex = 46
        Me.RUSLE_OK.Text = "OK"
        Me.RUSLE_OK.UseVisualStyleBackColor = False
        Me.fraEnergyEq.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.fraEnergyEq.Controls.Add(Me.Label13)
        Me.fraEnergyEq.Controls.Add(Me.Label14)
        Me.fraEnergyEq.Controls.Add(Me.Label15)
        Me.fraEnergyEq.Controls.Add(Me._optEquation_2)
        Me.fraEnergyEq.Controls.Add(Me._optEquation_1)
        Me.fraEnergyEq.Controls.Add(Me._optEquation_0)
        Me.fraEnergyEq.Controls.Add(Me.lblIntensityLimit)
        Me.fraEnergyEq.Controls.Add(Me.lblEqNotes)
        Me.fraEnergyEq.Controls.Add(Me.lblSelectEq)
        Me.fraEnergyEq.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraEnergyEq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraEnergyEq.Location = New System.Drawing.Point(75, 352)
        Me.fraEnergyEq.Name = "fraEnergyEq"
        Me.fraEnergyEq.Padding = New System.Windows.Forms.Padding(0)
        Me.fraEnergyEq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEnergyEq.Size = New System.Drawing.Size(629, 164)
        Me.fraEnergyEq.TabIndex = 44
        Me.fraEnergyEq.TabStop = False
        Me.fraEnergyEq.Text = "Energy Equations"
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(356, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 28)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Laws and Parsons, 1943 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Agriculture Handbook 537)"
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(356, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 14)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Brown and Foster, 1987"
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(356, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 14)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "McGregor et al., 1995"
        Me._optEquation_2.AutoSize = True
        Me._optEquation_2.BackColor = System.Drawing.Color.MediumSeaGreen
        Me._optEquation_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEquation_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optEquation_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optEquation_2.Location = New System.Drawing.Point(8, 66)
        Me._optEquation_2.Name = "_optEquation_2"
        Me._optEquation_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEquation_2.Size = New System.Drawing.Size(14, 13)
        Me._optEquation_2.TabIndex = 20
        Me._optEquation_2.TabStop = True
        Me._optEquation_2.UseVisualStyleBackColor = False
        Me._optEquation_1.AutoSize = True
        Me._optEquation_1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me._optEquation_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEquation_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optEquation_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optEquation_1.Location = New System.Drawing.Point(8, 115)
        Me._optEquation_1.Name = "_optEquation_1"
        Me._optEquation_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEquation_1.Size = New System.Drawing.Size(14, 13)
        Me._optEquation_1.TabIndex = 17
        Me._optEquation_1.TabStop = True
        Me._optEquation_1.UseVisualStyleBackColor = False
        Me._optEquation_0.AutoSize = True
        Me._optEquation_0.BackColor = System.Drawing.Color.MediumSeaGreen
        Me._optEquation_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optEquation_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optEquation_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optEquation_0.Location = New System.Drawing.Point(8, 90)
        Me._optEquation_0.Name = "_optEquation_0"
        Me._optEquation_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optEquation_0.Size = New System.Drawing.Size(14, 13)
        Me._optEquation_0.TabIndex = 16
        Me._optEquation_0.TabStop = True
        Me._optEquation_0.UseVisualStyleBackColor = False
        Me.lblIntensityLimit.AutoSize = True
        Me.lblIntensityLimit.BackColor = System.Drawing.Color.PaleGreen
        Me.lblIntensityLimit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIntensityLimit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntensityLimit.ForeColor = System.Drawing.Color.Crimson
        Me.lblIntensityLimit.Location = New System.Drawing.Point(8, 142)
        Me.lblIntensityLimit.Name = "lblIntensityLimit"
        Me.lblIntensityLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIntensityLimit.Size = New System.Drawing.Size(463, 14)
        Me.lblIntensityLimit.TabIndex = 19
        Me.lblIntensityLimit.Text = "A limit of 3 in/hr (76.2 mm/hr) is imposed on intensity if the Laws and Parsons equa" & _
            "tion is used."
        Me.lblEqNotes.AutoSize = True
        Me.lblEqNotes.BackColor = System.Drawing.SystemColors.Control
        Me.lblEqNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEqNotes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEqNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblEqNotes.Location = New System.Drawing.Point(12, 42)
        Me.lblEqNotes.Name = "lblEqNotes"
        Me.lblEqNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEqNotes.Size = New System.Drawing.Size(186, 14)
        Me.lblEqNotes.TabIndex = 10
        Me.lblEqNotes.Text = "e = kinetic energy, i = rainfall intensity"
        Me.lblSelectEq.AutoSize = True
        Me.lblSelectEq.BackColor = System.Drawing.Color.Wheat
        Me.lblSelectEq.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelectEq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectEq.ForeColor = System.Drawing.Color.Black
        Me.lblSelectEq.Location = New System.Drawing.Point(12, 21)
        Me.lblSelectEq.Name = "lblSelectEq"
        Me.lblSelectEq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelectEq.Size = New System.Drawing.Size(302, 14)
        Me.lblSelectEq.TabIndex = 11
        Me.lblSelectEq.Text = "Select an energy equation to use for data processing."
        Me.fraSBOptions.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.fraSBOptions.Controls.Add(Me.GroupBox10)
        Me.fraSBOptions.Controls.Add(Me.GroupBox8)
        Me.fraSBOptions.Controls.Add(Me.Txt_Dur_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Lbl_Units_Dur_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Chk_DUR_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Txt_Intens_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Lbl_units_intens_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Chk_Intens_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Chk_Prec_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.Txt_Prec_T_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.LblPrecUnits_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.txtSBHours)
        Me.fraSBOptions.Controls.Add(Me.txtSBPrecip)
        Me.fraSBOptions.Controls.Add(Me._optRUSLEStorms_1)
        Me.fraSBOptions.Controls.Add(Me._optRUSLEStorms_0)
        Me.fraSBOptions.Controls.Add(Me.lblBreak)
        Me.fraSBOptions.Controls.Add(Me.lblOfPrecip)
        Me.fraSBOptions.Controls.Add(Me.lblSBUnits_RUSLE)
        Me.fraSBOptions.Controls.Add(Me.lblWith)
        Me.fraSBOptions.Controls.Add(Me.lblSBValues)
        Me.fraSBOptions.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSBOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraSBOptions.Location = New System.Drawing.Point(8, 78)
        Me.fraSBOptions.Name = "fraSBOptions"
        Me.fraSBOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.fraSBOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSBOptions.Size = New System.Drawing.Size(552, 269)
        Me.fraSBOptions.TabIndex = 45
        Me.fraSBOptions.TabStop = False
        Me.fraSBOptions.Text = "Storm Break and Omission Options"
        Me.GroupBox10.Controls.Add(Me.Rbtn_RUSLE_10)
        Me.GroupBox10.Controls.Add(Me.Rbtn_RUSLE_60)
        Me.GroupBox10.Controls.Add(Me.Rbtn_RUSLE_30)
        Me.GroupBox10.Controls.Add(Me.Rbtn_RUSLE_15)
        Me.GroupBox10.Controls.Add(Me.Rbtn_RUSLE_5)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(62, 139)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(231, 34)
        Me.GroupBox10.TabIndex = 85
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "For Intensity Interval (Minutes)"
        Me.Rbtn_RUSLE_10.AutoSize = True
        Me.Rbtn_RUSLE_10.Location = New System.Drawing.Point(41, 14)
        Me.Rbtn_RUSLE_10.Name = "Rbtn_RUSLE_10"
        Me.Rbtn_RUSLE_10.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_RUSLE_10.TabIndex = 6
        Me.Rbtn_RUSLE_10.TabStop = True
        Me.Rbtn_RUSLE_10.Text = "10"
        Me.Rbtn_RUSLE_10.UseVisualStyleBackColor = True
        Me.Rbtn_RUSLE_60.AutoSize = True
        Me.Rbtn_RUSLE_60.Location = New System.Drawing.Point(183, 14)
        Me.Rbtn_RUSLE_60.Name = "Rbtn_RUSLE_60"
        Me.Rbtn_RUSLE_60.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_RUSLE_60.TabIndex = 5
        Me.Rbtn_RUSLE_60.TabStop = True
        Me.Rbtn_RUSLE_60.Text = "60"
        Me.Rbtn_RUSLE_60.UseVisualStyleBackColor = True
        Me.Rbtn_RUSLE_30.AutoSize = True
        Me.Rbtn_RUSLE_30.Location = New System.Drawing.Point(134, 14)
        Me.Rbtn_RUSLE_30.Name = "Rbtn_RUSLE_30"
        Me.Rbtn_RUSLE_30.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_RUSLE_30.TabIndex = 4
        Me.Rbtn_RUSLE_30.TabStop = True
        Me.Rbtn_RUSLE_30.Text = "30"
        Me.Rbtn_RUSLE_30.UseVisualStyleBackColor = True
        Me.Rbtn_RUSLE_15.AutoSize = True
        Me.Rbtn_RUSLE_15.Location = New System.Drawing.Point(86, 14)
        Me.Rbtn_RUSLE_15.Name = "Rbtn_RUSLE_15"
        Me.Rbtn_RUSLE_15.Size = New System.Drawing.Size(37, 18)
        Me.Rbtn_RUSLE_15.TabIndex = 2
        Me.Rbtn_RUSLE_15.TabStop = True
        Me.Rbtn_RUSLE_15.Text = "15"
        Me.Rbtn_RUSLE_15.UseVisualStyleBackColor = True
        Me.Rbtn_RUSLE_5.AutoSize = True
        Me.Rbtn_RUSLE_5.Location = New System.Drawing.Point(7, 14)
        Me.Rbtn_RUSLE_5.Name = "Rbtn_RUSLE_5"
        Me.Rbtn_RUSLE_5.Size = New System.Drawing.Size(31, 18)
        Me.Rbtn_RUSLE_5.TabIndex = 0
        Me.Rbtn_RUSLE_5.TabStop = True
        Me.Rbtn_RUSLE_5.Text = "5"
        Me.Rbtn_RUSLE_5.UseVisualStyleBackColor = True
        Me.GroupBox8.Controls.Add(Me.Rbtn_Omit_Any_RUSLE)
        Me.GroupBox8.Controls.Add(Me.Rbtn_Omit_All_RUSLE)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(317, 105)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(195, 74)
        Me.GroupBox8.TabIndex = 83
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Omit Storms Which Meet:"
        Me.Rbtn_Omit_Any_RUSLE.AutoSize = True
        Me.Rbtn_Omit_Any_RUSLE.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Rbtn_Omit_Any_RUSLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rbtn_Omit_Any_RUSLE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Omit_Any_RUSLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rbtn_Omit_Any_RUSLE.Location = New System.Drawing.Point(12, 48)
        Me.Rbtn_Omit_Any_RUSLE.Name = "Rbtn_Omit_Any_RUSLE"
        Me.Rbtn_Omit_Any_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rbtn_Omit_Any_RUSLE.Size = New System.Drawing.Size(154, 18)
        Me.Rbtn_Omit_Any_RUSLE.TabIndex = 55
        Me.Rbtn_Omit_Any_RUSLE.TabStop = True
        Me.Rbtn_Omit_Any_RUSLE.Text = "ANY Selected Condition"
        Me.Rbtn_Omit_Any_RUSLE.UseVisualStyleBackColor = False
        Me.Rbtn_Omit_All_RUSLE.AutoSize = True
        Me.Rbtn_Omit_All_RUSLE.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Rbtn_Omit_All_RUSLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.Rbtn_Omit_All_RUSLE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Omit_All_RUSLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rbtn_Omit_All_RUSLE.Location = New System.Drawing.Point(12, 22)
        Me.Rbtn_Omit_All_RUSLE.Name = "Rbtn_Omit_All_RUSLE"
        Me.Rbtn_Omit_All_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Rbtn_Omit_All_RUSLE.Size = New System.Drawing.Size(161, 18)
        Me.Rbtn_Omit_All_RUSLE.TabIndex = 52
        Me.Rbtn_Omit_All_RUSLE.TabStop = True
        Me.Rbtn_Omit_All_RUSLE.Text = "ALL Selected Conditions"
        Me.Rbtn_Omit_All_RUSLE.UseVisualStyleBackColor = False
        Me.Txt_Dur_RUSLE.AcceptsReturn = True
        Me.Txt_Dur_RUSLE.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Dur_RUSLE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Dur_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Dur_RUSLE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Dur_RUSLE.Location = New System.Drawing.Point(205, 178)
        Me.Txt_Dur_RUSLE.MaxLength = 0
        Me.Txt_Dur_RUSLE.Name = "Txt_Dur_RUSLE"
        Me.Txt_Dur_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Dur_RUSLE.Size = New System.Drawing.Size(37, 20)
        Me.Txt_Dur_RUSLE.TabIndex = 24
        Me.Lbl_Units_Dur_RUSLE.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_Units_Dur_RUSLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Units_Dur_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Units_Dur_RUSLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_Units_Dur_RUSLE.Location = New System.Drawing.Point(248, 182)
        Me.Lbl_Units_Dur_RUSLE.Name = "Lbl_Units_Dur_RUSLE"
        Me.Lbl_Units_Dur_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Units_Dur_RUSLE.Size = New System.Drawing.Size(24, 13)
        Me.Lbl_Units_Dur_RUSLE.TabIndex = 23
        Me.Chk_DUR_RUSLE.AutoSize = True
        Me.Chk_DUR_RUSLE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_DUR_RUSLE.Location = New System.Drawing.Point(46, 179)
        Me.Chk_DUR_RUSLE.Name = "Chk_DUR_RUSLE"
        Me.Chk_DUR_RUSLE.Size = New System.Drawing.Size(133, 18)
        Me.Chk_DUR_RUSLE.TabIndex = 22
        Me.Chk_DUR_RUSLE.Text = "Duration Less Than"
        Me.Chk_DUR_RUSLE.UseVisualStyleBackColor = True
        Me.Txt_Intens_RUSLE.AcceptsReturn = True
        Me.Txt_Intens_RUSLE.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Intens_RUSLE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Intens_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Intens_RUSLE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Intens_RUSLE.Location = New System.Drawing.Point(205, 116)
        Me.Txt_Intens_RUSLE.MaxLength = 0
        Me.Txt_Intens_RUSLE.Name = "Txt_Intens_RUSLE"
        Me.Txt_Intens_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Intens_RUSLE.Size = New System.Drawing.Size(37, 20)
        Me.Txt_Intens_RUSLE.TabIndex = 21
        Me.Lbl_units_intens_RUSLE.BackColor = System.Drawing.SystemColors.Control
        Me.Lbl_units_intens_RUSLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_units_intens_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_units_intens_RUSLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_units_intens_RUSLE.Location = New System.Drawing.Point(248, 121)
        Me.Lbl_units_intens_RUSLE.Name = "Lbl_units_intens_RUSLE"
        Me.Lbl_units_intens_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_units_intens_RUSLE.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_units_intens_RUSLE.TabIndex = 20
        Me.Chk_Intens_RUSLE.AutoSize = True
        Me.Chk_Intens_RUSLE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Intens_RUSLE.Location = New System.Drawing.Point(46, 117)
        Me.Chk_Intens_RUSLE.Name = "Chk_Intens_RUSLE"
        Me.Chk_Intens_RUSLE.Size = New System.Drawing.Size(135, 18)
        Me.Chk_Intens_RUSLE.TabIndex = 19
        Me.Chk_Intens_RUSLE.Text = "Intensity Less Than"
        Me.Chk_Intens_RUSLE.UseVisualStyleBackColor = True
        Me.Chk_Prec_RUSLE.AutoSize = True
        Me.Chk_Prec_RUSLE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Prec_RUSLE.Location = New System.Drawing.Point(46, 95)
        Me.Chk_Prec_RUSLE.Name = "Chk_Prec_RUSLE"
        Me.Chk_Prec_RUSLE.Size = New System.Drawing.Size(156, 18)
        Me.Chk_Prec_RUSLE.TabIndex = 18
        Me.Chk_Prec_RUSLE.Text = "Precipitation Less Than"
        Me.Chk_Prec_RUSLE.UseVisualStyleBackColor = True
        Me.Txt_Prec_T_RUSLE.AcceptsReturn = True
        Me.Txt_Prec_T_RUSLE.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_Prec_T_RUSLE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Prec_T_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Prec_T_RUSLE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Prec_T_RUSLE.Location = New System.Drawing.Point(205, 91)
        Me.Txt_Prec_T_RUSLE.MaxLength = 0
        Me.Txt_Prec_T_RUSLE.Name = "Txt_Prec_T_RUSLE"
        Me.Txt_Prec_T_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Prec_T_RUSLE.Size = New System.Drawing.Size(37, 20)
        Me.Txt_Prec_T_RUSLE.TabIndex = 17
        Me.LblPrecUnits_RUSLE.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrecUnits_RUSLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPrecUnits_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrecUnits_RUSLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrecUnits_RUSLE.Location = New System.Drawing.Point(248, 94)
        Me.LblPrecUnits_RUSLE.Name = "LblPrecUnits_RUSLE"
        Me.LblPrecUnits_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPrecUnits_RUSLE.Size = New System.Drawing.Size(24, 13)
        Me.LblPrecUnits_RUSLE.TabIndex = 16
        Me.txtSBHours.AcceptsReturn = True
        Me.txtSBHours.BackColor = System.Drawing.SystemColors.Window
        Me.txtSBHours.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSBHours.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBHours.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSBHours.Location = New System.Drawing.Point(141, 242)
        Me.txtSBHours.MaxLength = 0
        Me.txtSBHours.Name = "txtSBHours"
        Me.txtSBHours.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSBHours.Size = New System.Drawing.Size(37, 20)
        Me.txtSBHours.TabIndex = 14
        Me.txtSBPrecip.AcceptsReturn = True
        Me.txtSBPrecip.BackColor = System.Drawing.SystemColors.Window
        Me.txtSBPrecip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSBPrecip.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBPrecip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSBPrecip.Location = New System.Drawing.Point(344, 241)
        Me.txtSBPrecip.MaxLength = 0
        Me.txtSBPrecip.Name = "txtSBPrecip"
        Me.txtSBPrecip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSBPrecip.Size = New System.Drawing.Size(43, 20)
        Me.txtSBPrecip.TabIndex = 15
        Me._optRUSLEStorms_1.AutoSize = True
        Me._optRUSLEStorms_1.BackColor = System.Drawing.Color.PaleGreen
        Me._optRUSLEStorms_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRUSLEStorms_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optRUSLEStorms_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRUSLEStorms_1.Location = New System.Drawing.Point(11, 57)
        Me._optRUSLEStorms_1.Name = "_optRUSLEStorms_1"
        Me._optRUSLEStorms_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRUSLEStorms_1.Size = New System.Drawing.Size(283, 18)
        Me._optRUSLEStorms_1.TabIndex = 13
        Me._optRUSLEStorms_1.TabStop = True
        Me._optRUSLEStorms_1.Text = "Omit storms which meet the following criteria:"
        Me._optRUSLEStorms_1.UseVisualStyleBackColor = False
        Me._optRUSLEStorms_0.AutoSize = True
        Me._optRUSLEStorms_0.BackColor = System.Drawing.Color.PaleGreen
        Me._optRUSLEStorms_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optRUSLEStorms_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optRUSLEStorms_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optRUSLEStorms_0.Location = New System.Drawing.Point(12, 19)
        Me._optRUSLEStorms_0.Name = "_optRUSLEStorms_0"
        Me._optRUSLEStorms_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optRUSLEStorms_0.Size = New System.Drawing.Size(124, 18)
        Me._optRUSLEStorms_0.TabIndex = 12
        Me._optRUSLEStorms_0.TabStop = True
        Me._optRUSLEStorms_0.Text = "Include all storms"
        Me._optRUSLEStorms_0.UseVisualStyleBackColor = False
        Me.lblBreak.AutoSize = True
        Me.lblBreak.BackColor = System.Drawing.Color.Wheat
        Me.lblBreak.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBreak.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBreak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBreak.Location = New System.Drawing.Point(12, 245)
        Me.lblBreak.Name = "lblBreak"
        Me.lblBreak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBreak.Size = New System.Drawing.Size(112, 14)
        Me.lblBreak.TabIndex = 9
        Me.lblBreak.Text = "Break storms after"
        Me.lblOfPrecip.AutoSize = True
        Me.lblOfPrecip.BackColor = System.Drawing.Color.Wheat
        Me.lblOfPrecip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOfPrecip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOfPrecip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOfPrecip.Location = New System.Drawing.Point(429, 244)
        Me.lblOfPrecip.Name = "lblOfPrecip"
        Me.lblOfPrecip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOfPrecip.Size = New System.Drawing.Size(90, 14)
        Me.lblOfPrecip.TabIndex = 6
        Me.lblOfPrecip.Text = "of precipitation"
        Me.lblSBUnits_RUSLE.BackColor = System.Drawing.SystemColors.Control
        Me.lblSBUnits_RUSLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSBUnits_RUSLE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSBUnits_RUSLE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSBUnits_RUSLE.Location = New System.Drawing.Point(393, 244)
        Me.lblSBUnits_RUSLE.Name = "lblSBUnits_RUSLE"
        Me.lblSBUnits_RUSLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSBUnits_RUSLE.Size = New System.Drawing.Size(24, 13)
        Me.lblSBUnits_RUSLE.TabIndex = 7
        Me.lblWith.AutoSize = True
        Me.lblWith.BackColor = System.Drawing.Color.Wheat
        Me.lblWith.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWith.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWith.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWith.Location = New System.Drawing.Point(197, 244)
        Me.lblWith.Name = "lblWith"
        Me.lblWith.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWith.Size = New System.Drawing.Size(121, 14)
        Me.lblWith.TabIndex = 8
        Me.lblWith.Text = "hours with less than"
        Me.lblSBValues.AutoSize = True
        Me.lblSBValues.BackColor = System.Drawing.Color.Wheat
        Me.lblSBValues.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSBValues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSBValues.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSBValues.Location = New System.Drawing.Point(12, 203)
        Me.lblSBValues.Name = "lblSBValues"
        Me.lblSBValues.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSBValues.Size = New System.Drawing.Size(531, 28)
        Me.lblSBValues.TabIndex = 5
        Me.lblSBValues.Text = "By default, RUSLE breaks storms after 6 hours with less than 0.05 in (1.27 mm) of " & _
            "precipitation.  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RIST allows these values to be modified as needed."
        Me.Cmd_lst_Missing.AutoSize = True
        Me.Cmd_lst_Missing.BackColor = System.Drawing.Color.DarkKhaki
        Me.Cmd_lst_Missing.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_lst_Missing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_lst_Missing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_lst_Missing.Location = New System.Drawing.Point(13, 30)
        Me.Cmd_lst_Missing.Name = "Cmd_lst_Missing"
        Me.Cmd_lst_Missing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_lst_Missing.Size = New System.Drawing.Size(170, 31)
        Me.Cmd_lst_Missing.TabIndex = 84
        Me.Cmd_lst_Missing.Text = "List Missing Days"
        Me.Cmd_lst_Missing.UseVisualStyleBackColor = False
        Me.RUSLEBox.Controls.Add(Me.GrpBx_RUSLE_Gaps)
        Me.RUSLEBox.Controls.Add(Me.GroupBox9)
        Me.RUSLEBox.Controls.Add(Me.GroupBox7)
        Me.RUSLEBox.Controls.Add(Me.RUSLE_OK)
        Me.RUSLEBox.Controls.Add(Me.fraEnergyEq)
        Me.RUSLEBox.Controls.Add(Me.fraSBOptions)
        Me.RUSLEBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RUSLEBox.ForeColor = System.Drawing.Color.Black
        Me.RUSLEBox.Location = New System.Drawing.Point(56, 69)
        Me.RUSLEBox.Name = "RUSLEBox"
        Me.RUSLEBox.Size = New System.Drawing.Size(785, 555)
        Me.RUSLEBox.TabIndex = 47
        Me.RUSLEBox.TabStop = False
        Me.RUSLEBox.Text = "RUSLE Options"
        Me.RUSLEBox.Visible = False
        Me.GrpBx_RUSLE_Gaps.Controls.Add(Me.Btn_Save_Missing)
        Me.GrpBx_RUSLE_Gaps.Controls.Add(Me.Grp_RUSLE_Missing)
        Me.GrpBx_RUSLE_Gaps.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBx_RUSLE_Gaps.ForeColor = System.Drawing.Color.Black
        Me.GrpBx_RUSLE_Gaps.Location = New System.Drawing.Point(42, 15)
        Me.GrpBx_RUSLE_Gaps.Name = "GrpBx_RUSLE_Gaps"
        Me.GrpBx_RUSLE_Gaps.Size = New System.Drawing.Size(673, 531)
        Me.GrpBx_RUSLE_Gaps.TabIndex = 182
        Me.GrpBx_RUSLE_Gaps.TabStop = False
        Me.GrpBx_RUSLE_Gaps.Text = "RUSLE Missing Days"
        Me.GrpBx_RUSLE_Gaps.Visible = False
        Me.Btn_Save_Missing.AutoSize = True
        Me.Btn_Save_Missing.BackColor = System.Drawing.Color.SeaGreen
        Me.Btn_Save_Missing.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Save_Missing.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save_Missing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Save_Missing.Location = New System.Drawing.Point(312, 422)
        Me.Btn_Save_Missing.Name = "Btn_Save_Missing"
        Me.Btn_Save_Missing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Save_Missing.Size = New System.Drawing.Size(91, 31)
        Me.Btn_Save_Missing.TabIndex = 65
        Me.Btn_Save_Missing.Text = "OK"
        Me.Btn_Save_Missing.UseVisualStyleBackColor = False
        Me.Grp_RUSLE_Missing.BackColor = System.Drawing.Color.SeaGreen
        Me.Grp_RUSLE_Missing.Controls.Add(Me.Btn_Imp_RUSLE_Missing)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.Btn_Clr_RUSLE_Missing)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.Label32)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.RUSLE_day_end)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.RUSLE_day_start)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.cmdAddRUSLEperiod)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.cmd_rem_rusle_days)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.Lst_RUSLE_Missing)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.Label30)
        Me.Grp_RUSLE_Missing.Controls.Add(Me.Label31)
        Me.Grp_RUSLE_Missing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_RUSLE_Missing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grp_RUSLE_Missing.Location = New System.Drawing.Point(120, 56)
        Me.Grp_RUSLE_Missing.Name = "Grp_RUSLE_Missing"
        Me.Grp_RUSLE_Missing.Padding = New System.Windows.Forms.Padding(0)
        Me.Grp_RUSLE_Missing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Grp_RUSLE_Missing.Size = New System.Drawing.Size(472, 360)
        Me.Grp_RUSLE_Missing.TabIndex = 63
        Me.Grp_RUSLE_Missing.TabStop = False
        Me.Grp_RUSLE_Missing.Text = "Days for which data are known to be missing"
        Me.Btn_Imp_RUSLE_Missing.AutoSize = True
        Me.Btn_Imp_RUSLE_Missing.BackColor = System.Drawing.Color.Tan
        Me.Btn_Imp_RUSLE_Missing.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Imp_RUSLE_Missing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imp_RUSLE_Missing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Imp_RUSLE_Missing.Location = New System.Drawing.Point(253, 304)
        Me.Btn_Imp_RUSLE_Missing.Name = "Btn_Imp_RUSLE_Missing"
        Me.Btn_Imp_RUSLE_Missing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Imp_RUSLE_Missing.Size = New System.Drawing.Size(187, 38)
        Me.Btn_Imp_RUSLE_Missing.TabIndex = 15
        Me.Btn_Imp_RUSLE_Missing.Text = "Import Missing Days from File"
        Me.Btn_Imp_RUSLE_Missing.UseVisualStyleBackColor = False
        Me.Btn_Clr_RUSLE_Missing.AutoSize = True
        Me.Btn_Clr_RUSLE_Missing.BackColor = System.Drawing.Color.Tan
        Me.Btn_Clr_RUSLE_Missing.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Clr_RUSLE_Missing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region
End Class
