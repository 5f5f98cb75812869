Partial Module Subs

    Public Sub Compile_Single_File(ByRef InputFileName As Object)
        Dim FNum, FNum2 As Object
        Dim recs_skipped As Object
        Dim leftover_precs As Object
        Dim j As Integer
        Dim Savedline As Object
        Dim SaveFlag As Integer
        Dim L1, L2 As LineofData
        Dim missing_days() As Date
        Dim minutes_between As Object
        Dim back_rec As Object

        L1 = New LineofData
        L2 = New LineofData

        ReDim Start_Stop(4)
        ReDim Rec_Period(1)

        ReDim missing_days(0)
        Dim TempPrecFile As Object
        ' Opened for output, so each call replaces the previous temp file.
        TempPrecFile = My.Application.Info.DirectoryPath & "\tempdata.txt"

        FNum = FreeFile()
        FileOpen(FNum, InputFileName, OpenMode.Input)
        HeaderSkip(FNum)

        FNum2 = FreeFile()
        FileOpen(FNum2, TempPrecFile, OpenMode.Output)

        Dim j2 As Integer
        Dim dataline As String
        Dim precnum2 As Integer
        Dim k As Object
        Dim errMsg As String
        Dim x As Integer
        Dim z As String
        Dim rec_num As Long
        Dim lastC2() As LineofData
        Dim prevcoord, lastC As LineofData

        'skip the first few bad lines in the file.
        rec_num = HeaderRec

        If FirstRec_opt = 1 Then
            recs_skipped = 0
            On Error GoTo ErrorHandler

            'we are writting the first valid record to the L2 variable. 
            'it contains the date for the start of the first record
            'that has enough   valid records to do a  match with the record before it.
            'before this we were just throwing away poorly formed data
            'and duplicate data that may be in the text file that was not caught in
            'precprep.
            dataline = LineInput(FNum)
            rec_num = rec_num + 1
            L2 = GetLine(dataline, rec_num, InputFileName)
            On Error GoTo FinalSaveAndClose

            ' Start_Stop(1) and (3) hold the date and time of the first record. Start_Stop(2) and
            ' (4) hold those of the last record.
            Start_Stop(1) = Date.Parse(L2.Month & "/" & L2.Day & "/" & L2.Year, mycult)
            Start_Stop(3) = TimeValue(L2.Hours & ":" & L2.Minutes & ":" & Int(L2.Seconds))
            ' Reads forward until a record is at least 2 minutes after the first one, or the file
            ' ends. Skipping recs_skipped lines later makes output start at that record.
            Do
                dataline = LineInput(FNum)
                rec_num = rec_num + 1
                L1 = GetLine(dataline, rec_num, InputFileName)
                recs_skipped = recs_skipped + 1
                minutes_between = Minutes_Elapsed(L2, L1)
            Loop While minutes_between < 2 And Not EOF(FNum)
        End If

        FileClose(FNum)

        ' write the last records to a temp file to
        ' recalculate interval data and check for interval data if we
        ' are using scanning data. a flag in call YEARS_OF_RECORD that adds data to the daily interval flag
        On Error GoTo ErrorHandler
        k = 0 ' the number of records in the file

        FileOpen(FNum, InputFileName, OpenMode.Input)
        HeaderSkip(FNum)
        rec_num = HeaderRec
        Do While Not EOF(FNum)
            dataline = LineInput(FNum)
            rec_num = rec_num + 1
            ' A blank line ends the count, so k and Rec_Period cover only records before it.
            If Trim(dataline) = "" Then Exit Do
            L1 = GetLine(dataline, rec_num, InputFileName)
            ' How deal with making sure all the precname is the same? i.e. Sta 31 in some, sta_31 in others.
            If k = 0 Then
                ' Rec_Period(0) is set only from the first record, and Rec_Period(1) is
                ' overwritten until the last one.
                Rec_Period(0) = Date.Parse(date2string(L1.Year, L1.Month, L1.Day, L1.Hours, L1.Minutes, L1.Seconds), mycult)
                ' Storm years cut to two digits are later read back within the hundred years
                ' that start at the first record's year.
                mycult.DateTimeFormat.Calendar.TwoDigitYearMax = Rec_Period(0).Year + 99
            End If
            Rec_Period(1) = Date.Parse(date2string(L1.Year, L1.Month, L1.Day, L1.Hours, L1.Minutes, L1.Seconds), mycult)
            k = k + 1
        Loop

        ' if input file has NO header data entitled "History of Data Changes"
        ' then handle in WriteSWAT68 file.
        ReDim lastC2(10)

        If LastRec_opt = 1 Then
            For j = 1 To 10
                lastC2(j) = New LineofData
            Next
            FileClose(FNum)
            FileOpen(FNum, InputFileName, OpenMode.Input)
            HeaderSkip(FNum)
            For j = 1 To (k - 10)
                dataline = LineInput(FNum)
            Next
            rec_num = j
            For j = 1 To 10
                dataline = LineInput(FNum)
                rec_num = rec_num + 1
                lastC2(j) = GetLine(dataline, rec_num, InputFileName)
            Next
            ' obtained the last records of the file.
            ' getting times to find last 2 records
            prevcoord = New LineofData
            lastC = lastC2(10)
            Start_Stop(2) = Date.Parse(date2string(lastC.Year, lastC.Month, lastC.Day, lastC.Hours, lastC.Minutes, lastC.Seconds), mycult)
            Start_Stop(4) = TimeValue(lastC.Hours & ":" & lastC.Minutes & ":" & Int(lastC.Seconds))
            leftover_precs = 0
            'leftover_precs is the number of lines looked back to find the most different coordinate
            back_rec = 9
            ' Walks back from the tenth record until one is at least 2 minutes before the last, or
            ' to the first of the ten. leftover_precs counts the steps taken.
            Do
                prevcoord = lastC2(back_rec)
                minutes_between = Minutes_Elapsed(prevcoord, lastC)
                back_rec = back_rec - 1
                leftover_precs = leftover_precs + 1
            Loop While minutes_between < 2 And back_rec > 0
        End If

        FileClose(FNum)

        ReDim gaps(1, 0)
        ReDim gap_dates(1, 0)


        ' Gaps are measured against ScanInterval, so this pass runs only when ScanInterval is
        ' positive.
        If ScanInterval > 0 And (SWAT_Gaps_On = 1 Or RUSLE_Gaps_on = 1) Then
            'by here, the beggining and end has been clipped
            'a 0 for a break added at the beggining and each end if they are missing from the
            'original files. This should be mostly handled in the Precprep function but it not all.

            ' get length of just new file that has been written.

            FileOpen(FNum, InputFileName, OpenMode.Input)
            rec_num = 0
            If HeaderRec > 0 Then
                For j = 1 To HeaderRec
                    dataline = LineInput(FNum)
                    rec_num = rec_num + 1
                Next
            End If

            If recs_skipped > 0 Then
                For j = 1 To recs_skipped
                    dataline = LineInput(FNum)
                    rec_num = rec_num + 1
                Next
            End If

            ' Records to process, excluding those clipped at both ends. For example, k = 100 with
            ' one record clipped at each end gives 98.
            precnum2 = k - recs_skipped - leftover_precs

            ReDim precs(precnum2)
            j2 = 1

            stormrecs = 0

            ReDim gaps(1, 0)
            ReDim gap_dates(1, 0)

            ' Print out valid data values.
            For j = 1 To precnum2
                'get line of data
                dataline = LineInput(FNum)
                rec_num = rec_num + 1

                L1 = GetLine(dataline, rec_num, InputFileName)

                ' new code adding gaps to the table.
                ' if more than the scan interval has elapsed,
                'add a zero value to the gap records
                '(only if WriteSWAT68 is used)
                If j > 1 And L1.Gauge >= 0 Then
                    If Minutes_Elapsed(L2, L1) > ScanInterval Then
                        'check to see if there is no new data for more
                        'than one day.

                        'if more than one day or so has elapsed, denote this.
                        'The value of missing days is completely arbitrary and should only be used if a gap occurs
                        'such as when the rain gauge is out for repairs. If the gap is more often, the interval for the files
                        'is probably very short anyways.
                        'see days_between() in a030.
                        If Minutes_Elapsed(L2, L1) > 1440 Then
                            ' Slot 0 of gaps and gap_dates stays empty, so a UBound above 0 means
                            ' at least one gap was found.
                            x = UBound(gaps, 2) + 1
                            ReDim Preserve gaps(1, x)
                            ReDim Preserve gap_dates(1, x)

                            gaps(0, x) = add_time(L2, ScanInterval)
                            gaps(0, x).Gauge = 0

                            z = date2string(gaps(0, x).Year, gaps(0, x).Month, gaps(0, x).Day, gaps(0, x).Hours, gaps(0, x).Minutes, gaps(0, x).Seconds)
                            gap_dates(0, x) = Date.Parse(z, mycult)

                            gaps(1, x) = add_time(L1, -1 * ScanInterval)
                            gaps(1, x).Gauge = 0

                            z = date2string(gaps(1, x).Year, gaps(1, x).Month, gaps(1, x).Day, gaps(1, x).Hours, gaps(1, x).Minutes, gaps(1, x).Seconds)
                            gap_dates(1, x) = Date.Parse(z, mycult)

                        End If
                    End If
                End If
                If L1.Gauge >= 0 Then L2 = L1

            Next

            FileClose(FNum)

            If UBound(gap_dates, 2) > 0 Then
                ' extract just the missing dates from the gap_dates array

                For j = 1 To UBound(gap_dates, 2)
                    ' Called once per gap with the same missing_days array.
                    get_gap_days(gap_dates(0, j), gap_dates(1, j), missing_days)
                Next

                'enter the missing days into the appropriate data structures
                'This data structure holds both the precip date AND the missing days
                'it is cleared if a valid precipitation observation follows a period of
                'missing days.


                If RUSLE_Gaps_on = 1 Then

                    'Save the array of missing dates to a public structure
                    ReDim RUSLE_MissingDays(UBound(missing_days, 1))
                    ' Assignment makes this name refer to missing_days itself. When both flags are
                    ' on, both public arrays are the same array.
                    RUSLE_MissingDays = missing_days
                    ' Counting by UBound leaves out slot 0.
                    R_NumMissing = UBound(RUSLE_MissingDays, 1)

                End If

                If SWAT_Gaps_On = 1 Then

                    'Save the array of missing dates to a public structure
                    ReDim SWAT_MissingDates(UBound(missing_days, 1))
                    SWAT_MissingDates = missing_days
                    NumMissing = UBound(SWAT_MissingDates, 1)
                End If

            End If
        End If

        ' by here, the beggining and end has been clipped and
        ' a 0 for a break added at the beggining and each end if they are missing from the
        ' original files. This should be mostly handled in the Precprep function but it not all.

        ' get length of just new file that has been written.

        FileOpen(FNum, InputFileName, OpenMode.Input)
        rec_num = 0
        If HeaderRec > 0 Then
            For j = 1 To HeaderRec
                dataline = LineInput(FNum)
                rec_num = rec_num + 1
                PrintLine(FNum2, "[HEADER RECORD]")
            Next
        End If

        If recs_skipped > 0 Then
            For j = 1 To recs_skipped
                dataline = LineInput(FNum)
                rec_num = rec_num + 1
            Next
        End If

        precnum2 = k - recs_skipped - leftover_precs

        ReDim precs(precnum2)
        j2 = 1

        stormrecs = 0

        ' Print out valid data values.
        For j = 1 To precnum2
            'get line of data
            dataline = LineInput(FNum)
            rec_num = rec_num + 1
            L1 = GetLine(dataline, rec_num, InputFileName)


            If ReadGauge > 0 Then
                If ValueType > 0 Then
                    If L1.Gauge > 0 Then
                        ' Only positive values are scaled, so zero and negative readings keep
                        ' their meaning.
                        L1.Gauge = L1.Gauge * ConversionFactor
                    End If
                End If
                If j = 1 Then
                    'if this is the first precipitation then if
                    'we have a valid prec value at the beggining,
                    'we print it, otherwise, we save it as SAVE_LINE
                    If L1.Gauge > 0 Then
                        ' The temp file gets the unconverted text line, while precs holds the
                        ' converted gauge.
                        PrintLine(FNum2, dataline)
                        ' precs is filled from index 1. Each input record is stored at most once,
                        ' so precnum2 slots are enough.
                        precs(j2) = L1
                        stormrecs = stormrecs + 1
                        j2 = j2 + 1
                        SaveFlag = 0
                    Else
                        Savedline = dataline
                        SaveFlag = 1
                    End If
                Else
                    'Compare all other precip amounts to the first
                    'value and print out starting precipication values
                    'that are greater than the first and do not add a pair of 0's
                    'increase the precip values by a constant
                    '*** THIS SHOULD BE CHANGED TO GETTING 1/2 HRS AND SUMMING to compare to.
                    'then the run-up to a storm is balenced.(for both)
                    If ValueType < 2 Then
                        If L1.Gauge > 0 Then
                            ' Cumulative readings: a record is kept only when the gauge rose since
                            ' the previous record. When a rise follows a held record, the held
                            ' line is written first so the rise has a starting point. For example,
                            ' readings 2.0, 2.0, 2.3 write the second 2.0 and then 2.3.
                            If L1.Gauge - L2.Gauge > 0 Then
                                If SaveFlag = 1 Then
                                    PrintLine(FNum2, Savedline)
                                    precs(j2) = L2
                                    stormrecs = stormrecs + 1
                                    j2 = j2 + 1
                                End If
                                PrintLine(FNum2, dataline)
                                precs(j2) = L1
                                stormrecs = stormrecs + 1
                                j2 = j2 + 1
                                SaveFlag = 0
                            Else
                                Savedline = dataline
                                SaveFlag = 1
                            End If
                        End If
                    Else
                        If (L1.Gauge) > 0 Then
                            ' For ValueType 2 and above, any positive value is kept. The record
                            ' before it is added only when ScanInterval is 0.
                            If SaveFlag = 1 And ScanInterval = 0 Then
                                PrintLine(FNum2, Savedline)
                                precs(j2) = L2
                                stormrecs = stormrecs + 1
                                j2 = j2 + 1
                            End If
                            PrintLine(FNum2, dataline)
                            precs(j2) = L1
                            stormrecs = stormrecs + 1
                            j2 = j2 + 1
                            SaveFlag = 0
                        Else
                            SaveFlag = 1
                        End If
                    End If
                End If
                L2 = L1
                ' Savedline always ends up as the line just processed, so a held line written
                ' later is the record immediately before the current one.
                Savedline = dataline
            Else ' automatic data
                ' Automatic data is written whole, with no filtering or conversion.
                PrintLine(FNum2, dataline)
                precs(j2) = L1
                stormrecs = stormrecs + 1
                j2 = j2 + 1
            End If
        Next

FinalSaveAndClose:
        'this line is just because new $%* visual basic
        FileClose()
        Exit Sub

ErrorHandler:
        errMsg = "Data input error in " & InputFileName & "."
        ' GetLine has already reported a line it could not read.
        If Not DataError Then MsgBox(errMsg, MsgBoxStyle.Exclamation)
        ' Sets DataError so later processing can tell that this file failed.
        DataError = True
        FileClose(FNum, FNum2)
    End Sub

End Module
