''' <summary>
''' Checks the Other output options on storm input. These cover the storm-by-storm table with a
''' depth threshold, a storm crossing midnight into a leap day, fixed-interval totals from a chosen
''' start, the per-minute storm file, and refusal of a fractional interval. Each test calls
''' RusleTests.SetUp with model 2 ticked, sets the Other box and presses Process Data, then reads
''' the file named in _txtOutputFile_2 or the minute file. OneStorm is the first storm of the
''' three-storm input on its own: 0.70 in in four quarter-hour records.
''' </summary>
Public Class OtherOutputTests

    Shared ReadOnly OneStorm() As String = {"3,1,2001,10,0,0,0.10", "3,1,2001,10,15,0,0.20", "3,1,2001,10,30,0,0.30", "3,1,2001,10,45,0,0.10"}

    <Fact>
    Public Sub StormByStormTableHasRowPerKeptStormWithSixIntensities()
        RusleTests.SetUp(RusleTests.ThreeStorms, 2)
        Dim f = MainForm()
        f._cmdOutputOptions_2.PerformClick()
        ' This selects the storm table and leaves out storms whose depth is under 0.5 in.
        f._optOtherOutput_3.Checked = True
        f.Chk_Strm_T.Checked = True
        f.Chk_Omit_Prec_Other.Checked = True
        f.Txt_Strm_T_Other.Text = "0.5"
        f.cmd_other_OK.PerformClick()
        Press(f.cmdProcessData)
        ' Two lines before the rows are skipped, and each row is split on runs of spaces.
        Dim rows = File.ReadAllLines(f._txtOutputFile_2.Text).Skip(2).Select(Function(r) r.Split(" ".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)).ToList()
        ' The 3/20 storm, 0.20 in, is below the 0.5 in threshold.
        Assert.Equal({"1", "3"}, rows.Select(Function(r) r(1)))
        ' Gauge to depth is eleven fields, then a date, time and intensity for each of the six
        ' intervals, then the energy.
        Assert.All(rows, Sub(r) Assert.Equal(30, r.Length))
        Dim first = rows(0)
        ' Each interval's intensity sits every third field from index 13, after that interval's
        ' date and time.
        Assert.Equal({"3.6", "1.8", "1.2", "1.5", "1", "0.7"}, {first(13), first(16), first(19), first(22), first(25), first(28)})
    End Sub

    <Fact>
    Public Sub PeakAfterMidnightOfLeapFebruary28IsOnFebruary29()
        ' The records cross midnight, and the 0.40 in record at 00:05 on 2/29/2004 is the storm's
        ' peak.
        RusleTests.SetUp({"2,28,2004,23,50,0,0.05", "2,28,2004,23,55,0,0.05", "2,29,2004,0,5,0,0.40", "2,29,2004,0,10,0,0.05"}, 2)
        Dim f = MainForm()
        f._cmdOutputOptions_2.PerformClick()
        f._optOtherOutput_3.Checked = True
        f.cmd_other_OK.PerformClick()
        Press(f.cmdProcessData)
        ' The storm's row is the third line, after two lines of headings.
        Dim row = File.ReadAllLines(f._txtOutputFile_2.Text)(2)
        Assert.Contains("2/29/2004", row)
        Assert.DoesNotContain("3/1/2004", row)
    End Sub

    <Fact>
    Public Sub FixedIntervalTotalsStartAtChosenTime()
        RusleTests.SetUp(OneStorm, 2)
        Dim f = MainForm()
        f._cmdOutputOptions_2.PerformClick()
        f._optOtherOutput_2.Checked = True
        ' This asks for 30-minute totals.
        f.txtIntMinutes.Text = "30"
        f.cmd_other_OK.PerformClick()
        Press(f.cmdProcessData)
        ' Processing stops at the fixed-interval box, which shows the first record's time before
        ' any totals are written.
        Assert.True(f.FixInt_Box.Visible)
        Assert.Equal("First record: " & #3/1/2001 10:00:00 AM#, f.lbl_FixInt_FirstRec.Text)
        ' Starting at 10:10, ten minutes after the first record, moves every interval boundary by
        ' ten minutes.
        f._opt_FixInt_IntStart_1.Checked = True
        f.DateTimePicker5.Value = #3/1/2001#
        f.DateTimePicker6.Value = #3/1/2001 10:10:00 AM#
        Dim said = Press(f.cmd_FixInt_OK)
        Assert.Equal({"Fixed interval precipitation totals are written to " & f._txtOutputFile_2.Text & "."}, said)
        ' The box closes once the totals are written. Their second column is the half-hour total
        ' as a rate: 0.500 in gives 1.000 in/hr.
        Assert.False(f.FixInt_Box.Visible)
        ' Minutes 10:11-10:15 hold 0.20 in and 10:26-10:30 0.30 in; 10:41-10:45 hold the last 0.10.
        Assert.Equal({"03/01/2001 10:10:00    0.500    1.000", "03/01/2001 10:40:00    0.100    0.200"},
                     File.ReadAllLines(f._txtOutputFile_2.Text).Skip(4).Select(Function(r) r.Substring(0, 37)))
    End Sub

    <Fact>
    Public Sub MinuteFileHoldsEachStormsMinutes()
        RusleTests.SetUp(RusleTests.ThreeStorms, 2)
        Dim f = MainForm()
        Dim minutes As String = Path.GetTempFileName()
        f._txtOutputFile_2.Text = ""
        f._cmdOutputOptions_2.PerformClick()
        f.Chk_Strm_Min.Checked = True
        ' The minute file is chosen through the file dialog that Press answers.
        Press(f.cmd_choose_strm_min, pick:=minutes)
        f.cmd_other_OK.PerformClick()
        ' Single() fails if any other message box appears.
        Assert.StartsWith("Finished processing", Press(f.cmdProcessData).Single())
        ' After the heading line, field 0 is the storm number, field 3 the minute counted from the
        ' storm's start, and field 4 that minute's depth.
        Dim rows = File.ReadAllLines(minutes).Skip(1).Select(Function(r) r.Split(","c)).ToList()
        For Each storm In {"1", "2", "3"}
            Dim own = rows.Where(Function(r) r(0) = storm).ToList()
            ' Each storm's minutes run 0, 1, 2 and so on, with no gaps.
            Assert.Equal(Enumerable.Range(0, own.Count).Select(Function(m) m.ToString()), own.Select(Function(r) r(3)))
        Next
        ' A storm's minute depths must add back to its total, 0.70 and 0.80 in, to five decimals.
        Assert.Equal(0.7, rows.Where(Function(r) r(0) = "1").Sum(Function(r) CDbl(r(4))), 5)
        Assert.Equal(0.8, rows.Where(Function(r) r(0) = "3").Sum(Function(r) CDbl(r(4))), 5)
    End Sub

    <Fact>
    Public Sub IntervalThatIsNotWholeMinutesStopsProcessing()
        RusleTests.SetUp(OneStorm, 2)
        Dim f = MainForm()
        ' The Other box is never opened; the interval is still checked when processing starts.
        f._optOtherOutput_2.Checked = True
        f.txtIntMinutes.Text = "7.5"
        ' 7.5 fails the whole-minutes rule.
        Assert.Equal({"Other Options: the interval length must be a positive whole number of minutes."}, Press(f.cmdProcessData))
        Assert.False(f.FixInt_Box.Visible)
    End Sub

End Class
