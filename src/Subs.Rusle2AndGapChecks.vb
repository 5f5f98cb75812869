' Formats storm records as comma-separated text, computes half-month precipitation adjustment
' factors from missing-day counts, and finds gap records that lie between or before storms.
' RUSLE2_Storm_String_Metric turns one storm, plus its entries in the EI30 and MaxIntensity arrays
' at the given index, into one CSV line. Calculate_precip_adjust_factor reads the module-level
' record period and missing-day list, fills the module-level half-month arrays and raises
' R_NumMissing. The two gap checks scan the module-level gaps array from an index the caller holds
' and append matching indexes, so calls made over storms in order resume after the last match.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Module Subs
    ''' <summary>
    ''' Builds the line date, precip, EI30, duration, peak intensity, start time in decimal hours,
    ''' and time to peak in hours, with commas between the fields.
    ''' </summary>
    Public Function RUSLE2_Storm_String_Metric(ByRef Storm As Object, ByVal index As Integer, ByRef MaxIntensity As Object, ByRef EI30 As Object, ByRef Energy As Object) As Object
        '--------------------------------------------------------------------------------
        Dim storm_str As String
        Dim m_str As String
        Dim d_str As String
        Dim y_str As String
        Dim hr_str As String
        Dim min_str As String
        Dim sec_str As String
        Dim hr As Single
        Dim log_duration As Single
        Dim start_day As time_val
        Dim day_max_int As time_val

        '-----------------------------------------------------------------------
        storm_str = ""

        RUSLE2_Storm_String_Metric = "" ' Make sure a str value is returned

        '----------------------------------------------------------------------------------------
        ' get month
        m_str = Trim(Str(Storm.StartMonth))


        If Len(m_str) = 1 Then m_str = "0" & m_str

        ' get day
        d_str = Trim(Str(Storm.StartDay))


        If Len(d_str) = 1 Then d_str = "0" & d_str

        ' get year
        y_str = Trim(Str(Storm.StartYear))


        ' Only a one-digit year is padded, so a four-digit year such as 2005 stays "2005" and a
        ' year of 7 becomes "07".
        If Len(y_str) = 1 Then y_str = "0" & y_str

        storm_str = m_str & "/" & d_str & "/" & y_str

        ' get start time
        hr_str = Trim(Str(Storm.StartHours))

        If Len(hr_str) = 1 Then hr_str = "0" & hr_str

        ' hr collects the start time as decimal hours: the hours, plus minutes over 60, plus whole
        ' seconds over 3600.
        hr = Val(hr_str)

        min_str = Trim(Str(Storm.StartMinutes))

        If Len(min_str) = 1 Then min_str = "0" & min_str

        hr = hr + (Val(min_str) / 60)

        sec_str = Trim(Str(CInt(Storm.StartSeconds)))

        If Len(sec_str) = 1 Then sec_str = "0" & sec_str

        hr = hr + (Val(sec_str) / 3600)

        sec_str = hr_str & ":" & min_str & ":" & sec_str

        ' This rounds to three decimals, so 9:20:00 gives 9.3333, then CInt(9333.33) = 9333, and
        ' the result is 9.333; this value, not the hh:mm:ss text, is the field written out.
        hr = CInt(hr * 1000)
        hr = hr / 1000

        sec_str = CStr(hr)

        '-------------------------------------------------------------
        ' get rise in Hours
        If Storm.Duration < 0.5 Then
            ' Storms shorter than 0.5 put the peak at half their duration; longer ones measure
            ' from the start to the time of the MaxIntensity entry and add 15 minutes.
            log_duration = Storm.Duration / 2
        Else
            start_day.Month = Storm.StartMonth
            start_day.Day = Storm.StartDay
            start_day.year = Storm.StartYear
            start_day.Hour = Storm.StartHours
            start_day.minute = Storm.StartMinutes
            start_day.second = Storm.StartSeconds
            day_max_int.Month = MaxIntensity(index, 4).Month
            day_max_int.Day = MaxIntensity(index, 4).Day
            day_max_int.year = MaxIntensity(index, 4).Year
            day_max_int.Hour = MaxIntensity(index, 4).Hours
            day_max_int.minute = MaxIntensity(index, 4).Minutes
            day_max_int.second = MaxIntensity(index, 4).Seconds
            ' For example, a start at 10:00 and a peak entry at 10:45 give (45 + 15) / 60 = 1.000.
            log_duration = (elapsed_minutes(start_day, day_max_int) + 15) / 60
        End If

        RUSLE2_Storm_String_Metric = storm_str & ","
        ' TriState.False turns off digit grouping, so a large value gets no thousands separator
        ' that would split a CSV field.
        RUSLE2_Storm_String_Metric = RUSLE2_Storm_String_Metric & FormatNumber(Storm.Precip, 2, , , TriState.False) & ","
        RUSLE2_Storm_String_Metric = RUSLE2_Storm_String_Metric & FormatNumber(EI30(index), 3, , , TriState.False) & ","
        RUSLE2_Storm_String_Metric = RUSLE2_Storm_String_Metric & FormatNumber(Storm.Duration, 2, , , TriState.False) & ","
        RUSLE2_Storm_String_Metric = RUSLE2_Storm_String_Metric & FormatNumber(MaxIntensity(index, 4).Intensity, 3, , , TriState.False) & ","
        RUSLE2_Storm_String_Metric = RUSLE2_Storm_String_Metric & sec_str & ","
        RUSLE2_Storm_String_Metric = RUSLE2_Storm_String_Metric & FormatNumber(log_duration, 3, , , TriState.False)

    End Function
    Public Sub Calculate_precip_adjust_factor()
        '----------------------------------------------------------------------------------------------------------------------
        '----------------------------------------------------------------------------------------------------------------------
        Dim mth As Integer
        Dim mth_1st As Integer
        Dim mth_last As Integer
        Dim day_1st As Integer
        Dim day_last As Integer
        Dim ix As Integer
        Dim yr As Integer
        Dim index As Integer
        Dim UB As Integer

        ' ReDim clears all three arrays on each call, so counts never carry over from an earlier
        ' run; slot 0 is unused and slots 1 to 24 are the half-months.
        ReDim month_half_days(24)

        ReDim AVG_MissingDays(24)
        ReDim prec_adj_fac(24)

        ' A factor of 1 is kept for any half-month that later has no days or no usable count.
        index = 1

        Do Until index > 24
            prec_adj_fac(index) = 1
            index = index + 1
        Loop

        ' Calc ave missing days per month

        If R_NumMissing > 0 Then

            UB = UBound(RUSLE_MissingDays, 1)
            index = 1

            Do Until index > UB
                ' Only missing days inside the record period are counted, filed under half-month
                ' index 2*month-1 plus the offset from Determine_Month_Half.
                If RUSLE_MissingDays(index) >= Rec_Period(0) And RUSLE_MissingDays(index) <= Rec_Period(1) Then
                    ix = (RUSLE_MissingDays(index).Month * 2) - 1
                    mth = ix + Determine_Month_Half(RUSLE_MissingDays(index).Month, RUSLE_MissingDays(index).Day, RUSLE_MissingDays(index).Year)
                    AVG_MissingDays(mth) = AVG_MissingDays(mth) + 1
                End If
                index = index + 1
            Loop
   
        End If

        ' These give the half-month indexes that hold the record's first and last days.
        mth_1st = (Rec_Period(0).Month * 2) - 1
        mth_1st = mth_1st + Determine_Month_Half(Rec_Period(0).Month, Rec_Period(0).Day, Rec_Period(0).Year)
        mth_last = (Rec_Period(1).Month * 2) - 1
        mth_last = mth_last + Determine_Month_Half(Rec_Period(1).Month, Rec_Period(1).Day, Rec_Period(1).Year)


        ' day_1st counts the days of the first half-month before the record starts: a start of Jan
        ' 5 (index 1) gives 5 - 1 = 4, and Jan 20 (index 2) gives 15 - (31 - 20) - 1 = 3, for Jan
        ' 17 to 19.
        Select Case mth_1st
            Case 1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23
                day_1st = Rec_Period(0).Day
            Case 4
                If Rec_Period(0).Year Mod 4 = 0 Then
                    day_1st = 14 - (29 - Rec_Period(0).Day)
                Else
                    day_1st = 14 - (28 - Rec_Period(0).Day)
                End If
            Case 2, 6, 10, 14, 16, 20, 24
                day_1st = 15 - (31 - Rec_Period(0).Day)
            Case Else
                day_1st = 15 - (30 - Rec_Period(0).Day)
        End Select

        day_1st = day_1st - 1

        ' The days outside the record in its first and last half-months are added to the
        ' module-level missing count, so R_NumMissing is larger after this call.
        R_NumMissing = R_NumMissing + day_1st

        ' day_last counts the days of the last half-month after the record ends: Jan 10 (index 1)
        ' gives 16 - 10 = 6, and Jan 25 (index 2) gives 31 - 25 = 6.
        Select Case mth_last
            Case 1, 5, 9, 13, 15, 19, 23
                day_last = 16 - Rec_Period(1).Day
            Case 7, 11, 17, 21
                day_last = 15 - Rec_Period(1).Day
            Case 3
                If Rec_Period(1).Year Mod 4 = 0 Then
                    day_last = 15 - Rec_Period(1).Day
                Else
                    day_last = 14 - Rec_Period(1).Day
                End If
            Case 4
                If Rec_Period(1).Year Mod 4 = 0 Then
                    day_last = 29 - Rec_Period(1).Day
                Else
                    day_last = 28 - Rec_Period(1).Day
                End If
            Case 2, 6, 10, 14, 16, 20, 24
                day_last = 31 - Rec_Period(1).Day
            Case Else
                day_last = 30 - Rec_Period(1).Day
        End Select

        R_NumMissing = R_NumMissing + day_last

        AVG_MissingDays(mth_1st) = AVG_MissingDays(mth_1st) + day_1st
        AVG_MissingDays(mth_last) = AVG_MissingDays(mth_last) + day_last

        ' The loop walks each half-month from the record's start to its end and adds that
        ' half-month's length, using 16 for the first half of 31-day months and treating years
        ' divisible by 4 as leap years.
        yr = Rec_Period(0).Year
        mth = mth_1st

        Do

            Select Case mth
                Case 1, 5, 9, 13, 15, 19, 23
                    month_half_days(mth) = month_half_days(mth) + 16
                Case 7, 11, 17, 21
                    month_half_days(mth) = month_half_days(mth) + 15
                Case 3
                    If yr Mod 4 = 0 Then
                        month_half_days(mth) = month_half_days(mth) + 15
                    Else
                        month_half_days(mth) = month_half_days(mth) + 14
                    End If
                Case 4
                    month_half_days(mth) = month_half_days(mth) + 14
                Case Else
                    month_half_days(mth) = month_half_days(mth) + 15
            End Select

            ' The only exit is reaching the last half-month in the end year, so the record start
            ' must not be later than its end.
            If mth = mth_last And yr = Rec_Period(1).Year Then Exit Do

            If mth = 24 Then
                yr = yr + 1
                mth = 0
            End If

            mth = mth + 1

        Loop


        If R_NumMissing > 0 Then
            index = 1

            Do
                ' The factor scales for unrecorded days: 160 days in a half-month with 16 missing
                ' gives 160 / 144 ≈ 1.111.
                If month_half_days(index) > 0 And AVG_MissingDays(index) < month_half_days(index) Then prec_adj_fac(index) = month_half_days(index) / (month_half_days(index) - AVG_MissingDays(index))


                index = index + 1

            Loop Until index > 24

        End If

        Exit Sub
    End Sub
    Public Function chk_path(ByVal fname As String) As Boolean
        On Error GoTo L0
        ' Returns True only when the directory exists; a path the DirectoryInfo constructor
        ' rejects jumps to L0 and returns False.
        Dim fldr As IO.DirectoryInfo = New IO.DirectoryInfo(fname)

        If fldr.Exists Then
            chk_path = True
        Else
            chk_path = False
        End If
        Exit Function
