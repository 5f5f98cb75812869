' Turns each storm's timed precipitation records into a per-minute depth array, then slides a
' window of IntensityInterval minutes over it to find the storm's highest intensity, expressed per
' hour. Storms with no records are read from the shared precs list between each storm's Start_ix
' and End_ix, using globals such as ScanInterval, ReadGauge, TipVal and ValueType. Logs with
' coarse scan intervals have each block reshaped into a sloped profile before the search. The
' minute arrays can also be written to CSV files, controlled by the global flags minute_output and
' write_mins. Both flags are cleared before returning, so each file is written only on the call
' that finds its flag set. The function also rewrites each processed storm's Precip, and it
' temporarily swaps NumStorms when Model is "WEPP".
Imports RIST.GlobalVars
Imports System.IO
Imports System.Math
Imports RIST.DataTypes
Imports System.Globalization.CultureInfo


Partial Module Subs


    ''' <summary>
    ''' Returns an array of MaxIntensity indexed 1 to NumStorms; element 0 is never filled.
    ''' IntensityInterval is ByRef and can be raised to ScanInterval inside the loop, so the caller
    ''' and every later storm see the new value.
    ''' </summary>
    Public Function Calculate_Intensity(ByRef StormData() As Storm, _
                                        ByRef IntensityInterval As Object, _
                                        ByRef Model As Object) As Object


        'Description: Converts cumulative values to discrete depths of precipitation for each time step.
        'This allows for the calculation of intensity over specified time intervals.

        'Parameters:
        '[in]    StormData                                Data structure containing storm precipitation and interevent data
        '[in]    IntensityInterval                        The length of the intensity interval
        '[out]   Intensity                                Storm maximum intensity for the given interval


        Dim lines_diff As Single
        Dim whole_int As Integer
        Dim floor_mins As Integer
        Dim i As Integer, j As Integer, m As Integer, ii As Integer
        Dim keep_numstorms As Object = Nothing
        Dim minutes As Object
        Dim end_line As Object
        Dim tot_intense As Double
        Dim num_minutes As Single
        ' Elements start zeroed, so Intensity begins at 0; the window search below relies on this
        ' to accept its first positive result.
        Dim max_intense As MaxIntensity()
        Dim max_colapse As Single
        Dim max_time_ix As Integer
        Dim num_scan_min_steps As Integer
        Dim num_scan_min_steps_orig As Integer
        Dim num_scan_steps As Integer
        Dim num_scan_steps_30min_int As Integer
        Dim key_date As Integer
        Dim peak_seconds As Integer
        Dim tot_mins_for_intense As Integer
        Dim summary_file As Int32
        Dim output_line As String
        Dim outfile As Integer
        Dim interval_duration As Integer
        Dim intense As Double
        Dim end_time As Integer
        Dim offset_mins As Integer
        Dim total_precip As Single
        Dim storm_precip As Single
        Dim Current_Ix As Integer
        Dim j1 As Integer
        Dim j2 As Integer
        Dim k1 As Integer
        Dim i2 As Integer
        Dim partial_prev_min As Single
        Dim partial_following_min1 As Single
        Dim partial_preceding_min1 As Single
        Dim pseudotips_this_minute As Single
        Dim total_mins_elapsed As Single
        ' Index k holds the depth that fell in minute k, counted from the storm's first record,
        ' with the pad minutes included. Index 0 is always 0.
        Dim precip_minutes() As Single
        Dim y() As Single
        Dim dt() As Single
        Dim total_prec() As Single
        Dim tf1() As Integer
        Dim tf2() As Integer
        Dim y_minus1 As Single
        Dim y_plus1 As Single
        Dim yj_half1 As Single
        Dim yj_half2 As Single
        Dim t_aster As Double
        Dim c_aster As Single
        Dim peak As Single
        Dim j2_subscr As Integer
        Dim begin_time As DateTime
        Dim begin_date As String
        Dim plot_date_time As DateTime
        Dim plot_orig_date As String
        ' NumStorms is swapped before the ReDim and the loop, so both follow the WEPP storm count.
        ' The original value is put back just before the result is returned.
        If Model = "WEPP" Then 'weep has to change its NumStorms at some point so it only sends WEPP data to CLIGEN
            keep_numstorms = NumStorms
            NumStorms = NumWEPPStorms
        End If

        i2 = 0
        ' The array is sized after the swap, so it matches the count the loop actually uses.
        ReDim max_intense(NumStorms)
        minutes = New LineofData

        'set up storm minute by minute precipitation output file for plotting
        If minute_output = True Then
            ' One summary file covers every storm in the call; each storm appends its rows in the
            ' loop, and the file is closed after the loop.
            summary_file = FreeFile()
            FileOpen(summary_file, strm_min_out_file, OpenMode.Output)
            'Write header information into summary file
            output_line = "Storm_Index,Date,Time,Storm_Minute,Precipitation"
            ' OutputUnits only selects the unit label in the header. Values are written as they
            ' are held, with no conversion here.
            If OutputUnits = 0 Then
                output_line = output_line & "_(in)"
            Else
                output_line = output_line & "_(mm)"
            End If
            PrintLine(summary_file, output_line)
        End If

        If write_mins = True Then
            ' Creating the file here truncates any earlier content. Each storm then reopens it in
            ' Append mode, so rows accumulate under this single header.
            outfile = FreeFile()
            FileOpen(outfile, "tmp_min.csv", OpenMode.Output)
            PrintLine(outfile, "[Header]")
            FileClose(outfile)
        End If



        'Set up the data storage variables and initial values
        For i = 1 To NumStorms
            'assign begin_date as a string.  format issues were stopping this from working on different computers
            begin_date = Trim(Str(StormData(i).StartMonth)) & "/"
            begin_date = begin_date & Trim(Str(StormData(i).StartDay)) & "/"
            begin_date = begin_date & Trim(Str(StormData(i).StartYear))

            ' The parsed start time is used only to stamp rows in the two output files; the
            ' intensity calculation never reads it.
            begin_time = DateTime.Parse(begin_date, mycult)
            begin_time = begin_time.AddHours(StormData(i).StartHours)
            begin_time = begin_time.AddMinutes(StormData(i).StartMinutes)
            begin_time = begin_time.AddSeconds(StormData(i).StartSeconds)

            ' Short storms in the RUSLE 30-minute case treat the whole depth as falling in half an
            ' hour, so doubling gives a per-hour rate. For example, Precip 0.4 gives 0.8. No
            ' minute array is built for these storms, Precip is left as is, and collapse_duration
            ' and duration stay 0.
            If StormData(i).Duration < 30 / 60 And IntensityInterval = 30 And Model = "RUSLE" Then
                max_intense(i).Intensity = StormData(i).Precip * 2
                max_intense(i).Month = StormData(i).StartMonth
                max_intense(i).Day = StormData(i).StartDay
                max_intense(i).Year = StormData(i).StartYear
                max_intense(i).Hours = StormData(i).StartHours
                max_intense(i).Minutes = StormData(i).StartMinutes
                max_intense(i).Seconds = StormData(i).StartSeconds
            Else
                ' When gauge logs are coarser than the requested interval, the window is widened
                ' to one scan block; for example, ScanInterval 15 with interval 10 becomes 15.
                ' Because the parameter is ByRef, this widening persists.
                If ReadGauge = 1 And ScanInterval > IntensityInterval Then 'tipretriever log type
                    IntensityInterval = ScanInterval
                End If

                ' Duration times 60 is compared with minutes here. A storm shorter than the window
                ' spreads its whole depth over the window, so Precip 0.3 with interval 30 gives
                ' 0.6.
                If StormData(i).Duration * 60 < IntensityInterval Then
                    max_intense(i).Intensity = StormData(i).Precip / IntensityInterval * 60
                    max_intense(i).Month = StormData(i).StartMonth
                    max_intense(i).Day = StormData(i).StartDay
                    max_intense(i).Year = StormData(i).StartYear
                    max_intense(i).Hours = StormData(i).StartHours
                    max_intense(i).Minutes = StormData(i).StartMinutes
                    max_intense(i).Seconds = StormData(i).StartSeconds
                Else
                    minutes = precs(StormData(i).Start_ix)
                    end_line = precs(StormData(i).End_ix)
                    lines_diff = minutes_diff(minutes, end_line)
                    whole_int = Int(lines_diff)
                    ' end_time is the ceiling of the minutes from the first to the last record;
                    ' for example, 42.3 gives 43.
                    If lines_diff > whole_int Then end_time = whole_int + 1 Else end_time = whole_int
                    If end_time < 1 And ScanInterval = 0 Then end_time = 1

                    ' The array is padded by offset_mins at the front because the first record's
                    ' depth is spread over minutes 1 to offset_mins. The pad is ScanInterval for
                    ' scan logs and 5 otherwise. It is 0 only for a gauge-style log whose first
                    ' record has Gauge 0, since that record adds nothing.
                    If ScanInterval > 0 Then
                        end_time = end_time + ScanInterval
                        offset_mins = ScanInterval
                    Else
                        If ReadGauge = 0 Or (ReadGauge = 1 And minutes.Gauge > 0) Then
                            end_time = end_time + 5
                            offset_mins = 5
                        Else
                            offset_mins = 0
                        End If
                    End If

                    ' The array is sized 0 to end_time, which covers every minute index that a
                    ' record's interval_duration can reach.
                    ReDim precip_minutes(end_time)
                    total_precip = 0
                    ' m carries the previous record's interval_duration into the next pass. It
                    ' tells whether the current record falls in a later minute than the one before
                    ' it.
                    m = 1
                    precip_minutes(0) = 0
                    For Current_Ix = StormData(i).Start_ix To StormData(i).End_ix
                        ' A first record with Gauge 0 contributes no depth, and it leaves m at 0
                        ' for the second record.
                        If ReadGauge = 1 And Current_Ix = StormData(i).Start_ix And precs(Current_Ix).Gauge = 0 Then
                            interval_duration = 0
                        ElseIf Current_Ix > StormData(i).Start_ix Then
                            ' interval_duration is the ceiling of the minutes since the storm's
                            ' first record, plus the pad. For example, 7.4 minutes with offset 5
                            ' gives 8 + 5 = 13.
                            lines_diff = minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix))
                            whole_int = CInt(lines_diff)
                            floor_mins = Int(lines_diff)
                            If lines_diff > floor_mins Then interval_duration = floor_mins + 1 Else interval_duration = floor_mins
                            interval_duration = interval_duration + offset_mins
                            ' The record's depth comes from one of three sources. Plain tip logs
                            ' use TipVal for every record. When ValueType is 0, a record with
                            ' Gauge 1 also uses TipVal. Otherwise the depth is measured by
                            ' IntervalPrecip between the previous record and this one.
                            If ReadGauge = 0 Then
                                total_precip = TipVal  'assign precipitation total
                            ElseIf (ValueType = 0 And precs(Current_Ix).Gauge = 1) Then
                                total_precip = TipVal  'uses tip value for the first tip in a minute interval
                            Else
                                total_precip = IntervalPrecip(precs(Current_Ix - 1), precs(Current_Ix))  'total depth over interval
                            End If

                            ' When there is no scan interval, fractions of the first and last
                            ' minutes weight the split. For example, a previous record at 3.25
                            ' minutes and this one at 6.6 minutes give partial_preceding 0.75 and
                            ' partial_following 0.6. A whole-minute time gives a weight of 1. If
                            ' the record stays in the same minute as the last one, the preceding
                            ' weight is 0.
                            If ScanInterval = 0 Then
                                If interval_duration > m Then
                                    If lines_diff > floor_mins Then
                                        partial_following_min1 = lines_diff - floor_mins
                                    Else
                                        partial_following_min1 = 1
                                    End If
                                    If minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1)) > Int(minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1))) Then
                                        partial_preceding_min1 = 1 - (minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1)) - Int(minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1))))
                                    Else
                                        partial_preceding_min1 = 1
                                    End If
                                Else
                                    partial_following_min1 = 1
                                    partial_preceding_min1 = 0
                                End If
                                ' Gaps are capped at 5 minutes, so a record that follows a long
                                ' dry spell spreads its depth over at most 5 minutes.
                                lines_diff = minutes_diff(precs(Current_Ix - 1), precs(Current_Ix))
                                If lines_diff > 5 Then lines_diff = 5
                            Else
                                ' For scan logs, each record is taken to cover one full scan
                                ' interval, and no fractional weighting is applied.
                                lines_diff = ScanInterval
                                partial_preceding_min1 = 1
                                partial_following_min1 = 1
                            End If

                            ' The per-minute share is the depth divided by the gap; for example,
                            ' 0.01 over 2 minutes gives 0.005. Records with identical times have a
                            ' zero gap, so the whole depth is kept as one share.
                            If lines_diff > 0 Then
                                pseudotips_this_minute = total_precip / lines_diff
                            Else
                                'no break in the time steps, so no change in precip
                                pseudotips_this_minute = total_precip
                            End If

                            ' tot_mins_for_intense is the first minute that receives this record's
                            ' share. It equals the floor of the previous record's elapsed minutes
                            ' plus the pad, plus 1 unless both records have the same elapsed time.
                            ' For example, previous 3.25 and offset 5 give 3 + 1 + 5 = 9, with
                            ' interval_duration 12.
                            If minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix)) = minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1)) Then
                                tot_mins_for_intense = Int(minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1))) + offset_mins
                            Else
                                tot_mins_for_intense = Int(minutes_diff(precs(StormData(i).Start_ix), precs(Current_Ix - 1))) + 1 + offset_mins
                            End If

                            ' This matches the 5-minute gap cap above, so the spread covers at
                            ' most interval_duration minus 4 through interval_duration. For
                            ' example, a start of 6 and an end of 26 becomes a start of 22.
                            If ScanInterval = 0 And interval_duration - tot_mins_for_intense > 4 Then
                                tot_mins_for_intense = interval_duration - 4
                            ElseIf ScanInterval > 0 Then
                                ' A whole ScanInterval spreads the depth over exactly ScanInterval
                                ' minutes ending at interval_duration; for example, 15 and 35 give
                                ' minutes 21 to 35. A fractional ScanInterval starts one minute
                                ' later in index terms.
                                If ScanInterval > Int(ScanInterval) Then
                                    tot_mins_for_intense = interval_duration - Int(ScanInterval)
                                Else
                                    tot_mins_for_intense = interval_duration - Int(ScanInterval) + 1
                                End If
                            End If
                            ' When the spread is a single minute, the full record depth is added
                            ' there, not the per-minute share.
                            If interval_duration = tot_mins_for_intense Then 'when interval duration and mins_for_intense are equal assign precipitation to currect min only
                                precip_minutes(interval_duration) = precip_minutes(interval_duration) + total_precip
                            ElseIf interval_duration - tot_mins_for_intense = 1 Then 'assigns precipitation to current and previous minute when they are 1 min apart
                                precip_minutes(interval_duration - 1) = precip_minutes(interval_duration - 1) + pseudotips_this_minute * partial_preceding_min1
                                precip_minutes(interval_duration) = precip_minutes(interval_duration) + pseudotips_this_minute * partial_following_min1
                            Else
                                'assigns partial precipitation to first minute in interval
                                For j1 = tot_mins_for_intense To interval_duration
                                    If j1 = tot_mins_for_intense Then 'first minute
                                        precip_minutes(j1) = precip_minutes(j1) + pseudotips_this_minute * partial_preceding_min1
                                    ElseIf j1 = interval_duration Then 'last minute
                                        precip_minutes(j1) = precip_minutes(j1) + pseudotips_this_minute * partial_following_min1
                                    Else
                                        precip_minutes(j1) = precip_minutes(j1) + pseudotips_this_minute 'middle minutes
                                    End If
                                Next
                            End If

                        Else
                            If ReadGauge = 1 And precs(Current_Ix).Gauge = 0 Then
                                interval_duration = 0
                                total_precip = 0
                            Else
                                ' The first record has no earlier record to measure a gap from.
                                ' Its depth is spread evenly over minutes 1 to the pad length that
                                ' was reserved above; for example, 0.01 over 5 minutes gives 0.002
                                ' per minute.
                                If ScanInterval > 0 Then 'Case where logs type is 5min or 15min like tip retriever
                                    interval_duration = ScanInterval
                                Else
                                    interval_duration = 5
                                End If
                                If ReadGauge = 1 Then 'tipretriever log type
                                    ' This reads the record just before Start_ix, so for
                                    ' gauge-style logs that index must exist in precs.
                                    total_precip = IntervalPrecip(precs(StormData(i).Start_ix - 1), precs(StormData(i).Start_ix))
                                Else
                                    total_precip = TipVal 'else use the tipval
                                End If
                            End If

                            If total_precip > 0 Then
                                'assign partial interval precipitation to partial intervals
                                num_minutes = interval_duration
                                pseudotips_this_minute = total_precip / num_minutes
                                tot_mins_for_intense = 1
                                'put pseudotips (represents one bucket tip each) into array in proper minutes
                                For j1 = tot_mins_for_intense To interval_duration
                                    precip_minutes(j1) = precip_minutes(j1) + pseudotips_this_minute
                                Next
                            End If
                        End If
                        'take current interval duration and assign it to the previous interval duration in preparation for the next loop
                        m = interval_duration
                    Next

                    'smooth out the scan intervals into minutes
                    If ReadGauge = 1 And ScanInterval > 1 Then
                        num_scan_min_steps_orig = UBound(precip_minutes)

                        ' The number of blocks is the ceiling of the minute count over the scan
                        ' interval. Example: UBound 40 and ScanInterval 15 give 3 blocks, 1-15,
                        ' 16-30 and 31-40; the last block ends with the array.
                        num_scan_min_steps = Int(num_scan_min_steps_orig / ScanInterval)
                        If num_scan_min_steps_orig / ScanInterval > num_scan_min_steps Then
                            num_scan_steps = num_scan_min_steps + 1
                        Else
                            num_scan_steps = num_scan_min_steps
                        End If
                        ' The block arrays are indexed 1 to num_scan_steps. tf1 and tf2 hold each
                        ' block's first and last minute, dt holds its length, total_prec holds its
                        ' depth, and y holds its mean per-minute depth.
                        ReDim y(num_scan_steps)
                        ReDim dt(num_scan_steps)
                        ReDim tf1(num_scan_steps)
                        ReDim tf2(num_scan_steps)
                        ReDim total_prec(num_scan_steps)

                        'if between two scan intervals, might need to add 1 to total_min_steps to get 15.25=16 or 14.4=15
                        For j1 = 1 To num_scan_steps 'Total_scan_steps
                            ' Block j covers minutes (j-1)*S+1 to j*S. The last block's end is
                            ' clipped to the array bound; for example, S of 15 and UBound 40 give
                            ' 31 to 40.
                            If j1 = 1 Then
                                tf1(j1) = 1
                                tf2(j1) = CInt(ScanInterval)
                            Else
                                tf1(j1) = tf2(j1 - 1) + 1
                                tf2(j1) = tf2(j1 - 1) + CInt(ScanInterval)
                            End If
                            If tf2(j1) > UBound(precip_minutes) Then tf2(j1) = UBound(precip_minutes)
                            dt(j1) = CInt(ScanInterval)

                            For k1 = tf1(j1) To tf2(j1)
                                ' The last block is still divided by the whole scan interval below.
                                total_prec(j1) = total_prec(j1) + precip_minutes(k1)
                            Next
                            y(j1) = total_prec(j1) / dt(j1)
                        Next
                        ' The second pass replaces each block's flat mean with a sloped profile
                        ' that joins smoothly to its neighbours. A missing neighbour past either
                        ' end counts as 0.
                        j1 = num_scan_steps
                        For j2 = 1 To j1
                            If total_prec(j2) > 0 Then
                                If dt(j2) >= 2 Then
                                    If j2 > 1 Then
                                        If j2 = j1 Then
                                            y_minus1 = y(j2 - 1)
                                            y_plus1 = 0
                                        Else
                                            y_minus1 = y(j2 - 1)
                                            y_plus1 = y(j2 + 1)
                                        End If
                                    Else
                                        If j2 = j1 Then
                                            y_plus1 = 0
                                        Else
                                            y_plus1 = y(j2 + 1)
                                        End If
                                        y_minus1 = 0
                                    End If

                                    ' The half values are the midpoints between this block's mean
                                    ' and each neighbour's mean. They act as the profile's
                                    ' starting and ending levels at the block edges.
                                    yj_half1 = (y(j2) + y_minus1) / 2
                                    yj_half2 = (y(j2) + y_plus1) / 2

                                    ' When a block is a strict peak or trough, the profile rises
                                    ' or falls linearly to an apex at minute c_aster and then
                                    ' returns. For example, y 0.04 with zero neighbours gives
                                    ' halves of 0.02, t_aster 0.5 and a peak of 0.06. For tf1 16
                                    ' and dt 15, that puts c_aster at 22.5, so minutes 16 to 22
                                    ' rise and 23 to 30 fall.
                                    If (y(j2) > y_minus1 And y(j2) > y_plus1) Or (y(j2) < y_minus1 And y(j2) < y_plus1) Then
                                        t_aster = 1 - (y(j2) - yj_half2) / (2 * y(j2) - yj_half1 - yj_half2)
                                        c_aster = tf1(j2) + t_aster * dt(j2) - 1

                                        peak = 2 * y(j2) + (t_aster * (yj_half2 - yj_half1) - yj_half2)
                                        ' A peak that is not positive would make the profile
                                        ' negative, so the block keeps its flat mean instead.
                                        If (peak > 0) Then
                                            j2_subscr = 1
                                            For i2 = tf1(j2) To tf2(j2)
                                                If i2 <= c_aster Then
                                                    precip_minutes(i2) = j2_subscr / dt(j2) * (peak - yj_half1) / (t_aster) + yj_half1
                                                Else
                                                    precip_minutes(i2) = (peak - yj_half2) / (1 - t_aster) * (1 - j2_subscr / dt(j2)) + yj_half2
                                                End If
                                                j2_subscr = j2_subscr + 1
                                            Next
                                        Else
                                            For i2 = tf1(j2) To tf2(j2)
                                                precip_minutes(i2) = y(j2)
                                            Next
                                        End If
                                    Else
                                        ' When both neighbours equal this block, both halves equal
                                        ' y and the block stays flat. Otherwise the means are
                                        ' monotone, and a two-segment ramp runs from yj_half1 up
                                        ' or down to y at c_aster, then on to yj_half2.
                                        If y(j2) = yj_half1 And y(j2) = yj_half2 Then
                                            For i2 = tf1(j2) To tf2(j2)
                                                precip_minutes(i2) = y(j2)
                                            Next
                                        Else
                                            'calc t_aster, c_aster
                                            t_aster = (y(j2) - (yj_half2 + y(j2)) / 2) / (((yj_half1 + y(j2)) / 2) - ((yj_half2 + y(j2)) / 2))
                                            ' In the monotone case, t_aster reduces to (y -
                                            ' yj_half2) / (yj_half1 - yj_half2). For example,
                                            ' neighbours 0.02 and 0.06 around 0.04 give halves of
                                            ' 0.03 and 0.05, so t_aster is 0.5.
                                            c_aster = tf1(j2) + t_aster * dt(j2) - 1

                                            j2_subscr = 1

                                            For i2 = tf1(j2) To tf2(j2)
                                                If i2 <= c_aster Then
                                                    precip_minutes(i2) = j2_subscr / dt(j2) * ((y(j2) - yj_half1) / t_aster) + yj_half1
                                                Else
                                                    precip_minutes(i2) = (1 - j2_subscr / dt(j2)) * (y(j2) - yj_half2) / (1 - t_aster) + yj_half2
                                                End If
                                                j2_subscr = j2_subscr + 1
                                            Next
                                        End If
                                    End If

                                Else
                                    ' Blocks shorter than 2 minutes are too short to reshape, so
                                    ' they keep their mean.
                                    For i2 = tf1(j2) To tf2(j2)
                                        precip_minutes(i2) = y(j2)
                                    Next
                                End If
                            Else
                                ' Dry blocks are reset to exactly 0 across their minutes.
                                For i2 = tf1(j2) To tf2(j2)
                                    precip_minutes(i2) = 0
                                Next
                            End If
                        Next
                    End If

                    'print minute values into file to plot
                    If minute_output = True Then
                        ' Start times with nonzero seconds are moved up to the next whole minute.
                        ' Each array index, including 0, then gets one row stamped one minute
                        ' after the previous row.
                        plot_date_time = begin_time

                        'round sec up to next minute if sec>0
                        If plot_date_time.Second > 0 Then
                            plot_date_time = plot_date_time.AddSeconds(-plot_date_time.Second)
                            plot_date_time = plot_date_time.AddMinutes(1)
                        End If


                        For j = 0 To UBound(precip_minutes)
                            ' Each row is the storm index, the short date and short time in the
                            ' current culture's format, the minute index, and the depth to 5
                            ' decimals.
                            plot_orig_date = i & "," & FormatDateTime(plot_date_time, DateFormat.ShortDate) & "," & _
                                                         FormatDateTime(plot_date_time, DateFormat.ShortTime) & "," & j & "," & _
                                             FormatNumber(precip_minutes(j), 5, TriState.False, TriState.False, TriState.False)

                            PrintLine(summary_file, plot_orig_date)
                            plot_date_time = plot_date_time.AddMinutes(1)
                        Next
                    End If

                    'print minute values into temporary file
                    If write_mins = True Then
                        ' These rows use the same rounded start time as the summary file. Their
                        ' seconds column therefore holds 0.
                        plot_date_time = begin_time

                        'round sec up to next minute if sec>0
                        If plot_date_time.Second > 0 Then
                            plot_date_time = plot_date_time.AddSeconds(-plot_date_time.Second)
                            plot_date_time = plot_date_time.AddMinutes(1)
                        End If

                        outfile = FreeFile()
                        ' The file is reopened in Append mode for each storm, so rows stack after
                        ' the header written before the loop.
                        FileOpen(outfile, "tmp_min.csv", OpenMode.Append)

                        For j = 0 To UBound(precip_minutes)
                            plot_orig_date = plot_date_time.Month & "," & _
                                              plot_date_time.Day & "," & _
                                              plot_date_time.Year & "," & _
                                              plot_date_time.Hour & "," & _
                                              plot_date_time.Minute & "," & _
                                              plot_date_time.Second & "," & _
                                              FormatNumber(precip_minutes(j), 5, TriState.False, TriState.False, TriState.False)

                            PrintLine(outfile, plot_orig_date)
                            plot_date_time = plot_date_time.AddMinutes(1)
                        Next
                        FileClose(outfile)
                    End If

                    intense = 0.0

                    'Find maximum precipitation total by rolling through all min totals and
                    'adding the total of IntensityInterval minutes
                    num_scan_steps_30min_int = IntensityInterval - 1
                    ' Each window spans IntensityInterval minutes from j1, and its sum times 60
                    ' over the interval gives a per-hour rate; for example, a window sum of 0.5
                    ' over 30 minutes gives 1.0. If the array is shorter than the window, the loop
                    ' never runs and Intensity stays 0.
                    For j1 = 1 To UBound(precip_minutes) - num_scan_steps_30min_int
                        tot_intense = 0
                        For k1 = j1 To j1 + num_scan_steps_30min_int
                            tot_intense = tot_intense + precip_minutes(k1)
                        Next
                        'IntensityInterval is a variable that will be set by the user
                        intense = tot_intense / IntensityInterval * 60
                        ' Only a strictly larger value replaces the stored maximum, so the
                        ' earliest of several equal windows is kept.
                        If intense > max_intense(i).Intensity Then
                            max_intense(i).Intensity = intense
                            ' key_date is the window's middle minute, rounded by CInt, which
                            ' rounds halves to even; for example, j1 10 with interval 30 gives
                            ' 24.5, which becomes 24. It is capped at end_time and then used to
                            ' cut off the collapse sum below.
                            key_date = CInt(j1 + num_scan_steps_30min_int / 2)
                            max_time_ix = j1
                            If key_date > end_time Then key_date = end_time
                            peak_seconds = minutes.Seconds
                            ' The storm's first record, the window's start index and that record's
                            ' seconds are passed to calc_peak_date along with the date fields of
                            ' max_intense(i), to set the peak time.
                            calc_peak_date(minutes, max_time_ix, peak_seconds, max_intense(i).Year, _
                                            max_intense(i).Month, max_intense(i).Day, _
                                            max_intense(i).Hours, max_intense(i).Minutes, max_intense(i).Seconds)
                        End If
                        If (j1 + num_scan_steps_30min_int) = UBound(precip_minutes) Then Exit For
                    Next

                    ' The collapsed duration starts at 5. It then adds the gap between each pair
                    ' of consecutive records, capping any single gap at 30 minutes, until a record
                    ' passes key_date.
                    max_colapse = 5
                    partial_prev_min = 0

                    If StormData(i).End_ix > StormData(i).Start_ix Then
                        For ii = StormData(i).Start_ix + 1 To StormData(i).End_ix
                            num_minutes = Minutes_Elapsed(precs(ii - 1), precs(ii))

                            total_mins_elapsed = Minutes_Elapsed(precs(StormData(i).Start_ix), precs(ii))
                            ' For the record that passes key_date, the gap is replaced by key_date
                            ' minus the minutes already summed. For example, gaps of 10 and 45
                            ' with key_date 40 give 5 + 10 + 30 = 45.
                            If total_mins_elapsed > key_date Then
                                num_minutes = key_date - partial_prev_min
                            End If

                            If num_minutes > 30 Then
                                max_colapse = max_colapse + 30
                            Else
                                max_colapse = max_colapse + num_minutes
                            End If
                            partial_prev_min = partial_prev_min + num_minutes
                            If total_mins_elapsed > key_date Then
                                Exit For
                            End If
                        Next
                    End If

                    max_intense(i).collapse_duration = max_colapse
                    ' The stored duration is end_time, which includes the pad minutes.
                    max_intense(i).duration = end_time

                    ' If no window produced a rate, the storm's Precip divided by its Duration is
                    ' used instead.
                    If max_intense(i).Intensity = 0 Then
                        max_intense(i).Intensity = StormData(i).Precip / StormData(i).Duration
                    End If

                    storm_precip = 0
                    ' Precip is replaced by the sum of the minute array, after any smoothing. It
                    ' is rounded to hundredths through CInt, which rounds halves to even; for
                    ' example, 1.2349 becomes 1.23.
                    For j = 0 To UBound(precip_minutes)
                        storm_precip = storm_precip + precip_minutes(j)
                    Next
                    StormData(i).Precip = CInt(storm_precip * 100) / 100
                End If
            End If
        Next

        If minute_output = True Then
            ' Clearing the flag means later calls write no minute rows unless the flag is set
            ' again, and the file is closed only on the call that opened it.
            minute_output = False
            FileClose(summary_file)
        End If
        ' write_mins is cleared unconditionally, so the temporary file is filled on at most one
        ' call per setting of the flag.
        write_mins = False
        If Model = "WEPP" Then 'weep has to change its NumStorms at some point so it only sends WEPP data to CLIGEN
            NumStorms = keep_numstorms
        End If

        Calculate_Intensity = max_intense
    End Function

End Module
