''' <summary>
''' Saves options through the form; the shipped RIST.INI is put back afterwards.
''' </summary>
Public Class SettingsTests
    Inherits KeepsShippedFiles

    <Fact>
    Public Sub SavedOptionsComeBackAtNextStartAndRuleProcessing()
        ' Sets one option in each box; every one is checked again after a fresh load.
        Dim f = MainForm()
        f.cboOutputUnits.SelectedIndex = 1
        f._optEquation_2.Checked = True
        f.txtSBHours.Text = "3"
        f._optRUSLEStorms_1.Checked = True
        f.Chk_Prec_RUSLE.Checked = True
        f.Txt_Prec_T_RUSLE.Text = "10"
        f.Rbtn_Omit_Any_RUSLE.Checked = True
        f.Rbtn_RUSLE_60.Checked = True
        f.ChkBxRUSLEGapOn.Checked = True
        f.RadioButton2.Checked = True
        f.ChkBxSWATGapOn.Checked = True
        f.Chk_Clim_Sta_AGNPS.Checked = True
        f._optOtherOutput_2.Checked = True
        f.txtIntMinutes.Text = "20"
        f.Chk_Strm_T.Checked = True
        f.Rbtn_ANY.Checked = True
        f.Chk_Omit_Dur_Other.Checked = True
        f.Txt_Dur_Other.Text = "0.5"
        f.Rbtn_Other_10.Checked = True
        ' This saves to RIST.INI, and the base class puts the shipped copy back after the test.
        f.Cmd_Save_Current.PerformClick()

        ' SetUp restarts the form, so the values below come from the saved file, not from the old
        ' form.
        Dim outp As String = RusleTests.SetUp(RusleTests.ThreeStorms, 0)
        f = MainForm()
        Assert.Equal("Metric", f.cboOutputUnits.Text)
        ' Options left alone keep their defaults, for example the intensity tick stays clear.
        Assert.True(f._optEquation_2.Checked And f._optRUSLEStorms_1.Checked And f.Chk_Prec_RUSLE.Checked And Not f.Chk_Intens_RUSLE.Checked)
        Assert.Equal({"3", "10", "0.5", "20"}, {f.txtSBHours.Text, f.Txt_Prec_T_RUSLE.Text, f.Txt_Dur_Other.Text, f.txtIntMinutes.Text})
        Assert.True(f.Rbtn_Omit_Any_RUSLE.Checked And f.Rbtn_RUSLE_60.Checked And f.ChkBxRUSLEGapOn.Checked And f.RadioButton2.Checked)
        Assert.True(f.ChkBxSWATGapOn.Checked And f.Chk_Clim_Sta_AGNPS.Checked And f._optOtherOutput_2.Checked And f.Chk_Strm_T.Checked)
        Assert.True(f.Rbtn_ANY.Checked And f.Chk_Omit_Dur_Other.Checked And Not f.Chk_Omit_Prec_Other.Checked And f.Rbtn_Other_10.Checked)

        Press(f.cmdProcessData)
        Dim report As String = File.ReadAllText(outp)
        ' Metric output; the 3/20 storm, 5.08 mm, is under the 10 mm threshold.
        Assert.Contains("MO/DA/YR        mm       hrs", report)
        ' 17.78 mm is 0.70 in × 25.4.
        Assert.Contains("03/01/2001   17.78", report)
        Assert.DoesNotContain("03/20/2001", report)
    End Sub

    <Fact>
    Public Sub FoldersTooLongForTheRecordAreNotSaved()
        ' The long folder name pushes the saved path over the record's limit.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "rainfall-records-of-the-upper-watershed")
        Directory.CreateDirectory(folder)
        Dim f = MainForm()
        ' Browsing places the input file inside that folder.
        Press(f.cmdFileBrowse, pick:=Path.Combine(folder, "gauge.csv"))
        Assert.Equal({"The options were not saved: the input and output folder names are too long."}, Press(f.Cmd_Save_Current))
        ' RIST.INI still equals the shipped bytes, so no part of the options was written.
        Assert.Equal(shipped_ini, File.ReadAllBytes(RIST.INIFile))
    End Sub

End Class
