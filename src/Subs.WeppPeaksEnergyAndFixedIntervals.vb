' Derives per-storm rainfall figures for export: WEPP peak-timing and peak-intensity ratios, storm
' kinetic energy summed over breakpoint intervals, precipitation totals in fixed-width time
' windows read from a minute-level CSV, a calendar rollover for peak times, and a comma-separated
' storm summary line. Module-level state (NumWEPPStorms, NumStorms, precs, ReadGauge, ValueType,
' ScanInterval, TipVal, IntMinutes) selects the branches, and storms locate their records in precs
' through Start_ix and End_ix. Calc_WEPP_Tp_Ip leaves its result in WEPP_Tp_Ip and fix_int_calc
' leaves its result in fixed_intervals, so callers read those after the calls. Loops run from
' index 1, leaving slot 0 unused.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Globalization

Partial Module Subs

    ''' <summary>
    ''' Row 1 of Tp_Ip gets collapse_duration divided by 60 and then by the storm Duration; row 2
    ''' gets peak intensity over average intensity. Example: Precip 1.0 and Duration 2 give an
    ''' average of 0.5, so a peak of 2.0 gives 4; a collapse_duration of 30 gives 0.5, and 0.5 / 2 =
    ''' 0.25.
    ''' </summary>
    Sub Calc_WEPP_Tp_Ip(ByRef WEPPStormData As Object, ByRef InputFileName As Object, ByRef Tp_Ip(,) As Single)

        Dim IPeakVec As Object
        ReDim Tp_Ip(2, NumWEPPStorms)
        Dim Ipk_WPP(NumWEPPStorms), Tp_vec_WPP(NumWEPPStorms), DurationVec(NumWEPPStorms), IHalfVec(NumWEPPStorms) As Single
        Dim i, j As Integer
        Dim y As Short


        For i = 1 To NumWEPPStorms
            If WEPPStormData(i).Duration = 0 Then
                ' just set the duration to something, otherwise, breaks out when duration=0 eg if there is just one storm.
                WEPPStormData(i).Duration = 0.5
            End If
            ' Despite its name, DurationVec holds average intensity (depth per unit of duration).
            ' The guard above keeps this divisor nonzero.
            DurationVec(i) = WEPPStormData(i).Precip / WEPPStormData(i).Duration
        Next i


        ' Sets the window passed to Calculate_Intensity. With ReadGauge 1 and ScanInterval 15 the
        ' window is 15; otherwise it is 5. Math.Round rounds halves to even, so 7.5 gives 8 and
        ' 6.5 gives 6.
        If ReadGauge = 1 And ScanInterval > 5 Then
            y = System.Math.Round(ScanInterval)
        Else
            y = 5
        End If

        IPeakVec = RIST.Calculate_Intensity(WEPPStormData, y, "WEPP")
        For i = 1 To NumWEPPStorms
            ' A storm with zero precipitation has zero average intensity, so its ratio is set to 0
            ' to avoid dividing by it.
            If DurationVec(i) > 0 Then
                IHalfVec(i) = IPeakVec(i).Intensity / DurationVec(i)
            Else
                IHalfVec(i) = 0
            End If
        Next i
        'now calculate duration of collapsed main peak (from .75 to .25 crossing) and convert to fraction of total duration
        For i = 1 To NumWEPPStorms
            Ipk_WPP(i) = IPeakVec(i).collapse_duration / 60
            Tp_vec_WPP(i) = Ipk_WPP(i) / WEPPStormData(i).Duration
        Next i

        For i = 1 To NumWEPPStorms
            Tp_Ip(1, i) = Tp_vec_WPP(i)
            Tp_Ip(2, i) = IHalfVec(i)
        Next i

        ' The loop copies from column 0, which is never filled above.
        ReDim WEPP_Tp_Ip(2, UBound(Tp_Ip, 2))

        For j = 0 To UBound(Tp_Ip, 2)
            WEPP_Tp_Ip(1, j) = Tp_Ip(1, j)
            WEPP_Tp_Ip(2, j) = Tp_Ip(2, j)
        Next j

    End Sub

    ''' <summary>
    ''' Each storm's energy is a sum of KE terms, each taking an intensity (depth / minutes * 60)
    ''' and a depth. Single-line storms get one term. Multi-line storms get one term for the first
    ''' record's depth plus one for each consecutive pair of records in precs.
    ''' </summary>
    Sub Calculate_Energy(ByRef StormData As Object, ByRef Energy() As Single)
        Dim i As Integer
        Dim endline, startline As LineofData
        Dim incrPrecip As Object
        Dim j As Object
        Dim incrEnergy As Object
        Dim inpercent As Object
        Dim tip_val As Object
        Dim first_pass As Object
        Dim interval As Single
        startline = New LineofData
        endline = New LineofData

        ReDim Energy(NumStorms)
        For i = 1 To NumStorms
            first_pass = True
            If StormData(i).LinesOfData = 1 Then
                If ReadGauge > 0 Then
                    ' For cumulative values (ValueType 0 or 1), the first record's depth is its
                    ' reading minus the previous reading, when one exists; otherwise the raw
                    ' reading is used. ValueType 0 also multiplies by TipVal.
                    If StormData(i).Start_ix > 1 And (ValueType = 0 Or ValueType = 1) Then
                        tip_val = precs(StormData(i).Start_ix).Gauge - precs(StormData(i).Start_ix - 1).Gauge
                    Else
                        tip_val = precs(StormData(i).Start_ix).Gauge
                    End If
                    If ValueType = 0 Then
                        inpercent = TipVal * tip_val
                    Else
                        inpercent = tip_val
                    End If

                Else
                    inpercent = TipVal
                End If
                'now need to determine time interval for single line data storms
                If ScanInterval > 0 Then
                    interval = ScanInterval
                Else
                    interval = 5
                End If

                ' Intensity comes from the storm total, while KE gets inpercent as the depth.
                ' Example: Precip 0.2 over a 5-minute interval gives 0.2 / 5 * 60 = 2.4 per hour.
                incrEnergy = StormData(i).Precip / interval * 60
                If incrEnergy > 0 Then
                    Energy(i) = Energy(i) + KE(incrEnergy, inpercent)
                Else
                    Energy(i) = 0
                End If
            Else
                ' Stops one short of End_ix so that precs(j + 1) stays inside the storm.
                For j = StormData(i).Start_ix To StormData(i).End_ix - 1
                    If first_pass = True Then
                        Energy(i) = 0
                        startline = precs(j)
                        first_pass = False
                        If ReadGauge > 0 Then
                            If StormData(i).Start_ix > 1 And (ValueType = 0 Or ValueType = 1) Then
                                tip_val = precs(StormData(i).Start_ix).Gauge - precs(StormData(i).Start_ix - 1).Gauge
                            Else
                                tip_val = precs(StormData(i).Start_ix).Gauge
                            End If
                            If ValueType = 0 Then
                                inpercent = TipVal * tip_val
                            Else
                                inpercent = tip_val
                            End If
                        Else
                            inpercent = TipVal
                        End If

                        If ScanInterval > 0 Then
                            interval = ScanInterval
                        Else
                            interval = 5
                        End If

                        ' The first record's depth counts as having fallen within one scan
                        ' interval, adding one term before the pairwise sums.
                        incrEnergy = inpercent / interval * 60
                        If incrEnergy > 0 Then
                            Energy(i) = Energy(i) + KE(incrEnergy, inpercent)
                        End If
                    End If

                    endline = precs(j + 1)
                    incrPrecip = IntervalPrecip(startline, endline)
                    interval = Minutes_Elapsed(startline, endline)

                    ' Long gaps are capped at ScanInterval, or at 5 minutes when ScanInterval is
                    ' unset and ReadGauge is 0 or (ReadGauge 1 with ValueType 0); And binds
                    ' tighter than Or. Example: a 0.01 tip 30 minutes after the last one counts as
                    ' 0.01 / 5 * 60 = 0.12 per hour, not 0.02.
                    If ScanInterval > 0 Then
                        If interval > ScanInterval Then interval = ScanInterval
                    Else
                        If ReadGauge = 0 Or ReadGauge = 1 And ValueType = 0 Then
                            If interval > 5 Then interval = 5
                        End If
                    End If

                    incrEnergy = incrPrecip / interval * 60
                    If incrEnergy > 0 Then
                        Energy(i) = Energy(i) + KE(incrEnergy, incrPrecip)
                    End If
                    startline = endline
                Next j
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Reads tmp_min.csv twice, skipping its header line each time, using fields 1–5 as month, day,
    ''' year, hour and minute and field 7 as the gauge value. The first pass finds the first record
    ''' at or after FixedIntStartDate and the last record's date. Consecutive windows IntMinutes
    ''' wide are then built from the start date, and the second pass adds each record's gauge value
    ''' into its window.
    ''' </summary>
    Sub fix_int_calc()

        Dim prec As LineofData
        prec = New LineofData
        frmMain.FixInt_Box.Visible = False

        Dim IntStartDate As Date
        Dim peak_date As Date
        IntStartDate = FixedIntStartDate
        Dim fields() As String
        Dim infile As Integer
        Dim in_string As String
        Dim line_no As Long
        Dim v_date As Date
        Dim numperiods, i, discard_lines_thru As Long

        infile = FreeFile()
        FileOpen(infile, "tmp_min.csv", OpenMode.Input)
        in_string = LineInput(infile)
        line_no = 0


        ' line_no counts data lines after the header. discard_lines_thru stays 0 if no record
        ' reaches the start date.
        Do While Not EOF(infile)
            ReDim fields(7)
            in_string = LineInput(infile)
            line_no = line_no + 1
            parse_line(in_string, fields)
            prec.Month = CType(fields(1), Short)
            prec.Day = CType(fields(2), Short)
            prec.Year = CType(fields(3), Short)
            prec.Hours = CType(fields(4), Short)
            prec.Minutes = CType(fields(5), Short)
            prec.Seconds = 0

            v_date = Date.Parse(date2string(prec.Year, prec.Month, prec.Day, prec.Hours, prec.Minutes, prec.Seconds), mycult)
            If DateTime.Compare(v_date, IntStartDate) >= 0 Then
                discard_lines_thru = line_no
                Exit Do
            End If
        Loop
        ' Reads to the end only so that v_date holds the date of the last record.
        Do While Not EOF(infile)
            ReDim fields(7)
            in_string = LineInput(infile)
            line_no = line_no + 1
            parse_line(in_string, fields)
            prec.Month = CType(fields(1), Short)
            prec.Day = CType(fields(2), Short)
            prec.Year = CType(fields(3), Short)
            prec.Hours = CType(fields(4), Short)
            prec.Minutes = CType(fields(5), Short)
            prec.Seconds = 0

            v_date = Date.Parse(date2string(prec.Year, prec.Month, prec.Day, prec.Hours, prec.Minutes, prec.Seconds), mycult)
        Loop
        FileClose(infile)


        'now I need start_date of last interval and start_date of duplicate interval

        Dim diff As Long
        diff = elapsed_minutes(IntStartDate, v_date)
        Dim q As Single
        ' Rounds up, with one more period when the last record falls on an interval's end. For
        ' example, 125 or 120 minutes with 60-minute intervals gives 3 periods.
        q = diff / IntMinutes
        If q >= Int(diff / IntMinutes) Then
            numperiods = Int(diff / IntMinutes) + 1
        Else
            numperiods = Int(diff / IntMinutes)

        End If
        ' Slot 0 is unused, and windows 1..numperiods abut one another.
        Dim temp_intervals(numperiods) As Fix_Int_Prec

        peak_date = IntStartDate
        For i = 1 To numperiods
            temp_intervals(i).start_date = peak_date
            peak_date = peak_date.AddMinutes(IntMinutes)
            temp_intervals(i).end_date = peak_date
        Next i

        infile = FreeFile()
        FileOpen(infile, "tmp_min.csv", OpenMode.Input)
        in_string = LineInput(infile)
        line_no = 0
        If discard_lines_thru > 1 Then
            Do
                in_string = LineInput(infile)
                line_no = line_no + 1
            Loop Until line_no = discard_lines_thru - 1
        End If

        Do While Not EOF(infile)
            ReDim fields(7)
            in_string = LineInput(infile)
            parse_line(in_string, fields)
            prec.Month = CType(fields(1), Short)
            prec.Day = CType(fields(2), Short)
            prec.Year = CType(fields(3), Short)
            prec.Hours = CType(fields(4), Short)
            prec.Minutes = CType(fields(5), Short)
            prec.Gauge = CType(fields(7), Single)
            prec.Seconds = 0
            v_date = Date.Parse(date2string(prec.Year, prec.Month, prec.Day, prec.Hours, prec.Minutes, prec.Seconds), mycult)
            ' Windows are half-open (start inclusive, end exclusive), so a record on a boundary
            ' goes to the later window, and a record at or beyond the last end_date is not
            ' counted.
            For i = 1 To numperiods
                If DateTime.Compare(v_date, temp_intervals(i).start_date) >= 0 And DateTime.Compare(v_date, temp_intervals(i).end_date) < 0 Then
                    temp_intervals(i).precip = temp_intervals(i).precip + prec.Gauge
                End If
            Next i


        Loop

        ' fixed_intervals is the module-level result, filled for indices 1..numperiods.
        ReDim fixed_intervals(numperiods)
        For i = 1 To numperiods
            fixed_intervals(i) = temp_intervals(i)
        Next i


        ReDim temp_intervals(0)

        FileClose(infile)


    End Sub

    ''' <summary>
    ''' Adds peak_mins to the start time and returns the calendar parts, rolling over day, month and
    ''' year. md holds cumulative day counts at each month's end. A year divisible by 4 shifts those
    ''' counts by one from February on and has 366 days.
    ''' </summary>
    Sub calc_peak_date(ByVal startline As LineofData, ByVal peak_mins As Integer, ByVal peak_secs As Integer, _
                            ByRef pk_year As Integer, ByRef pk_mon As Integer, ByRef pk_day As Integer, _
                    ByRef pk_hour As Integer, ByRef pk_mins As Integer, ByRef pk_secs As Integer)

        'finds the update of julian dates.
        Dim days_in_year As Integer
        days_in_year = 365

        Dim md(12) As Short
        Dim idx As Integer
        Dim JulDay As Integer
        Dim fracday As Integer
        Dim newmin As Integer
        Dim newsec As Integer
        Dim dayadd As Integer
        md(1) = 31
        md(2) = 59
        md(3) = 90
        md(4) = 120
        md(5) = 151
        md(6) = 181
        md(7) = 212
        md(8) = 243
        md(9) = 273
        md(10) = 304
        md(11) = 334
        md(12) = 365

        ' Day of year is Julian_days for the month plus the day of the month.
        JulDay = Julian_days(startline.Month) + startline.Day

        If startline.Year Mod 4 = 0 Then
            If startline.Month >= 3 Then JulDay = JulDay + 1
            days_in_year = 366
            For idx = 2 To 12
                md(idx) = md(idx) + 1
            Next idx

        End If
        ' Minutes since midnight. Example: 23:30 plus 45 gives 1455, which is over 1440, so the
        ' result is 00:15 on the next day.
        fracday = startline.Hours * 60 + startline.Minutes
        newmin = fracday + peak_mins
        newsec = startline.Seconds
        ' Exactly 1440 minutes with zero seconds stays on the same day, giving hour 24 and minute
        ' 0.
        If newmin > 1440 Or (newmin = 1440 And newsec > 0) Then 'it' crosses to the next day(s)
            ' Spans of more than a day. Example: newmin 3000 gives Int(1560 / 1440) = 1, so dayadd
            ' is 2 and newmin is 1560 Mod 1440 = 120, i.e. 02:00 two days later.
            If Int((newmin - 1440) / 1440) > 0 Then
                dayadd = 1 + Int((newmin - 1440) / 1440)
                newmin = (newmin - 1440) Mod 1440
                If newmin = 0 And newsec > 0 Then
                    dayadd = dayadd + 1
                End If
            Else 'must have gone exactly over a day
                dayadd = 1
                newmin = newmin - 1440
            End If
            ' Example: December 31 in a non-leap year is day 365, and 365 + 1 > 365 gives January
            ' 1 of the next year.
            If JulDay + dayadd > days_in_year Then 'this means the new date is next year
                pk_year = startline.Year + 1
                pk_mon = 1
                pk_day = JulDay + dayadd - days_in_year
                pk_hour = Int(newmin / 60)
                pk_mins = newmin Mod 60
                pk_secs = newsec
            Else
                idx = startline.Month
                Dim y As Integer
                y = md(idx)
                ' Compares against the end of the start month. Example: January 31 plus one day
                ' gives day 32, which is over 31, so the result is month 2, day 32 - 31 = 1. Only
                ' a single month step is made.
                If JulDay + dayadd > y Then
                    '   Means that new date is next month
                    pk_year = startline.Year
                    pk_mon = startline.Month + 1
                    pk_day = JulDay + dayadd - md(idx)
                Else
                    '    Still the same month.
                    pk_year = startline.Year
                    pk_mon = startline.Month
                    pk_day = startline.Day + dayadd
                End If
                pk_hour = Int(newmin / 60)
                pk_mins = newmin Mod 60
                pk_secs = newsec
            End If
        Else
            ' new peak is on the same day
            pk_year = startline.Year
            pk_mon = startline.Month
            pk_day = startline.Day
            pk_hour = Int(newmin / 60)
            pk_mins = newmin Mod 60
            pk_secs = newsec
        End If

    End Sub

    ''' <summary>
    ''' Returns date,precip,EI30,duration,peak intensity, taking intensity from column 4 of
    ''' MaxIntensity. Passing TriState.False for GroupDigits keeps thousands separators out of the
    ''' comma-separated fields.
    ''' </summary>
    Function RUSLE2_Storm_String_English(ByRef Storm As Object, ByRef StormData As Object, _
             ByRef MaxIntensity As Object, ByRef EI30 As Object, ByRef Energy As Object) As String
        Dim StormString As String
        Dim tempStormId, tempdate, temday, temyear As String

        StormString = ""
        tempStormId = ""

        ' Str puts a leading space before positive numbers, which Trim removes. Single digits are
        ' zero-padded, so month 3 becomes "03". The year is padded the same way, so a four-digit
        ' year is left as stored.
        tempdate = Trim(Str(StormData(Storm).StartMonth))
        If Len(tempdate) = 1 Then
            tempdate = "0" & tempdate
        End If
        temday = Trim(Str(StormData(Storm).StartDay))
        If Len(temday) = 1 Then
            temday = "0" & temday
        End If
        temyear = Trim(Str(StormData(Storm).StartYear))
        If Len(temyear) = 1 Then
            temyear = "0" & temyear
        End If

        tempStormId = tempdate & "/" & temday & "/" & temyear
        StormString = tempStormId & "," & FormatNumber(StormData(Storm).Precip, 2, , , TriState.False) & "," _
                    & FormatNumber(EI30(Storm), 3, , , TriState.False) & "," & FormatNumber(StormData(Storm).Duration, 2, , , TriState.False) _
                    & "," & FormatNumber(MaxIntensity(Storm, 4).Intensity, 3, , , TriState.False)

        RUSLE2_Storm_String_English = StormString

    End Function

End Module