L0:

        chk_path = False
    End Function
    Public Function chk_chars(ByVal instring As String) As String
        '--------------------------------------------------------------------------------
        ' commas in each cell can mess up the csv import.
        '--------------------------------------------------------------------------------
        Dim i As Integer
        Dim k As Integer
        Dim outstring As String
        Dim tstring1 As String

        outstring = ""

        ' Each comma is replaced by a semicolon, so "a,b,c" becomes "a;b;c", and empty input
        ' returns an empty string.
        i = Len(instring)
        If i > 0 Then
            For k = 1 To i

                tstring1 = Mid(instring, k, 1)
                If tstring1 = "," Then tstring1 = ";"
                outstring = outstring & tstring1
            Next k
        End If
        chk_chars = outstring
    End Function
    ''' <summary>
    ''' Collects the gaps that start on or after storm1's end and end on or before storm2's start.
    ''' </summary>
    Public Sub check_4_gaps(ByVal storm1 As Object, ByVal storm2 As Object, ByRef startix As Integer, ByRef gap_ix() As Integer)
        '------------------------------------------------------------------
        ' Find precip data gaps between the days under consideration
        '------------------------------------------------------------------
        Dim strtime As String
        Dim endtime As String
        Dim tstring1 As String
        Dim tstring2 As String
        Dim ix As Integer
        Dim UB As Integer
        Dim day_ix As Integer
        With storm1
            tstring1 = date2string(.EndYear, .EndMonth, .EndDay, .EndHours, .EndMinutes, .EndSeconds)
        End With
        With storm2
            tstring2 = date2string(.StartYear, .StartMonth, .StartDay, .StartHours, .StartMinutes, .StartSeconds)
        End With
        strtime = tstring1
        endtime = tstring2
        day_ix = startix
        ' The scan starts at startix, so gaps already matched by an earlier call are skipped.
        UB = UBound(gaps, 2)
        For ix = day_ix To UB
            tstring1 = date2string(gaps(0, ix).Year, gaps(0, ix).Month, gaps(0, ix).Day, gaps(0, ix).Hours, gaps(0, ix).Minutes, gaps(0, ix).Seconds)
            tstring2 = date2string(gaps(1, ix).Year, gaps(1, ix).Month, gaps(1, ix).Day, gaps(1, ix).Hours, gaps(1, ix).Minutes, gaps(1, ix).Seconds)
            ' DateValue keeps only the date part, so these tests compare calendar days, and a gap
            ' on the same day as a storm boundary still counts.
            If DateValue(tstring1) >= DateValue(strtime) And DateValue(tstring2) <= DateValue(endtime) Then
                UB = UBound(gap_ix, 1)
                ' gap_ix must already be allocated, because UBound fails on an empty array; each
                ' match grows it by one and leaves slot 0 as it was.
                ReDim Preserve gap_ix(UB + 1)
                gap_ix(UB + 1) = ix
                ' startix moves past the latest match so the next call continues from there.
                startix = ix + 1
            End If
        Next ix
        Exit Sub
    End Sub
    Public Sub check_4_prior_gaps(ByVal storm1 As Object, ByRef startix As Integer, ByRef gap_ix() As Integer)
        '------------------------------------------------------------------
        ' Find precip data gaps that end before the storm starts
        '------------------------------------------------------------------
        Dim strtime As String
        Dim tstring1 As String
        Dim tstring2 As String
        Dim ix As Integer
        Dim UB As Integer
        Dim day_ix As Integer
        With storm1
            tstring1 = date2string(.StartYear, .StartMonth, .StartDay, .StartHours, .StartMinutes, .StartSeconds)
        End With
        strtime = tstring1
        day_ix = startix
        ' Find prior gaps
        UB = UBound(gaps, 2)
        For ix = day_ix To UB
            tstring2 = date2string(gaps(1, ix).Year, gaps(1, ix).Month, gaps(1, ix).Day, gaps(1, ix).Hours, gaps(1, ix).Minutes, gaps(1, ix).Seconds)
            ' A gap counts as prior when its end date falls on an earlier calendar day than the
            ' storm's start, with the time of day ignored.
            If DateValue(tstring2) < DateValue(strtime) Then
                UB = UBound(gap_ix, 1)
                ReDim Preserve gap_ix(UB + 1)
                gap_ix(UB + 1) = ix
                startix = ix + 1
            End If
        Next ix
        Exit Sub
    End Sub
End Module
