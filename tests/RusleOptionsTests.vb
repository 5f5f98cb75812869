''' <summary>
''' Checks the RUSLE options. It builds a missing-day list from a picked period and an imported
''' file, and leaves storms out of the report and the RUSLE2 file under ALL and ANY thresholds. It
''' also refuses a threshold that is not a number and checks that unit labels follow the output
''' units. Each processing test starts with RusleTests.SetUp ticking model 0 and reads back the
''' report file it returns.
''' </summary>
Public Class RusleOptionsTests

    <Fact>
    Public Sub ListedMissingDaysRaiseTheirHalfMonth()
        Dim outp As String = RusleTests.SetUp(RusleTests.ThreeStorms, 0)
        Dim f = MainForm()
        f._cmdOutputOptions_0.PerformClick()
        f.Cmd_lst_Missing.PerformClick()
        ' Adds 3/3 through 3/7, five days, to the missing list.
        f.RUSLE_day_start.Value = #3/3/2001#
        f.RUSLE_day_end.Value = #3/7/2001#
        f.cmdAddRUSLEperiod.PerformClick()
        ' Selecting the first two removes 3/3 and 3/4, which leaves 3/5 to 3/7.
        f.Lst_RUSLE_Missing.SetSelected(0, True)
        f.Lst_RUSLE_Missing.SetSelected(1, True)
        f.cmd_rem_rusle_days.PerformClick()
        ' The import skips the blank line and writes 3/8/2001 as 03/08/2001, as the expected list
        ' shows.
        Press(f.Btn_Imp_RUSLE_Missing, pick:=TempFile("3/8/2001", "", "03/09/2001"))
        Assert.Equal({"03/05/2001", "03/06/2001", "03/07/2001", "03/08/2001", "03/09/2001"}, f.Lst_RUSLE_Missing.Items.Cast(Of String))
        f.Btn_Save_Missing.PerformClick()
        f.RUSLE_OK.PerformClick()
        Press(f.cmdProcessData)
        ' Five of the sixteen days of 1-16 March are missing: 0.70 in becomes 0.70 * 16 / 11.
        Assert.Matches("(?m)^5 +1\.02 ", File.ReadAllText(outp))
    End Sub

    <Fact>
    Public Sub ThresholdsOmitStormsFromReportAndRusle2FileUnderAllAndAny()
        Dim outp As String = RusleTests.SetUp(RusleTests.ThreeStorms, 0)
        Dim f = MainForm()
        Dim csv As String = Path.GetTempFileName()
        f._cmdOutputOptions_0.PerformClick()
        f.ChkBx_AnnAG_RUS.Checked = True
        ' The RUSLE2 file is picked through the dialog, and its path then shows in
        ' Txt_Annag_RUSLE.
        Press(f.Btn_Ann_RUS, pick:=csv)
        Assert.Equal(csv, f.Txt_Annag_RUSLE.Text)
        f._optRUSLEStorms_1.Checked = True
        ' The 3/1 storm, 0.70 in, is under the depth threshold only. The 3/20 storm, 0.20 in, has
        ' records spanning ten minutes and is under both thresholds.
        f.Chk_Prec_RUSLE.Checked = True : f.Txt_Prec_T_RUSLE.Text = "0.75"
        f.Chk_DUR_RUSLE.Checked = True : f.Txt_Dur_RUSLE.Text = "0.5"
        f.Rbtn_Omit_All_RUSLE.Checked = True
        f.RUSLE_OK.PerformClick()
        Press(f.cmdProcessData)
        ' Under ALL only the storm below both thresholds, on 3/20, is left out.
        Dim report As String = File.ReadAllText(outp)
        Assert.Contains("03/01/2001    0.70", report)
        Assert.DoesNotContain("03/20/2001", report)
        ' The CSV heading line is skipped, and only the first ten characters, the date, are
        ' compared.
        Assert.Equal({"03/01/2001", "07/04/2001"}, File.ReadAllLines(csv).Skip(1).Select(Function(l) l.Substring(0, 10)))

        ' Under ANY the 3/1 storm, below the depth threshold alone, goes too.
        f.Rbtn_Omit_Any_RUSLE.Checked = True
        Press(f.cmdProcessData)
        Assert.DoesNotContain("03/01/2001", File.ReadAllText(outp))
        Assert.Equal({"07/04/2001"}, File.ReadAllLines(csv).Skip(1).Select(Function(l) l.Substring(0, 10)))

        ' The intensity threshold reads the chosen 30-minute column in both: 1.00 in/hr on 3/1.
        f.Chk_Prec_RUSLE.Checked = False : f.Chk_DUR_RUSLE.Checked = False
        ' The 3/1 storm falls under 1.2 in/hr and goes, while 7/4 stays. With a single threshold,
        ' ANY gives the same result ALL would.
        f.Chk_Intens_RUSLE.Checked = True : f.Txt_Intens_RUSLE.Text = "1.2"
        Press(f.cmdProcessData)
        Assert.DoesNotContain("03/01/2001", File.ReadAllText(outp))
        Assert.Equal({"07/04/2001"}, File.ReadAllLines(csv).Skip(1).Select(Function(l) l.Substring(0, 10)))
    End Sub

    <Fact>
    Public Sub NonNumberThresholdStopsProcessing()
        Dim outp As String = RusleTests.SetUp(RusleTests.ThreeStorms, 0)
        Dim f = MainForm()
        f._optRUSLEStorms_1.Checked = True
        f.Chk_Intens_RUSLE.Checked = True
        f.Txt_Intens_RUSLE.Text = "fast"
        Assert.Equal({"RUSLE Options: the intensity threshold must be a number."}, Press(f.cmdProcessData))
        ' The check runs before output: the report file that GetTempFileName created is still
        ' empty.
        Assert.Equal(0, New FileInfo(outp).Length)
    End Sub

    <Fact>
    Public Sub UnitLabelsFollowOutputUnits()
        Dim f = MainForm()
        ' Index 1 is Metric, and every depth and intensity label in the RUSLE and Other boxes
        ' changes with it.
        f.cboOutputUnits.SelectedIndex = 1
        Assert.Equal({"mm", "mm", "mm/hr", "mm", "mm/hr"}, {f.LblPrecUnits_RUSLE.Text, f.lblSBUnits_RUSLE.Text, f.Lbl_units_intens_RUSLE.Text, f.LblUnits_Other.Text, f.Lbl_Intens_Other.Text})
        f.cboOutputUnits.SelectedIndex = 0
        Assert.Equal("in", f.LblPrecUnits_RUSLE.Text)
    End Sub

End Class
