Option Strict Off
Option Explicit On

Partial Module Subs
    Public Sub Calculate_SemiMonthly_Avgs(ByRef StormData As Object, ByRef Energy As Object, ByRef EI30 As Object, ByRef MaxIntensity As Object, ByRef SemiMonthAverages(,) As Single)
        '// Computes averages of storm characteristics for first and second-half months.
        '//    First-half months include all storms occurring between the 1st and the 15th
        '//    of the month.  Semi-monthly averages are used so as to incorporate the odd
        '//    starting date that the RUSLE2 climate database contains (i.e., the day of the
        '//    year where the hillslope and sediment basin productivities eql 1.0).
        Dim i As Integer
        Dim j As Integer
        Dim K As Integer
        Dim m As Integer, DT As Object, SemiMonth As Object
        Dim N As Integer
        Dim Energy_Sum As Single
        Dim YearsPerSemiMonth(24) As Integer
        Dim Temp(24, 3) As Single
        Dim Year1 As Integer
        K = GlobalVars.NumStorms
        For m = 1 To K
            If m = 1 Then Year1 = StormData(m).StartYear
            DT = (StormData(m).StartMonth * 2 - 1)
            j = Determine_Month_Half(StormData(m).StartMonth, StormData(m).StartDay, StormData(m).StartYear)
            ' SemiMonth must land in 1 to 24 to index Temp and YearsPerSemiMonth.
            SemiMonth = DT + j
            N = StormData(m).StartYear - Year1 + 1
            ' YearsPerSemiMonth holds the highest year number seen in each half-month, so the
            ' sums below become per-year averages. Example: first storm in
            ' year Y and the latest storm of a half-month in Y+4 give N = 5, so that half-month's
            ' totals are divided by 5. Year1 comes from storm 1, so storms are expected in date
            ' order.
            If N > YearsPerSemiMonth(SemiMonth) Then YearsPerSemiMonth(SemiMonth) = N
            '' The following code used only one condition and in the Storm_Threshold
            '' properties.  It was wrong the way it was done cause all conditions
            '' have to be met for it to be true or false.
            Dim Omit_Storm As Boolean = False ''whether to omit the storm
            ' Thresholds apply only when StormsToInclude is 1. Option 1 omits a storm only if all
            ' three values fall below their thresholds; option 2 omits it if any one does.
            If GlobalVars.StormsToInclude = 1 Then '' Applies to RUSLE2
                If GlobalVars.Rusle_omit_opts = 1 Then '' Use an 'and' operator on conditions.
                    If (StormData(m).precip < GlobalVars.Storm_Threshold_RUSLE) And (StormData(m).duration < GlobalVars.Dur_Threshold_RUSLE) And (MaxIntensity(m, GlobalVars.RUSLE_Intens_int).intensity < GlobalVars.Intens_Threshold_RUSLE) Then Omit_Storm = True
                ElseIf GlobalVars.Rusle_omit_opts = 2 Then '' Use an 'or' operator on conditions.
                    If (StormData(m).precip < GlobalVars.Storm_Threshold_RUSLE) Or (StormData(m).duration < GlobalVars.Dur_Threshold_RUSLE) Or (MaxIntensity(m, GlobalVars.RUSLE_Intens_int).intensity < GlobalVars.Intens_Threshold_RUSLE) Then Omit_Storm = True
                End If
            End If
            ' Rain is summed for every storm, but energy and EI30 only for storms kept, so column
            ' 4 divides kept EI30 by all rain.
            Temp(SemiMonth, 1) = Temp(SemiMonth, 1) + StormData(m).Precip
            If Not Omit_Storm Then
                Temp(SemiMonth, 2) = Temp(SemiMonth, 2) + Energy(m)
                Temp(SemiMonth, 3) = Temp(SemiMonth, 3) + EI30(m)
            End If
        Next m
        '// Compute totals for each semimonth and average values
        ReDim SemiMonthAverages(24, 6)
        For j = 1 To 3
            For K = 1 To 24
                If YearsPerSemiMonth(K) > 0 Then
                    SemiMonthAverages(K, j) = Temp(K, j) / YearsPerSemiMonth(K)
                Else
                    SemiMonthAverages(K, j) = 0
                End If
            Next K
        Next j

        Energy_Sum = 0
        For K = 1 To 24
            Energy_Sum = Energy_Sum + SemiMonthAverages(K, 3)
        Next K
        '  Compute the fraction of Total EI30 values for each period
        For K = 1 To 24 ' MAX_SEMIMONTHS
            If SemiMonthAverages(K, 1) > 0 Then
                ' EI30 is rounded to 3 decimals and rain to 2 before dividing, e.g. 12.3456 /
                ' 3.456 becomes 12.346 / 3.46.
                SemiMonthAverages(K, 4) = CLng(SemiMonthAverages(K, 3) * 1000) / 1000 / (CLng(SemiMonthAverages(K, 1) * 100) / 100)
            Else
                SemiMonthAverages(K, 4) = 0
            End If
        Next K

        '// Compute the percentage of total EI 30 for each semimonth
        For K = 1 To 24 ' MaxSemiMonths
            If Energy_Sum > 0 Then
                SemiMonthAverages(K, 5) = (SemiMonthAverages(K, 3) / Energy_Sum * 100)
            Else
                SemiMonthAverages(K, 5) = 0
            End If
        Next K

        ' Column 6 sums the percentages of all earlier half-months, excluding the current one, so
        ' half-month 1 is 0.
        For K = 2 To 24 ' MaxSemiMonths
            For i = 1 To K - 1
                SemiMonthAverages(K, 6) = SemiMonthAverages(K, 6) + SemiMonthAverages(i, 5)
            Next
        Next
        SemiMonthAverages(1, 6) = 0
    End Sub
    Public Sub Calculate_Monthly_Avgs(ByRef SemiMonthlyAvgs As Object, ByRef MonthlyAvgs(,) As Single)
        Dim m As Object
        Dim Mo As Integer

        ReDim MonthlyAvgs(12, 6)
        For Mo = 1 To 12
            For m = 1 To 3
                ' Columns 1 to 3 add the two half-months. Column 4 is recomputed without rounding,
                ' and columns 5 and 6 stay zero.
                MonthlyAvgs(Mo, m) = SemiMonthlyAvgs(Mo * 2 - 1, m) + SemiMonthlyAvgs(Mo * 2, m)
            Next m
            If MonthlyAvgs(Mo, 1) > 0 Then
                MonthlyAvgs(Mo, 4) = MonthlyAvgs(Mo, 3) / MonthlyAvgs(Mo, 1)
            Else
                MonthlyAvgs(Mo, 4) = 0
            End If
        Next Mo
    End Sub
    Public Sub WEPP_Storm_Data(ByRef InputFileName As Object, ByRef StormData() As Storm)
        Dim i, MinutesDiff, prcp As Object
        Dim rs_begin_ix() As Integer
        Dim rs_end_ix() As Integer
        Dim rec_begin As GlobalVars.LineofData = Nothing
        Dim rec() As GlobalVars.LineofData
        Dim rec_last_end() As GlobalVars.LineofData
        Dim rec_2 As GlobalVars.LineofData = Nothing
        Dim StormDuration(1) As Single
        Dim StormPrecip(1) As Single
        Dim stormrec_count(1) As Short
        Dim ix As Integer
        '
        GlobalVars.DataError = False

        '' The storm file is already opened by this point.
        GlobalVars.NumWEPPStorms = 0
        rec_begin.Month = -1
        StormDuration(1) = 0
        ' With a single record the Else branch never runs, so storm 1 keeps end index 1 and a
        ' default end record.
        For i = 1 To GlobalVars.stormrecs
            rec_2 = GlobalVars.precs(i)
            ' Month -1 marks that no record has been read yet, so only the first record opens
            ' storm 1 here.
            If rec_begin.Month = -1 Then
                GlobalVars.NumWEPPStorms = GlobalVars.NumWEPPStorms + 1
                ReDim rec(GlobalVars.NumWEPPStorms)
                rec(GlobalVars.NumWEPPStorms) = New GlobalVars.LineofData
                ReDim rs_begin_ix(GlobalVars.NumWEPPStorms)
                ReDim rs_end_ix(GlobalVars.NumWEPPStorms)
                ReDim rec_last_end(GlobalVars.NumWEPPStorms)
                rec_last_end(GlobalVars.NumWEPPStorms) = New GlobalVars.LineofData
                rec(GlobalVars.NumWEPPStorms) = rec_2
                rs_begin_ix(GlobalVars.NumWEPPStorms) = i
                rs_end_ix(GlobalVars.NumWEPPStorms) = i
                rec_begin = rec_2
            Else
                stormrec_count(GlobalVars.NumWEPPStorms) = stormrec_count(GlobalVars.NumWEPPStorms) + 1
                MinutesDiff = Minutes_Elapsed(rec_begin, rec_2)
                ' Rain for the interval is added before any split, so rain between one storm's
                ' last record and the next storm's first record counts toward the earlier storm.
                prcp = IntervalPrecip(rec_begin, rec_2)
                StormPrecip(GlobalVars.NumWEPPStorms) = StormPrecip(GlobalVars.NumWEPPStorms) + prcp
                '' This starts a new storm.  If more than 30 minutes since last data
                '' reading, or over 24 hours accumulated, or change of date
                '' If breaking the storms by 24 hours, remove the comparison to the  month, day and year.
                '' While reading data into system, find out how many lines of data there
                '' are for each storm.  Store this in the stormrec_count() array.
                '' Also store the end index of the storm and append it to
                If MinutesDiff <= 30 Then
                    StormDuration(GlobalVars.NumWEPPStorms) = StormDuration(GlobalVars.NumWEPPStorms) + MinutesDiff
                Else
                    StormDuration(GlobalVars.NumWEPPStorms) = StormDuration(GlobalVars.NumWEPPStorms) + 30
                End If
                ' A storm closes when its capped duration passes 1440 minutes (24 hours), or when
                ' a gap over 30 minutes lands on a date other than the storm's first record. A
                ' long gap on the same date keeps the storm open and adds only 30 minutes.
                If (StormDuration(GlobalVars.NumWEPPStorms) > 1440) Or (MinutesDiff > 30 And ((rec(GlobalVars.NumWEPPStorms).Month <> rec_2.Month) Or (rec(GlobalVars.NumWEPPStorms).Day <> rec_2.Day) Or (rec(GlobalVars.NumWEPPStorms).Year <> rec_2.Year))) Then
                    ' Only a short gap is taken back out of the closing storm. After a long gap
                    ' its 30 capped minutes stay in that storm, and the new storm's duration
                    ' starts at zero from ReDim Preserve.
                    If (MinutesDiff <= 30) Then
                        StormDuration(GlobalVars.NumWEPPStorms) = StormDuration(GlobalVars.NumWEPPStorms) - MinutesDiff
                    End If
                    ReDim Preserve rec(GlobalVars.NumWEPPStorms + 1)
                    rec(GlobalVars.NumWEPPStorms + 1) = rec_2
                    ReDim Preserve rec_last_end(GlobalVars.NumWEPPStorms + 1)
                    rec_last_end(GlobalVars.NumWEPPStorms) = rec_begin
                    rs_end_ix(GlobalVars.NumWEPPStorms) = i - 1
                    ReDim Preserve StormPrecip(GlobalVars.NumWEPPStorms + 1)
                    ReDim Preserve stormrec_count(GlobalVars.NumWEPPStorms + 1)
                    ReDim Preserve StormDuration(GlobalVars.NumWEPPStorms + 1)
                    ReDim Preserve rs_begin_ix(GlobalVars.NumWEPPStorms + 1)
                    ReDim Preserve rs_end_ix(GlobalVars.NumWEPPStorms + 1)
                    GlobalVars.NumWEPPStorms = GlobalVars.NumWEPPStorms + 1
                    rs_begin_ix(GlobalVars.NumWEPPStorms) = i
                End If
                ' This must follow the split block, which still needs rec_begin as the previous
                ' record to set the closing storm's end record.
                rec_begin = rec_2
                ' The last record closes the open storm here, since no later record can trigger
                ' the split.
                If (i = GlobalVars.stormrecs) Then
                    stormrec_count(GlobalVars.NumWEPPStorms) = stormrec_count(GlobalVars.NumWEPPStorms) + 1
                    StormPrecip(GlobalVars.NumWEPPStorms) = StormPrecip(GlobalVars.NumWEPPStorms) + IntervalPrecip(rec_begin, rec_2) ''This is the last storm.
                    rec_last_end(GlobalVars.NumWEPPStorms) = rec_begin
                    rs_end_ix(GlobalVars.NumWEPPStorms) = i
                End If
            End If
        Next i
        ''************* The end of copied File Open Subroutine *********************

        ReDim StormData(GlobalVars.NumWEPPStorms)
        For i = 1 To GlobalVars.NumWEPPStorms
            StormData(i) = New Storm
        Next

        '' Generate the storm data for the simulation
        For ix = 1 To GlobalVars.NumWEPPStorms
            StormData(ix).StartMonth = rec(ix).Month
            StormData(ix).StartDay = rec(ix).Day
            StormData(ix).StartYear = rec(ix).Year
            StormData(ix).StartHours = rec(ix).Hours
            StormData(ix).StartMinutes = rec(ix).Minutes
            StormData(ix).StartSeconds = rec(ix).Seconds

            StormData(ix).EndMonth = rec_last_end(ix).Month
            StormData(ix).EndDay = rec_last_end(ix).Day
            StormData(ix).EndYear = rec_last_end(ix).Year
            StormData(ix).EndHours = rec_last_end(ix).Hours
            StormData(ix).EndMinutes = rec_last_end(ix).Minutes
            StormData(ix).EndSeconds = rec_last_end(ix).Seconds

            StormData(ix).Precip = StormPrecip(ix)
            StormData(ix).LinesOfData = stormrec_count(ix)
            StormData(ix).Start_ix = rs_begin_ix(ix)
            StormData(ix).End_ix = rs_end_ix(ix)
        Next ix
        For ix = 1 To GlobalVars.NumWEPPStorms
            ' Stored in hours, e.g. 90 minutes gives 1.5.
            StormData(ix).Duration = StormDuration(ix) / 60
        Next

    End Sub
End Module
