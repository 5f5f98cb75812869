' Splits a time-ordered series of precipitation records into separate storms and works out each
' storm's start, end, depth, record span and duration. Get_RUSLE_Storm_Data walks the shared precs
' array from 1 to stormrecs. It asks Minutes_Elapsed and IntervalPrecip about each pair of
' consecutive records, and a long enough dry gap ends one storm and opens the next. It then fills
' StormData and calls Start_Time, which moves a storm's start back by a number of minutes through
' a date string built with num2mon. minutes_diff is separate calendar arithmetic for the minutes
' between two time records. The module-level values (precs, stormrecs, ReadGauge, ValueType,
' TipVal, SBHours, SBPrecip, ScanInterval) must be set before Get_RUSLE_Storm_Data is called, and
' it leaves the storm count in NumStorms.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Subs
    ''' <summary>
    ''' The culture is fixed to en-US so that the English month abbreviations from num2mon and the
    ''' "day Mon year h:m:s" layout parse the same way on any machine locale.
    ''' </summary>
    Private mycult As New System.Globalization.CultureInfo("en-US")


    ''' <summary>
    ''' The span is built as three parts: the minutes left in the start day, the whole days strictly
    ''' between, and the minutes into the end day. Example in one year: start on day 10 at 23:00 and
    ''' end on day 12 at 01:30 gives (1440-1380)+90 = 150, plus 1 whole day of 1440, which is 1590
    ''' minutes. An end earlier than the start on the same day gives a negative result.
    ''' </summary>
    Function minutes_diff(ByRef StartTime As Object, ByRef EndTime As Object) As Object
        Dim StartJulDay, EndJulDay As Short
        Dim Startmin, Endmin, min_Diff As Object
        Dim i, storm_yrs As Object

        EndJulDay = Julian_days(EndTime.Month) + EndTime.Day
        ' The leap test is only Year Mod 4, so from March on, a year divisible by 4 counts one
        ' more day of the year.
        If ((EndTime.Year Mod 4 = 0) And EndTime.Month >= 3) Then EndJulDay = EndJulDay + 1 'add leap day
        StartJulDay = Julian_days(StartTime.Month) + StartTime.Day
        If ((StartTime.Year Mod 4 = 0) And StartTime.Month >= 3) Then StartJulDay = StartJulDay + 1

        'min differnce originally in days
        storm_yrs = 0 : min_Diff = 0

        ' An end year smaller than the start year is raised by 2000, so a start of 2004 and an end
        ' of 5 become 2004 and 2005.
        If EndTime.Year < StartTime.Year Then EndTime.Year = EndTime.Year + 2000
        If EndTime.Year > StartTime.Year Then

            ' storm_yrs counts only the full calendar years between the two years, for example 0
            ' when going from December into the next January.
            storm_yrs = EndTime.Year - StartTime.Year - 1
            If StartTime.Year Mod 4 = 0 Then
                min_Diff = min_Diff + (366 - StartJulDay)
            Else
                min_Diff = min_Diff + (365 - StartJulDay)
            End If

            For i = StartTime.Year + 1 To StartTime.Year + storm_yrs
                If i Mod 4 = 0 Then
                    min_Diff = min_Diff + 366
                Else
                    min_Diff = min_Diff + 365
                End If
            Next i

            ' Days before the end day in its own year complete the count. Example: start on day
            ' 365 of a 365-day year and end on day 1 gives 0 + 0 + 0 = 0 whole days.
            min_Diff = min_Diff + (EndJulDay - 1)

        ElseIf EndTime.Year = StartTime.Year And EndJulDay <> StartJulDay Then

            ' Only the days strictly between the two days count here, because the two partial days
            ' are added as minutes below.
            min_Diff = EndJulDay - StartJulDay - 1

        End If

        Endmin = EndTime.Hours * 60 + EndTime.Minutes
        Startmin = StartTime.Hours * 60 + StartTime.Minutes
        If EndTime.Year = StartTime.Year And EndJulDay = StartJulDay Then
            minutes_diff = Endmin - Startmin
        Else
            ' Across different days, the rest of the start day and the elapsed part of the end day
            ' are added together.
            minutes_diff = (1440 - Startmin) + Endmin
        End If

        If (min_Diff > 0) Then minutes_diff = minutes_diff + (1440 * min_Diff)

        ' Seconds are added as fractions of a minute, so the result can be non-integral.
        minutes_diff = minutes_diff + (EndTime.Seconds / 60)
        minutes_diff = minutes_diff - (StartTime.Seconds / 60)

    End Function

    ''' <summary>
    ''' Returns the storm with its start moved earlier by beg_mins minutes. Passing through a Date
    ''' lets day, month and year rollovers fall out, so 1 Jan 2001 00:03:00 moved back by 5 becomes
    ''' 31 Dec 2000 23:58:00. The End fields are left as they are.
    ''' </summary>
    Function Start_Time(ByRef StartTime As Object, ByVal beg_mins As Object) As Storm
        Dim datestring As String
        Dim StormTime As Date
        Dim MyStorm As Storm
        beg_mins = (0 - beg_mins)
        MyStorm = New Storm()
        MyStorm = StartTime

        datestring = MyStorm.StartDay & " " & num2mon(MyStorm.StartMonth) & " " & MyStorm.StartYear & " " & MyStorm.StartHours & ":" & MyStorm.StartMinutes & ":" & MyStorm.StartSeconds
        ' A StartMonth outside 1 to 12 makes num2mon return "", and then DateTime.Parse throws a
        ' FormatException.
        StormTime = DateTime.Parse(datestring, mycult)

        StormTime = StormTime.AddMinutes(beg_mins)

        MyStorm.StartYear = CShort(StormTime.Year)
        MyStorm.StartMonth = CShort(StormTime.Month)
        MyStorm.StartDay = CShort(StormTime.Day)
        MyStorm.StartHours = CShort(StormTime.Hour)
        MyStorm.StartMinutes = CShort(StormTime.Minute)
        MyStorm.StartSeconds = StormTime.Second
        Start_Time = MyStorm
    End Function

    ''' <summary>
    ''' Returns "" for any number outside 1 to 12.
    ''' </summary>
    Function num2mon(ByVal num_month As Short) As String
        num2mon = ""
        Select Case num_month
            Case 1
                num2mon = "Jan"
            Case 2
                num2mon = "Feb"
            Case 3
                num2mon = "Mar"
            Case 4
                num2mon = "Apr"
            Case 5
                num2mon = "May"
            Case 6
                num2mon = "Jun"
            Case 7
                num2mon = "Jul"
            Case 8
                num2mon = "Aug"
            Case 9
                num2mon = "Sep"
            Case 10
                num2mon = "Oct"
            Case 11
                num2mon = "Nov"
            Case 12
                num2mon = "Dec"
        End Select

    End Function

    ''' <summary>
    ''' Storms are stored at StormData(1) to StormData(NumStorms), and element 0 is left as the
    ''' default. Start_ix and End_ix are the indices into precs of each storm's first and last
    ''' record, and LinesOfData counts the records from the first to the last.
    ''' </summary>
    Sub Get_RUSLE_Storm_Data(ByRef InputFileName As Object, ByRef StormData() As Storm)
        Dim indexing, StormNum As Short
        Dim i, j As Integer
        Dim tmpLine1, tmpLine2 As LineofData

        Dim StormLinesofData() As Integer

        ' ReDim without Preserve erases an array, so each *Temp array has a companion copy
        ' (PrcpRecCopy1/2, StormLineCnt2, StormindexTemp2, StormPrecip2, StormLinesofData). The
        ' contents go to the companion before a resize and come back after it. During the loop,
        ' the companion arrays hold the current totals.
        Dim PrcpRecTemp1(), PrcpRecTemp2(), PrcpRecCopy1(), PrcpRecCopy2() As LineofData
        Dim StormLineCntTemp(), StormLineCnt2(), StormindexTemp(), StormindexTemp2() As Integer
        Dim StormPrecipTemp(), StormPrecip2() As Single
        Dim StormLinesofDataTemp() As Integer

        Dim storm_min_dur, storm_precip As Object

        DataError = False : NumStorms = 0
        indexing = 0
        For i = 1 To stormrecs

            tmpLine2 = precs(i)

            ' The first record always opens storm 1 and sets its start record and start index.
            If indexing = 0 Then

                indexing = 1

                ReDim PrcpRecTemp1(NumStorms + 1)
                ReDim PrcpRecTemp2(NumStorms + 1)
                ReDim StormLineCntTemp(NumStorms + 1)
                ReDim StormindexTemp(NumStorms + 1)
                ReDim StormPrecipTemp(NumStorms + 1)
                ReDim StormLinesofDataTemp(NumStorms + 1)
                ReDim PrcpRecCopy1(NumStorms + 1)
                ReDim PrcpRecCopy2(NumStorms + 1)
                ReDim StormLineCnt2(NumStorms + 1)
                ReDim StormindexTemp2(NumStorms + 1)
                ReDim StormPrecip2(NumStorms + 1)
                ReDim StormLinesofData(NumStorms + 1)

                PrcpRecTemp1(NumStorms + 1) = New LineofData
                PrcpRecTemp2(NumStorms + 1) = New LineofData

                PrcpRecTemp1(NumStorms + 1) = tmpLine2
                tmpLine1 = tmpLine2

                StormLineCntTemp(NumStorms + 1) = i
                StormindexTemp(NumStorms + 1) = i

                NumStorms += 1
                If ReadGauge > 0 Then
                    ' With a gauge being read and ValueType not 0, the record's Gauge value is the
                    ' depth. Otherwise each record counts as one TipVal.
                    If ValueType = 0 Then storm_precip = TipVal Else storm_precip = tmpLine2.Gauge
                Else
                    storm_precip = TipVal
                End If

                StormPrecipTemp(NumStorms) = StormPrecipTemp(NumStorms) + storm_precip

                For j = 0 To NumStorms
                    StormLineCnt2(j) = StormLineCntTemp(j)
                    PrcpRecCopy1(j) = PrcpRecTemp1(j)
                    StormindexTemp2(j) = StormindexTemp(j)
                    StormPrecip2(j) = StormPrecipTemp(j)
                    StormLinesofData(j) = StormLinesofDataTemp(j)
                    PrcpRecCopy2(j) = PrcpRecTemp2(j)
                Next

            Else
                ' The count for the current storm is raised before the break test. For that reason
                ' a storm's own first record is counted when the next storm opens, or at the last
                ' record. Storm 1 over records 1 to k ends with a count of k.
                StormLinesofData(NumStorms) = StormLinesofData(NumStorms) + 1
                storm_min_dur = Minutes_Elapsed(tmpLine1, tmpLine2)
                storm_precip = IntervalPrecip(tmpLine1, tmpLine2)

                ' And binds tighter than Or. A split happens if the gap is at least SBHours with
                ' no more than SBPrecip in it, or, when ReadGauge = 1 or TipVal > SBPrecip, if the
                ' gap is at least SBHours plus one ScanInterval whatever the depth. Example with
                ' SBHours 6, SBPrecip 0.05 and ScanInterval 15: a gap of 360 minutes with 0.04
                ' splits, and a gap of 380 minutes with 0.1 splits only under the second clause.
                If storm_min_dur >= (SBHours * 60) And storm_precip <= SBPrecip _
                        Or ((ReadGauge = 1) Or (TipVal > SBPrecip)) And (storm_min_dur >= (SBHours * 60 + ScanInterval)) Then

                    ' The working arrays are enlarged by one slot for the new storm and refilled
                    ' from the companions, which still hold every earlier storm.
                    ReDim PrcpRecTemp1(NumStorms + 1)
                    ReDim PrcpRecTemp2(NumStorms + 1)
                    ReDim StormLineCntTemp(NumStorms + 1)
                    ReDim StormindexTemp(NumStorms + 1)
                    ReDim StormPrecipTemp(NumStorms + 1)
                    ReDim StormLinesofDataTemp(NumStorms + 1)

                    For j = 0 To UBound(StormLineCnt2)
                        PrcpRecTemp1(j) = PrcpRecCopy1(j)
                        PrcpRecTemp2(j) = PrcpRecCopy2(j)
                        StormLineCntTemp(j) = StormLineCnt2(j)
                        StormindexTemp(j) = StormindexTemp2(j)
                        StormPrecipTemp(j) = StormPrecip2(j)
                        StormLinesofDataTemp(j) = StormLinesofData(j)
                    Next

                    PrcpRecTemp2(NumStorms + 1) = New LineofData
                    PrcpRecTemp1(NumStorms + 1) = New LineofData
                    PrcpRecTemp1(NumStorms + 1) = tmpLine2
                    ' this storm starts on the nex line
                    StormLineCntTemp(NumStorms + 1) = i

                    ' The storm being closed ends at the record before the gap, and its end index
                    ' is i-1.
                    PrcpRecTemp2(NumStorms) = tmpLine1

                    ' last line count
                    StormindexTemp(NumStorms) = i - 1

                    ReDim PrcpRecCopy1(NumStorms + 1)
                    ReDim PrcpRecCopy2(NumStorms + 1)
                    ReDim StormLineCnt2(NumStorms + 1)
                    ReDim StormindexTemp2(NumStorms + 1)
                    ReDim StormPrecip2(NumStorms + 1)
                    ReDim StormLinesofData(NumStorms + 1)
                    For j = 0 To UBound(PrcpRecTemp2)
                        PrcpRecCopy1(j) = PrcpRecTemp1(j)
                        PrcpRecCopy2(j) = PrcpRecTemp2(j)
                        StormLineCnt2(j) = StormLineCntTemp(j)
                        StormindexTemp2(j) = StormindexTemp(j)
                        StormPrecip2(j) = StormPrecipTemp(j)
                        StormLinesofData(j) = StormLinesofDataTemp(j)
                    Next

                    NumStorms += 1
                End If

                ' After a split, NumStorms already points to the new storm, so the depth of the
                ' interval that ends at its first record goes to the new storm.
                StormPrecip2(NumStorms) = StormPrecip2(NumStorms) + storm_precip

                ' assign start time
                tmpLine1 = tmpLine2
                ' At the last record, the open storm gets its final line count, end record and end
                ' index. This also holds when that record has just opened a new storm, whose start
                ' and end are then the same.
                If i = stormrecs Then
                    StormLinesofData(NumStorms) = StormLinesofData(NumStorms) + 1
                    PrcpRecCopy2(NumStorms) = tmpLine1
                    StormindexTemp2(NumStorms) = i
                End If
            End If

        Next i

        ' Restores the final totals into the working arrays that are read below.
        For j = 0 To UBound(StormLineCnt2)
            PrcpRecTemp1(j) = PrcpRecCopy1(j)
            PrcpRecTemp2(j) = PrcpRecCopy2(j)
            StormLineCntTemp(j) = StormLineCnt2(j)
            StormindexTemp(j) = StormindexTemp2(j)
            StormPrecipTemp(j) = StormPrecip2(j)
            StormLinesofDataTemp(j) = StormLinesofData(j)
        Next


        ReDim StormData(NumStorms)
        For StormNum = 1 To NumStorms
            StormData(StormNum) = New Storm()
        Next StormNum

        For StormNum = 1 To NumStorms

            StormData(StormNum).StartMonth = PrcpRecTemp1(StormNum).Month
            StormData(StormNum).StartDay = PrcpRecTemp1(StormNum).Day
            StormData(StormNum).StartYear = PrcpRecTemp1(StormNum).Year
            StormData(StormNum).StartHours = PrcpRecTemp1(StormNum).Hours
            StormData(StormNum).StartMinutes = PrcpRecTemp1(StormNum).Minutes
            StormData(StormNum).StartSeconds = PrcpRecTemp1(StormNum).Seconds

            StormData(StormNum).EndMonth = PrcpRecTemp2(StormNum).Month
            StormData(StormNum).EndDay = PrcpRecTemp2(StormNum).Day
            StormData(StormNum).EndYear = PrcpRecTemp2(StormNum).Year
            StormData(StormNum).EndHours = PrcpRecTemp2(StormNum).Hours
            StormData(StormNum).EndMinutes = PrcpRecTemp2(StormNum).Minutes
            StormData(StormNum).EndSeconds = PrcpRecTemp2(StormNum).Seconds

            ' The depth is rounded to two decimals through CInt, which rounds halves to even.
            ' Example: 1.236 becomes 124/100 = 1.24.
            StormData(StormNum).Precip = CSng(CInt(StormPrecipTemp(StormNum) * 100) / 100)

            StormData(StormNum).LinesOfData = StormLinesofDataTemp(StormNum)

            StormData(StormNum).Start_ix = StormLineCntTemp(StormNum)
            StormData(StormNum).End_ix = StormindexTemp(StormNum)
        Next StormNum

        ' calc duration in minutes
        For StormNum = 1 To NumStorms
            ' The duration starts as the time from the first record to the last record.
            storm_min_dur = Minutes_Elapsed(PrcpRecTemp1(StormNum), PrcpRecTemp2(StormNum))

            ' With a scan interval, the storm is taken to begin one interval before its first
            ' record, since that interval's depth was counted. The start moves back and the
            ' duration grows by that much: 10:00 to 11:30 with an interval of 15 becomes 09:45 and
            ' 105 minutes.
            If ScanInterval > 0 Then
                storm_min_dur = storm_min_dur + ScanInterval
                StormData(StormNum) = Start_Time(StormData(StormNum), ScanInterval)
            ElseIf (ReadGauge = 0 Or (ReadGauge = 1 And precs(StormData(StormNum).Start_ix).Gauge <> 0)) Then
                storm_min_dur = storm_min_dur + 5
                StormData(StormNum) = Start_Time(StormData(StormNum), 5)
            End If


            ' Duration is stored in hours, so 105 minutes becomes 1.75.
            StormData(StormNum).Duration = CSng(storm_min_dur / 60)

        Next StormNum

    End Sub

End Module
