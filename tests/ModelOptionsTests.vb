''' <summary>
''' Drives the WEPP, SWAT and AnnAGNPS output options through the form and checks the files each
''' writes for the three-storm input. Each test starts with RusleTests.SetUp, which restarts the
''' form, ticks one model and names a fresh output file. The test then opens that model's options
''' box, confirms it and presses Process Data. Later steps in a test reuse the same form, so
''' settings made earlier, such as the SWAT missing days, carry into them.
''' </summary>
Public Class ModelOptionsTests

    <Fact>
    Public Sub WeppFileHasStormRowsAndZeroRowsBetween()
        RusleTests.SetUp(RusleTests.ThreeStorms, 1)
        Dim f = MainForm()
        f._cmdOutputOptions_1.PerformClick()
        f.RadioButton1.Checked = True
        f.cmd_WEPP_OK.PerformClick()
        Assert.False(f.WEPP_Box.Visible)
        Press(f.cmdProcessData)
        ' The first three lines come before the daily rows and are skipped.
        Dim rows = File.ReadAllLines(f._txtOutputFile_1.Text).Skip(3).ToList()
        ' One row a day from 3/1 through 7/4; the storm days carry depth, duration, TP and IP.
        Assert.Equal(126, rows.Count)
        Assert.Matches("^01 03 01   0\.70    1\.25    0\.\d{3}   \d+\.\d\d", rows(0))
        ' rows(19) is 3/20, the second storm: 0.05 + 0.05 + 0.10 = 0.20 in.
        Assert.Matches("^20 03 01   0\.20    0\.\d\d    0\.\d{3}   \d+\.\d\d", rows(19))
        ' The July 4 storm: 0.50 + 0.25 + 0.05 = 0.80 in.
        Assert.Matches("^04 07 01   0\.80 ", rows(125))
        Assert.Equal("02 03 01   0       0       0       0", rows(1).TrimEnd())
        ' Only the three storm days carry values; every other row is zero padding.
        Assert.Equal(3, rows.Where(Function(r) Not r.EndsWith("   0       0       0       0       ")).Count())

        ' With the first-record option the first record is dropped and its day written once.
        RIST.FileTypeData(1, 16) = 1
        Press(f.cmdProcessData)
        rows = File.ReadAllLines(f._txtOutputFile_1.Text).Skip(3).ToList()
        Assert.Equal(126, rows.Count)
        ' Without 3/1's first 0.10 in record, 0.60 remains. The count stays 126 because the day is
        ' still written.
        Assert.Matches("^01 03 01   0\.60 ", rows(0))
    End Sub

    <Fact>
    Public Sub SwatFilePadsFromStartDayAndMarksMissingDays()
        RusleTests.SetUp(RusleTests.ThreeStorms, 3)
        Dim f = MainForm()
        f._cmdOutputOptions_3.PerformClick()
        f._optStartDay_1.Checked = True
        ' A start day of 2/26 puts three zero rows before March, and the period 3/1 to 3/11 adds
        ' eleven days to the missing list.
        f.DateTimePicker1.Value = #2/26/2001#
        f.DateTimePicker2.Value = #3/1/2001#
        f.DateTimePicker3.Value = #3/11/2001#
        f.cmdAddPeriod.PerformClick()
        ' Removing items 1 to 9 leaves indexes 0 and 10, 3/1 and 3/11, as the days the output
        ' marks -99.0.
        For i = 1 To 9 : f.lstMissingDays.SetSelected(i, True) : Next
        f.cmdRemoveDays.PerformClick()
        f.cmd_SWAT_OK.PerformClick()
        Press(f.cmdProcessData)
        ' Five lines come before the daily rows.
        Dim rows = File.ReadAllLines(f._txtOutputFile_3.Text).Skip(5).ToList()
        Assert.Equal({" 2/26/2001   0", " 2/27/2001   0", " 2/28/2001   0", " 3/ 1/2001   -99.0", " 3/ 2/2001   0"}, rows.Take(5))
        ' rows(13) is 3/11: three padding days plus the ten days after 3/1.
        Assert.Equal(" 3/11/2001   -99.0", rows(13))
        Assert.Equal(" 3/20/2001   0.20", rows(22))
        Assert.Equal(" 7/ 4/2001   0.80", rows.Last())

        ' A start day on the first storm's day adds no zero row for it.
        f._cmdOutputOptions_3.PerformClick()
        ' The missing-day list is still set, so 3/1 shows -99.0 even though a storm fell that day.
        f.DateTimePicker1.Value = #3/1/2001#
        f.cmd_SWAT_OK.PerformClick()
        Press(f.cmdProcessData)
        rows = File.ReadAllLines(f._txtOutputFile_3.Text).Skip(5).ToList()
        Assert.Equal({" 3/ 1/2001   -99.0", " 3/ 2/2001   0"}, rows.Take(2))
        ' 126 rows again, 3/1 through 7/4, as in the WEPP file.
        Assert.Equal(126, rows.Count)

        ' Storms before 1930 keep their century.
        f.txtFileDirName.Text = TempFile(RusleTests.ThreeStorms.Select(Function(r) r.Replace("2001", "1925")).ToArray())
        f._cmdOutputOptions_3.PerformClick()
        ' With _optStartDay_0 the rows begin on the first storm day, 3/1/1925, not on the picked
        ' date.
        f._optStartDay_0.Checked = True
        f.cmd_SWAT_OK.PerformClick()
        Press(f.cmdProcessData)
        rows = File.ReadAllLines(f._txtOutputFile_3.Text).Skip(5).ToList()
        Assert.Equal({" 3/ 1/1925   0.70", " 7/ 4/1925   0.80"}, {rows.First(), rows.Last()})
    End Sub

    <Fact>
    Public Sub AnnagnpsFileHasDayRowsAndClimateStationFile()
        RusleTests.SetUp(RusleTests.ThreeStorms, 4)
        Dim f = MainForm()
        ' GetTempFileName creates an empty file, which is given as the station file through the
        ' file dialog.
        Dim station As String = Path.GetTempFileName()
        f._cmdOutputOptions_4.PerformClick()
        f.Chk_Clim_Sta_AGNPS.Checked = True
        ' Press answers the open-file dialog with the station path.
        Press(f.Btn_Select_Clim_Sta, pick:=station)
        f.Txt_Clim_Sta_desc.Focus()
        f.Txt_Clim_Sta_desc.Text = "Plot 4, north"
        ' Focus moves from the description box to OK before the click, as it does when a user
        ' clicks.
        f.cmd_AnnAGNPS_OK.Focus()
        f.cmd_AnnAGNPS_OK.PerformClick()
        Press(f.cmdProcessData)
        Dim rows = File.ReadAllLines(f._txtOutputFile_4.Text)
        ' 127 lines: one line before the days, then the 126 days from 3/1 to 7/4.
        Assert.Equal(127, rows.Length)
        Assert.Equal("3,1,2001,,,0.700,,,,,,,,,5.9540, 0", rows(1))
        ' A dry day has depth 0, and a field stays empty where the storm day carries 5.9540.
        Assert.Equal("3,2,2001,,,0,,,,,,,,,, 0", rows(2))
        Assert.StartsWith("7,4,2001,,,0.800,", rows.Last())
        Dim lines = File.ReadAllLines(station)
        Assert.Equal(2, lines.Length)
        ' The comma in the description is written as a semicolon, so the comma-separated line
        ' keeps its field count.
        Assert.Equal("5.50, 0,Plot 4; north,,,,,,,,,,,,,,,,,,,,,", lines(1))
    End Sub

End Class
