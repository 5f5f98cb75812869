' Writes the RUSLE results computed elsewhere to two optional outputs: a fixed-width text report
' with storm-by-storm rows, semi-monthly averages and monthly averages with totals, and a
' comma-separated per-storm file that has gap records mixed in. Each storm's start and end year
' are first copied into RUSLE year fields, which the reporting-period line reads later. When
' StormsToInclude is 1, both outputs drop the same storms by the same threshold test. OutputUnits
' picks inch or metric header lines. In the CSV, a cursor into the gaps array (gap_i) is shared
' across the storm loop, and the final loop flushes whatever gaps are left.
Partial Module Subs
    ''' <summary>
    ''' StormData and the averages arrays are read from index 1. MaxIntensity is indexed by storm
    ''' and then by interval. SemiMonthlyAverages uses columns 1 to 6 and MonthlyAverages uses
    ''' columns 1 to 4.
    ''' </summary>
    Public Sub Write_RUSLE_Output(ByRef StormData As Object, ByRef MaxIntensity As Object, ByRef EI30 As Object, ByRef Energy As Object, ByRef MonthlyAverages As Object, ByRef SemiMonthlyAverages As Object)
        'this subroutine writes the storm-by-storm information

        Dim i As Integer, j As String, k As String, l As Integer
        Dim c As Integer
        Dim sums() As Single
        Dim period As Object

        Dim gap_ids() As Integer

        For i = 1 To NumStorms
            StormData(i).RUSLE_StartYear = StormData(i).StartYear
            StormData(i).RUSLE_EndYear = StormData(i).EndYear
        Next i
        'Write out the storm by storm info to the output files.
        k = ""
        ' The text report is skipped entirely when the output path is blank or only whitespace.
        ' The CSV section below is checked separately and can still be written.
        If Len(Trim(frmMain._txtOutputFile_0.Text)) > 0 Then
            ' FreeFile supplies an unused file number. OpenMode.Output replaces any existing file
            ' at that path.
            l = FreeFile()
            FileOpen(l, frmMain._txtOutputFile_0.Text, OpenMode.Output)
            PrintLine(l, "RIST " & Vers_str)
            PrintLine(l, "RUSLE Storm Output Table for Period of Data Processed.")
            PrintLine(l, "")
            PrintLine(l, "Date        PRECIP  DURATION     MAX_5    MAX_10    MAX_15    MAX_30    MAX_60          ENERGY                    EI30")
            If OutputUnits = 0 Then
                PrintLine(l, "MO/DA/YR        in       hrs     in/hr     in/hr     in/hr     in/hr     in/hr    ft*tonf/acre  ft*tonf*in/acre*hr*100")
            ElseIf OutputUnits = 1 Then
                PrintLine(l, "MO/DA/YR        mm       hrs     mm/hr     mm/hr     mm/hr     mm/hr     mm/hr           MJ/ha             MJ*mm/ha*hr")
            End If
            PrintLine(l, "----------------------------------------------------------------------------------------------------------------------")
            k = ""


            For i = 1 To NumStorms
                ' In omit mode 1 a storm is dropped only if precipitation, duration and intensity
                ' are all below their thresholds. In mode 2 it is dropped if any one of them is
                ' below. For example, with thresholds of 0.5 in and 6 hr and a storm of 0.4 in
                ' lasting 8 hr, mode 1 keeps the storm because its duration is not below, while
                ' mode 2 drops it because its precipitation is.
                If StormsToInclude = 1 Then
                    If Rusle_omit_opts = 1 Then
                        If StormData(i).precip < Storm_Threshold_RUSLE And StormData(i).duration < Dur_Threshold_RUSLE And MaxIntensity(i, RUSLE_Intens_int).intensity < Intens_Threshold_RUSLE Then GoTo Write_RUSLE_Output1
                    ElseIf Rusle_omit_opts = 2 Then
                        If StormData(i).precip < Storm_Threshold_RUSLE Or StormData(i).duration < Dur_Threshold_RUSLE Or MaxIntensity(i, RUSLE_Intens_int).intensity < Intens_Threshold_RUSLE Then GoTo Write_RUSLE_Output1
                    End If
                End If

                ' The storm row is built by the formatter that matches the unit system named in
                ' the header.
                If OutputUnits = 0 Then
                    k = RUSLE_Storm_String_English(i, StormData, MaxIntensity, EI30, Energy)
                End If
                If OutputUnits = 1 Then
                    k = RUSLE_Storm_String_Metric(i, StormData, MaxIntensity, EI30, Energy)
                End If
                PrintLine(l, k)
' Omitted storms jump here, which skips their PrintLine but keeps the loop going.
Write_RUSLE_Output1:
            Next i

            PrintLine(l, "--------------------------------------------------------------------------------------------------------")
            PrintLine(l, "")
            PrintLine(l, "")
            PrintLine(l, "")
            PrintLine(l, "RUSLE Semi-Monthly Averages for Period of Data Processed.")
            Dim report_str As String
            report_str = ""
            ' The reporting period runs from the first storm's start month and year to the last
            ' storm's end month and year, so at least one storm must exist. A single-digit month
            ' is zero-padded, so month 3 of 1998 becomes "03/1998".
            If Len(Trim(StormData(1).StartMonth)) = 1 Then
                report_str = "0" & Trim(StormData(1).StartMonth) & "/"
            Else
                report_str = Trim(StormData(1).StartMonth) & "/"
            End If
            report_str = report_str & Trim(StormData(1).RUSLE_StartYear)
            report_str = report_str & " - "
            If Len(Trim(StormData(NumStorms).EndMonth)) = 1 Then
                report_str = report_str & "0" & Trim(StormData(NumStorms).EndMonth) & "/"
            Else
                report_str = report_str & Trim(StormData(NumStorms).EndMonth) & "/"
            End If
            report_str = report_str & Trim(StormData(NumStorms).RUSLE_EndYear)

            PrintLine(l, "Reporting Period: " & report_str)
            PrintLine(l, "")
            PrintLine(l, "PERIOD      PRECIP        ENERGY                    EI30      %EI  acc_%EI   Erosivity_Density")

            If OutputUnits = 0 Then
                PrintLine(l, "#               in  ft*tonf/acre   ft*tonf*in/acre*h*100        %        %  ft*tonf/acre*h*100")
            ElseIf OutputUnits = 1 Then
                PrintLine(l, "#               mm         MJ/ha              MJ*mm/ha*h        %        %             MJ/ha*h")
            End If
            PrintLine(l, "----------------------------------------------------------------------------------------------")
            ' There is one row for each of the 24 semi-monthly periods. The columns are printed in
            ' the order 1, 2, 3, 5, 6, 4, so that column 4 lands under the Erosivity_Density
            ' heading at the end. The period number is left-justified in 8 characters, and the
            ' values are right-justified in widths of 10, 14, 24, 9, 9 and 20 to line up with the
            ' header.
            For period = 1 To 24
                PrintLine(l, LSet(Trim(CStr(period)), 8) & RSet(FormatNumber(SemiMonthlyAverages(period, 1), 2, TriState.False, TriState.False, TriState.False), 10) & RSet(FormatNumber(SemiMonthlyAverages(period, 2), 2, , , TriState.False), 14) & RSet(FormatNumber(SemiMonthlyAverages(period, 3), 2, , , TriState.False), 24) &
                   RSet(FormatNumber(SemiMonthlyAverages(period, 5), 2, , , TriState.False), 9) & RSet(FormatNumber(SemiMonthlyAverages(period, 6), 2, , , TriState.False), 9) & RSet(FormatNumber(SemiMonthlyAverages(period, 4), 2, , , TriState.False), 20))
            Next period

            PrintLine(l, "----------------------------------------------------------------------------------------------")
            PrintLine(l, "")
            PrintLine(l, "")
            PrintLine(l, "")

            PrintLine(l, "RUSLE Monthly Averages for Period of Data Processed.")
            PrintLine(l, "Reporting Period: " & report_str)
            PrintLine(l, "")
            PrintLine(l, "MONTH       PRECIP        ENERGY                    EI30   Erosivity_Density")
            If OutputUnits = 0 Then
                PrintLine(l, "m               in  ft*tonf/acre   ft*tonf*in/acre*h*100  ft*tonf/acre*h*100")
            ElseIf OutputUnits = 1 Then
                PrintLine(l, "m               mm         MJ/ha              MJ*mm/ha*h             MJ/ha*h")
            End If
            PrintLine(l, "----------------------------------------------------------------------------")
            ' There is one row for each month. The columns are printed in their natural order 1 to
            ' 4, using the same widths as the monthly header.
            For period = 1 To 12
                PrintLine(l, LSet(Trim(CStr(period)), 8) & RSet(FormatNumber(MonthlyAverages(period, 1), 2, , , TriState.False), 10) & RSet(FormatNumber(MonthlyAverages(period, 2), 2, , , TriState.False), 14) & RSet(FormatNumber(MonthlyAverages(period, 3), 2, , , TriState.False), 24) & _
                   RSet(FormatNumber(MonthlyAverages(period, 4), 2, , , TriState.False), 20))
            Next period
            PrintLine(l, "----------------------------------------------------------------------------")

            ' GetTotals fills sums using the same 1 to 4 column positions as MonthlyAverages, and
            ' the Total row reuses the monthly column widths.
            GetTotals(MonthlyAverages, sums)
            PrintLine(l, LSet("Total", 8) & RSet(FormatNumber(sums(1), 2, , , TriState.False), 10) & RSet(FormatNumber(sums(2), 2, , , TriState.False), 14) & RSet(FormatNumber(sums(3), 2, , , TriState.False), 24) & _
               RSet(FormatNumber(sums(4), 2, , , TriState.False), 20))
            PrintLine(l, "")
            PrintLine(l, "Total values represent the sum of monthly averages, with the exception of Erosivity Density, ")
            PrintLine(l, "which is the ratio of total EI30 to total precipitation.")

            ' The report file is closed before the CSV is opened, so the FreeFile call below may
            ' hand back the same number.
            FileClose(l)

        End If
        'check for annual file output option
        If Annag_RUS = True Then
            ' The CSV is written only when the option flag is set and a file name is present,
            ' whether or not the text report was produced.
            If annag_rus_file <> "" Then
                l = FreeFile()
                FileOpen(l, annag_rus_file, OpenMode.Output)
                If OutputUnits = 0 Then
                    PrintLine(l, "PERIOD,DEPTH_in,EI30_Eng,Duration_hr,Max_Intensity_30_in/hr,Start_Time_hr,Time_to_Peak_hr,Gap_Flag")
                ElseIf OutputUnits = 1 Then
                    PrintLine(l, "PERIOD,DEPTH_mm,EI30_SI,Duration_hr,Max_Intensity_30_mm/hr,Start_Time_hr,Time_to_Peak_hr,Gap_Flag")
                End If

                Dim gap_i As Integer
                ' gap_i starts at the first gap column and is passed to the gap-check routines.
                ' Whatever value it holds after the storm loop decides which gaps are written at
                ' the end.
                gap_i = 1
                For i = 1 To NumStorms
                    ' Gaps are looked up only when ScanInterval is positive, gaps has columns past
                    ' 0, and the cursor has not run past the last one.
                    If ScanInterval > 0.0 And UBound(gaps, 2) > 0 And gap_i <= UBound(gaps, 2) Then
                        If i > 1 Then
                            ' gap_ids is reset to a single element 0 before each check, and slot 0
                            ' is never printed. A UBound above 0 therefore means at least one gap
                            ' id was returned. Each gap is written as two lines, gap_string(0, id)
                            ' and then gap_string(1, id).
                            ReDim gap_ids(0)
                            check_4_gaps(StormData(i - 1), StormData(i), gap_i, gap_ids)
                            If UBound(gap_ids, 1) > 0 Then
                                For c = 1 To UBound(gap_ids, 1)
                                    j = gap_string(0, gap_ids(c))
                                    PrintLine(l, j)
                                    j = gap_string(1, gap_ids(c))
                                    PrintLine(l, j)
                                Next c
                            End If
                        Else
                            ReDim gap_ids(0)
                            ' The first storm has no predecessor, so only gaps lying before it are
                            ' checked. Later storms check the span between the previous storm and
                            ' the current one.
                            check_4_prior_gaps(StormData(i), gap_i, gap_ids)
                            If UBound(gap_ids, 1) > 0 Then
                                For c = 1 To UBound(gap_ids, 1)
                                    j = gap_string(0, gap_ids(c))
                                    PrintLine(l, j)
                                    j = gap_string(1, gap_ids(c))
                                    PrintLine(l, j)
                                Next c
                            End If
                        End If
                    End If
                    ' This is the same omission test as in the text report. Gap lines for a storm
                    ' are written before this test, so they still appear even when the storm row
                    ' itself is omitted.
                    If StormsToInclude = 1 Then
                        If Rusle_omit_opts = 1 Then
                            If StormData(i).precip < Storm_Threshold_RUSLE And StormData(i).duration < Dur_Threshold_RUSLE And MaxIntensity(i, RUSLE_Intens_int).intensity < Intens_Threshold_RUSLE Then GoTo Write_RUSLE_output2
                        ElseIf Rusle_omit_opts = 2 Then
                            If StormData(i).precip < Storm_Threshold_RUSLE Or StormData(i).duration < Dur_Threshold_RUSLE Or MaxIntensity(i, RUSLE_Intens_int).intensity < Intens_Threshold_RUSLE Then GoTo Write_RUSLE_output2
                        End If
                    End If
                    k = RUSLE2_Storm_String_Metric(StormData(i), i, MaxIntensity, EI30, Energy)
                    PrintLine(l, k)
Write_RUSLE_output2:
                Next i
                ' Any gaps from the cursor to the last column that were not written during the
                ' storm loop are appended after the final storm. Unlike the loop check, this step
                ' does not test ScanInterval.
                If UBound(gaps, 2) > 0 And gap_i <= UBound(gaps, 2) Then
                    For c = gap_i To UBound(gaps, 2)
                        j = gap_string(0, c)
                        PrintLine(l, j)
                        j = gap_string(1, c)
                        PrintLine(l, j)
                    Next c
                End If
                ' The CSV file is closed here. It is the last output the subroutine writes.
                FileClose(l)
            End If
        End If
    End Sub

End Module
