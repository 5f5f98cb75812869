''' <summary>
''' Each test changes RIST.GAUGE through the form; the shipped file is put back afterwards.
''' </summary>
Public Class GaugeTests
    Inherits KeepsShippedFiles

    ''' <summary>
    ''' Opens New gauge and fills its name, tip value and the gauge reading as interval depths.
    ''' </summary>
    Private Shared Function NewGauge(ByVal name As String) As RIST.frmMain
        ' This is the shared running form, so a gauge finished here is seen by every later step of
        ' the same test.
        Dim f = MainForm()
        f.TabControl1.SelectedTab = f.TabPage1
        f.cmdNewGauge.PerformClick()
        f.txt_NewG_FileTypeName.Text = name
        f.txt_NewG_TipVal.Text = "0.01"
        f.cbo_NewG_ReadGauge.SelectedIndex = 1
        f.cbo_NewG_ValueType.SelectedIndex = 2
        Return f
    End Function

    ''' <summary>
    ''' Adds a fixed-column gauge whose date and time parts all read the first two columns.
    ''' </summary>
    Private Shared Function NewFixedGauge(ByVal name As String) As RIST.frmMain
        Dim f = NewGauge(name)
        ' Month is set here and the loop sets the other parts. Each built name must match a
        ' control in NewGBox, or Controls(...) returns Nothing and .Text throws.
        f.txt_NewG_Month_1st_col.Text = "1" : f.txt_NewG_Month_cols.Text = "2"
        For Each part In {"Day", "Year", "Hour", "Min"}
            f.NewGBox.Controls("txt_NewG_" & part & "_1st_col").Text = "1"
            f.NewGBox.Controls("txt_NewG_" & part & "_cols").Text = "2"
        Next
        ' Finishing saves the gauge, and callers expect it to be listed in cboInputFileType
        ' afterwards.
        f.cmd_NewG_Finished.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub NewDelimitedGaugeProcessesTheFileItDescribes()
        Dim f = NewGauge("SEMI")
        ' Four quarter-hour records of one storm, 0.10+0.20+0.30+0.10 = 0.70 in, the total checked
        ' in the report at the end.
        f.txtFileDirName.Text = TempFile("2001;3;1;10;00;0.10", "2001;3;1;10;15;0.20", "2001;3;1;10;30;0.30", "2001;3;1;10;45;0.10")
        ' Switching to delimited shows the delimiter boxes and the field preview list and hides
        ' the column-width boxes, as the next assertion checks.
        f.RadioButton4.PerformClick()
        Assert.True(f.Chk_SemiColon_1.Visible And f.ListView2.Visible And Not f.txt_NewG_Month_cols.Visible)
        f.Chk_SemiColon_1.Checked = True
        f.cmd_NewG_PreviewData.PerformClick()
        ' The preview splits the first record at semicolons into six cells, which shows the ticked
        ' delimiter is applied.
        Assert.Equal({"2001", "3", "1", "10", "00", "0.10"}, f.ListView2.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        ' A delimited gauge takes only a field number for each part. Year is field 1 here, unlike
        ' the CSV layout.
        f.txt_NewG_Year_1st_col.Text = "1" : f.txt_NewG_Month_1st_col.Text = "2" : f.txt_NewG_Day_1st_col.Text = "3"
        f.txt_NewG_Hour_1st_col.Text = "4" : f.txt_NewG_Min_1st_col.Text = "5" : f.txt_NewG_Gauge_1st_col.Text = "6"
        f.cmd_NewG_Finished.PerformClick()
        Assert.False(f.NewGBox.Visible)
        Assert.Equal("SEMI", f.cboInputFileType.Text)

        ' The input path is kept because SetUp restarts the form. The fresh form must then list
        ' the saved gauge at index 1, after CSV, which shows it reached the gauge file.
        Dim input As String = f.txtFileDirName.Text
        Dim outp As String = RusleTests.SetUp({}, 0)
        f = MainForm()
        f.txtFileDirName.Text = input
        f.cboInputFileType.SelectedIndex = 1
        Press(f.cmdProcessData)
        Assert.Contains("03/01/2001    0.70      0.83", File.ReadAllText(outp))
    End Sub

    <Fact>
    Public Sub EditedFixedGaugeReadsTheChangedColumn()
        Dim f = NewGauge("FIX")
        ' Fixed-width records: date 03012001, time 1000, seconds 00, then two value columns, the
        ' second twice the first.
        f.txtFileDirName.Text = TempFile("03012001 1000 00 0.10 0.20", "03012001 1015 00 0.20 0.40", "03012001 1030 00 0.30 0.60", "03012001 1045 00 0.10 0.20")
        f.cmd_NewG_PreviewData.PerformClick()
        Assert.StartsWith("03012001 1000 00 0.10 0.20" & vbCrLf, f.txt_NewG_PreviewPane.Text)
        ' Each entry is a part, its first column and its width. For example, "Gauge 18 4" reads
        ' 0.10 from characters 18 to 21, and "Year 5 4" reads 2001.
        For Each c In {"Month 1 2", "Day 3 2", "Year 5 4", "Hour 10 2", "Min 12 2", "Second 15 2", "Gauge 18 4"}
            Dim p = c.Split(" "c)
            f.NewGBox.Controls("txt_NewG_" & p(0) & "_1st_col").Text = p(1)
            f.NewGBox.Controls("txt_NewG_" & p(0) & "_cols").Text = p(2)
        Next
        f.cmd_NewG_Finished.PerformClick()

        ' Edit opens on the selected gauge, the one just finished, and shows its saved starting
        ' column.
        f.cmdEditGauge.PerformClick()
        Assert.Equal("18", f.txt_ExG_Gauge_1st_col.Text)
        ' Column 23 is the start of the second value column, 0.20 instead of 0.10, so the storm
        ' total doubles from 0.70 to 1.40.
        f.txt_ExG_Gauge_1st_col.Text = "23"
        f.cmd_ExG_Finished.PerformClick()
        Assert.False(f.ExG_Box.Visible)

        Dim input As String = f.txtFileDirName.Text
        Dim outp As String = RusleTests.SetUp({}, 0)
        f = MainForm()
        f.txtFileDirName.Text = input
        ' Index 1 is FIX, the only gauge added after CSV.
        f.cboInputFileType.SelectedIndex = 1
        Press(f.cmdProcessData)
        ' The second value column holds twice the first.
        Assert.Contains("03/01/2001    1.40      0.83", File.ReadAllText(outp))

        ' A delimited gauge edited after the comma one shows its own delimiter and no other.
        f = NewGauge("PIPE")
        ' A delimited gauge with the custom delimiter "|"; only the date and time fields are
        ' given.
        f.RadioButton4.PerformClick()
        f.Chk_Other_1.Checked = True
        f.Txt_Other_1.Text = "|"
        f.txt_NewG_Month_1st_col.Text = "1" : f.txt_NewG_Day_1st_col.Text = "2" : f.txt_NewG_Year_1st_col.Text = "3"
        f.txt_NewG_Hour_1st_col.Text = "4" : f.txt_NewG_Min_1st_col.Text = "5"
        f.cmd_NewG_Finished.PerformClick()
        ' Opening the edit box on CSV first loads comma settings into the edit controls. The gauge
        ' opened next is PIPE at index 2, after CSV and FIX.
        f.cboInputFileType.SelectedIndex = 0
        f.cmdEditGauge.PerformClick()
        f.cmd_ExG_Cancel.PerformClick()
        f.cboInputFileType.SelectedIndex = 2
        f.cmdEditGauge.PerformClick()
        Assert.True(f.Chk_Other_2.Checked And f.Txt_Other_2.Visible And f.Txt_Asc_2.Visible And Not f.Chk_Comma_2.Checked)
        ' "|" has character code 124, which is shown beside the custom delimiter.
        Assert.Equal("124", f.Txt_Asc_2.Text)
    End Sub

    <Fact>
    Public Sub DeletedGaugeIsGoneAfterFreshLoad()
        ' Adds GONE after the shipped CSV gauge; the restart then proves it was saved.
        Dim f = NewFixedGauge("GONE")
        Restart()
        Assert.Equal({"CSV", "GONE"}, MainForm().cboInputFileType.Items.Cast(Of String))
        MainForm().cboInputFileType.SelectedIndex = 0
        ' Deletes index 0, CSV, answering Yes to the confirmation.
        Press(MainForm().cmdDelGauge, "Yes")
        Restart()
        Assert.Equal({"GONE"}, MainForm().cboInputFileType.Items.Cast(Of String))

        ' The default gauge stays the default when a gauge before it is deleted.
        NewFixedGauge("KEEP")
        ' The list is now GONE, KEEP and MINE, and saving the options while MINE is selected
        ' stores it as the default.
        f = NewFixedGauge("MINE")
        Press(f.Cmd_Save_Current)
        ' Deleting GONE at index 0 moves MINE from index 2 to 1. The selection has to follow the
        ' name, not the old index.
        f.cboInputFileType.SelectedIndex = 0
        Press(f.cmdDelGauge, "Yes")
        Assert.Equal("MINE", f.cboInputFileType.Text)
        Restart()
        Assert.Equal("MINE", MainForm().cboInputFileType.Text)
    End Sub

    <Fact>
    Public Sub NameLongerThanEightCharactersIsRefused()
        Dim f = NewGauge("RAINGAUGE")
        Assert.Equal({"The gauge name must have 1 to 8 characters."}, Press(f.cmd_NewG_Finished))
        Assert.True(f.NewGBox.Visible)
        ' The refusal writes nothing: the gauge file still equals the bytes captured when the test
        ' began.
        Assert.Equal(shipped_gauges, File.ReadAllBytes(RIST.Gauge_file))
    End Sub

End Class
