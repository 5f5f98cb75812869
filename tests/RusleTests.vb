<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests here share the one default form with every other class. The assembly attribute above runs
''' them one at a time, so they never act on it together.
''' </summary>
Public Class RusleTests

    ' Three storms: two in March, one in each half of the month, and one in July.
    Public Shared ReadOnly ThreeStorms() As String = {
        "3,1,2001,10,0,0,0.10", "3,1,2001,10,15,0,0.20", "3,1,2001,10,30,0,0.30", "3,1,2001,10,45,0,0.10",
        "3,20,2001,8,0,0,0.05", "3,20,2001,8,5,0,0.05", "3,20,2001,8,10,0,0.10",
        "7,4,2001,16,0,0,0.50", "7,4,2001,16,20,0,0.25", "7,4,2001,17,0,0,0.05"}

    ''' <summary>
    ''' Loads the form afresh, names the input and ticks the given models, each with a new output
    ''' file, as a user does; returns the RUSLE output file's path.
    ''' </summary>
    Public Shared Function SetUp(ByVal input() As String, ByVal ParamArray models() As Integer) As String
        ' Restarting first makes the form load again, so settings held from an earlier test do not
        ' carry over.
        Restart()
        Dim f = MainForm()
        f.txtFileDirName.Text = TempFile(input)
        ' The output model rows are on the second tab.
        f.TabControl1.SelectedTab = f.TabPage2
        For Each m In models
            ' The control name is built from the model number. As the tests use it, 0 is RUSLE, 1
            ' WEPP, 2 Other, 3 SWAT and 4 AnnAGNPS.
            Dim tick = CType(f.fraOutputOptions.Controls("_chkOutputFormat_" & m), CheckBox)
            ' The tick is set while it has focus, and focus then moves to cboOutputUnits, as it
            ' does after a user's click; the file box is filled after that.
            tick.Focus()
            tick.Checked = True
            f.cboOutputUnits.Focus()
            ' Each ticked model gets its own new, empty temporary file.
            f.fraOutputOptions.Controls("_txtOutputFile_" & m).Text = Path.GetTempFileName()
        Next
        ' The RUSLE path is returned even when model 0 is not ticked; those callers ignore it.
        Return f._txtOutputFile_0.Text
    End Function

    <Fact>
    Public Sub StartUpListsShippedGaugeAndDefaultOptions()
        Dim f = MainForm()
        ' A fresh load lists only the shipped CSV gauge and selects it.
        Assert.Equal({"CSV"}, f.cboInputFileType.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
        Assert.Equal(0, f.cboInputFileType.SelectedIndex)
        Assert.Equal("English", f.cboOutputUnits.Text)
        Assert.Equal("6", f.txtSBHours.Text)
        Assert.Equal("0.05", f.txtSBPrecip.Text)
        Assert.True(f._optEquation_0.Checked)
        Assert.True(f._optRUSLEStorms_0.Checked)
        Assert.True(f.Rbtn_RUSLE_30.Checked)
    End Sub

    <Fact>
    Public Sub StartOnAboutPanelGivesProcessDataBack()
        Dim f = MainForm()
        f.cmdAbout.PerformClick()
        ' The About panel disables Process Data until OK closes it.
        Assert.True(f.GroupBox1.Visible And Not f.cmdProcessData.Enabled)
        f.cmdOK.PerformClick()
        Assert.True(f.cmdProcessData.Enabled And Not f.GroupBox1.Visible)
    End Sub

    <Fact>
    Public Sub OutputRowIsUsableOnlyWhileTicked()
        Dim f = MainForm()
        f.TabControl1.SelectedTab = f.TabPage2
        f._chkOutputFormat_1.Focus()
        f._chkOutputFormat_1.Checked = True
        f._chkOutputFormat_3.Focus()
        Assert.True(f._txtOutputFile_1.Enabled And f._cmdOutputBrowse_1.Enabled And f._cmdOutputOptions_1.Enabled)
        ' The dialog is answered with a path that need not exist; the text box just shows the
        ' chosen name.
        Press(f._cmdOutputBrowse_1, pick:="/tmp/storms.wepp")
        Assert.Equal("/tmp/storms.wepp", f._txtOutputFile_1.Text)
        f._chkOutputFormat_1.Focus()
        f._chkOutputFormat_1.Checked = False
        f._chkOutputFormat_3.Focus()
        Assert.False(f._txtOutputFile_1.Enabled Or f._cmdOutputBrowse_1.Enabled Or f._cmdOutputOptions_1.Enabled)
    End Sub

    <Fact>
    Public Sub ProcessDataWritesRusleStormTableAndAverages()
        Dim outp As String = SetUp(ThreeStorms, 0)
        Dim said = Press(MainForm().cmdProcessData)
        ' Single() fails if processing shows more than one message.
        Assert.StartsWith("Finished processing all data!", said.Single())
        Dim report As String = File.ReadAllText(outp)
        ' 0.70 is the sum of the four quarter-hour records, 0.10 + 0.20 + 0.30 + 0.10.
        Assert.Contains("03/01/2001    0.70      0.83     3.600     1.800     1.200     1.000     0.700", report)
        Assert.Contains("03/20/2001    0.20      0.25", report)
        Assert.Contains("07/04/2001    0.80      1.08", report)
        Assert.Contains("RUSLE Semi-Monthly Averages for Period of Data Processed.", report)
        Assert.Contains("Reporting Period: 03/2001 - 07/2001", report)
        Assert.Contains("RUSLE Monthly Averages for Period of Data Processed.", report)
        ' 0.90 is 0.70 + 0.20, both March storms, in the only year processed.
        Assert.Matches("(?m)^3 +0\.90 ", report)
    End Sub

    <Fact>
    Public Sub ProcessDataAsksForInputAndModel()
        ' SetUp with no model numbers leaves every model unticked.
        SetUp(ThreeStorms)
        Assert.Equal({"An output model must be selected in order to process data."}, Press(MainForm().cmdProcessData))
        MainForm().txtFileDirName.Text = ""
        ' With no input and no model, only the input message appears, so the input is checked
        ' first.
        Assert.Equal({"Enter an input file."}, Press(MainForm().cmdProcessData))
    End Sub

    <Fact>
    Public Sub ProcessDataRefusesRusleOutputNamedAsInputOrAnotherOutput()
        SetUp(ThreeStorms, 0, 1)
        Dim f = MainForm()
        f._txtOutputFile_0.Text = f.txtFileDirName.Text
        Assert.Equal({"The output file for RUSLE is the same as the input file.  You must correct this before continuing."}, Press(f.cmdProcessData))
        ' The refused run leaves the input file unchanged.
        Assert.Equal(ThreeStorms, File.ReadAllLines(f.txtFileDirName.Text))
        f._txtOutputFile_0.Text = f._txtOutputFile_1.Text
        Assert.Equal({"The output file for RUSLE is the same as the output file for WEPP.  You must correct this before continuing."}, Press(f.cmdProcessData))
        ' The WEPP file, empty from GetTempFileName, stays empty after the refusal.
        Assert.Equal(0, New FileInfo(f._txtOutputFile_1.Text).Length)
    End Sub

    <Fact>
    Public Sub MinutesElapsedCrossesMonthAndYearEnds()
        Dim a As New RIST.LineofData With {.Year = 2000, .Month = 2, .Day = 29, .Hours = 23, .Minutes = 50, .Seconds = 30}
        Dim b As New RIST.LineofData With {.Year = 2000, .Month = 3, .Day = 1, .Hours = 0, .Minutes = 10}
        ' 23:50:30 on the leap day to 00:10 the next day is 9.5 + 10 = 19.5 minutes.
        Assert.Equal(19.5, RIST.Minutes_Elapsed(a, b), 6)
        Dim c As New RIST.LineofData With {.Year = 2000, .Month = 12, .Day = 31, .Hours = 23, .Minutes = 0}
        Dim d As New RIST.LineofData With {.Year = 2001, .Month = 1, .Day = 2, .Hours = 1, .Minutes = 0}
        ' 23:00 on 12/31 to 01:00 on 1/2 is 60 + 1440 + 60 = 1560 minutes.
        Assert.Equal(1560, RIST.Minutes_Elapsed(c, d), 6)
        ' The storm minutes count a whole month between the same day numbers.
        Dim e As New RIST.LineofData With {.Year = 2001, .Month = 3, .Day = 10, .Hours = 10}
        Dim g As New RIST.LineofData With {.Year = 2001, .Month = 4, .Day = 10, .Hours = 11}
        ' 10 March 10:00 to 10 April 11:00 is 31 days and one hour: 44640 + 60 = 44700.
        Assert.Equal(44700.0, CDbl(RIST.minutes_diff(e, g)), 6)
    End Sub

    <Fact>
    Public Sub LastRecordOptionClipsRecordsCloseToTheLastOne()
        ' After a header line, eleven records five minutes apart and a twelfth a minute later.
        Dim outp As String = SetUp({"Month,Day,Year,Hour,Minute,Second,Rain"}.Concat(Enumerable.Range(0, 11).Select(Function(m) "3,1,2001,10," & m * 5 & ",0,0.10")).Concat({"3,1,2001,10,51,0,0.10"}).ToArray(), 0)
        ' These entries are set directly in the module's gauge table after SetUp's reload, so no
        ' gauge file is written for them.
        RIST.FileTypeData(1, 17) = 1
        RIST.FileTypeData(1, 20) = 1
        Assert.StartsWith("Finished processing", Press(MainForm().cmdProcessData).Single())
        ' Twelve records of 0.10 in would total 1.20, so 1.00 means two records were clipped.
        Assert.Contains("03/01/2001    1.00 ", File.ReadAllText(outp))

        ' The last ten records all lie within two minutes of the last one.
        MainForm().txtFileDirName.Text = TempFile({"3,1,2001,10,0,0,0.10", "3,1,2001,10,15,0,0.10", "3,1,2001,10,30,0,0.10"}.Concat(Enumerable.Range(0, 10).Select(Function(t) "3,1,2001,10,40," & t * 5 & ",0.10")).ToArray())
        RIST.FileTypeData(1, 20) = 0
        Assert.StartsWith("Finished processing", Press(MainForm().cmdProcessData).Single())
        ' Thirteen 0.10 in records total 1.30, so 0.40 means nine of the ten close records were
        ' clipped.
        Assert.Contains("03/01/2001    0.40 ", File.ReadAllText(outp))
    End Sub

    <Fact>
    Public Sub ScanIntervalGaugeFillsEveryBlockOfTheStorm()
        Dim outp As String = SetUp({"Month,Day,Year,Hour,Minute,Second,Rain"}.Concat(ThreeStorms).ToArray(), 0)
        RIST.FileTypeData(1, 20) = 1
        RIST.FileTypeData(1, 23) = 15
        Dim f = MainForm()
        f._cmdOutputOptions_0.PerformClick()
        ' Gap filling is switched on in the RUSLE box for this run.
        f.ChkBxRUSLEGapOn.Checked = True
        f.RUSLE_OK.PerformClick()
        Assert.StartsWith("Finished processing", Press(f.cmdProcessData).Single())
        Assert.Contains("03/01/2001    0.70 ", File.ReadAllText(outp))
        ' The program's copy of the input holds one placeholder for the header line.
        Dim copy = File.ReadAllLines(Path.Combine(Path.GetDirectoryName(RIST.INIFile), "tempdata.txt"))
        ' tempdata.txt is read from the folder that holds RIST.INI.
        Assert.Equal({"[HEADER RECORD]", ThreeStorms(0)}, copy.Take(2))
    End Sub

End Class
