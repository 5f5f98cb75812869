' Writes a daily precipitation text file for SWAT from storm records, and supplies two small date
' helpers. SWAT_DailyPrecip settles the start date from shared settings and writes a five-line
' header. It then optionally pads zero days up to the first record, groups storms by start date
' while summing their precipitation, and writes one line per day, filling gaps with zeros and
' writing -99.0 for dates listed in SWAT_MissingDates. date2string builds readable date-time text,
' and add_time shifts a LineofData record by a number of minutes.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Math

Partial Module Subs


    ''' <summary>
    ''' StormData is indexed from 1 to NumStorms, and each item must expose start dates and Precip.
    ''' Records are expected in start-date order, because storms are merged only when consecutive
    ''' entries share a date.
    ''' </summary>
    Public Sub SWAT_DailyPrecip(ByRef StormData As Object)
        Dim ii As Integer
        Dim jj, kk As Object
        Dim tmp_string As String
        Dim tmp_string1, date_string As Object
        Dim prev_date As Date
        Dim max_stms As Integer
        Dim prec_arrayObj(,) As Object
        Dim da_fnum As Object
        Dim new_dateObj As Date
        Dim DateObj, tmpdateObj As Object
        Dim mis As Object
        Dim date1Obj As Object
        Dim Date2Obj As Object

        ' The reference date prev_date is the first storm's start when FirstRec_opt is 0,
        ' otherwise the first entry of precs. In the second case, SWAT_StartOption 0 also takes
        ' the start date from Start_Stop(1).
        If FirstRec_opt = 0 Then
            tmp_string1 = StormData(1).StartMonth & "/" & StormData(1).StartDay & "/" & StormData(1).StartYear
            prev_date = Date.Parse(tmp_string1, mycult)
        Else
            tmp_string1 = precs(1).Month & "/" & precs(1).Day & "/" & precs(1).Year
            prev_date = Date.Parse(tmp_string1, mycult)
            If SWAT_StartOption = 0 Then
                SWAT_StartDate = Start_Stop(1)
            End If
        End If

        ' If the start date falls after the first record, the start date is replaced, so padding
        ' only runs when the start option or first-record option asks for it.
        If DateDiff(DateInterval.Day, SWAT_StartDate, prev_date) < 0 Then
            If FirstRec_opt = 0 Then
                SWAT_StartDate = prev_date
            Else
                SWAT_StartDate = Start_Stop(1)
            End If
        End If

        da_fnum = FreeFile()
        ' The path comes from the main form's output text box, and output mode overwrites any
        ' existing file.
        FileOpen(da_fnum, frmMain._txtOutputFile_3.Text, OpenMode.Output)
        PrintLine(da_fnum, "RIST " & Vers_str)
        PrintLine(da_fnum, "[SWAT Output - Insert Title Here]")
        PrintLine(da_fnum, "[Gauge Latitude]")
        PrintLine(da_fnum, "[Gauge Longitude]")
        PrintLine(da_fnum, "[Gauge Elevation]")

        Dim ii2 As Object
        ' Zero rows run from the start date through the day before prev_date, and none are
        ' written when the start date is not before prev_date.
        If (SWAT_StartOption = 1 Or FirstRec_opt = 1) And DateDiff(DateInterval.Day, SWAT_StartDate, prev_date) > 0 Then
            ' Dates are written as right-aligned month, day and year fields of width 2, 2 and 4,
            ' so 5 March 2001 becomes " 3/ 5/2001".
            tmp_string = RSet(CStr(SWAT_StartDate.Month), 2) & "/" & RSet(CStr(SWAT_StartDate.Day), 2) & "/" & RSet(CStr(SWAT_StartDate.Year), 4)
            PrintLine(da_fnum, tmp_string & "   0")
            ii2 = 1

            ' For example, a start of 1 March and a prev_date of 4 March give a DateDiff of 3. The
            ' first line covers 1 March and the loop writes 2 and 3 March, leaving 4 March to the
            ' storm data.
            Do While DateDiff(DateInterval.Day, SWAT_StartDate, prev_date) > ii2
                new_dateObj = DateAdd(DateInterval.Day, ii2, SWAT_StartDate)

                tmp_string = RSet(CStr(new_dateObj.Month), 2) & "/" & RSet(CStr(new_dateObj.Day), 2) & "/" & RSet(CStr(new_dateObj.Year), 4)
                PrintLine(da_fnum, tmp_string & "   0")
                ii2 = ii2 + 1

            Loop

        End If

        ' Years above 99 are reduced to two digits, so 2001 becomes 1, before the dates are parsed
        ' below.
        For ii = 1 To NumStorms
            If StormData(ii).StartYear > 99 Then StormData(ii).StartYear = StormData(ii).StartYear Mod 100
            If StormData(ii).EndYear > 99 Then StormData(ii).EndYear = StormData(ii).EndYear Mod 100
        Next ii

        ReDim prec_arrayObj(2, 1)

        jj = 1
        ' This first pass only counts changes of start date between consecutive records to size
        ' the array. A date that reappears after a different one is counted again.
        For ii = 1 To NumStorms
            date_string = StormData(ii).StartMonth & "/" & StormData(ii).StartDay & "/" & StormData(ii).StartYear
            DateObj = Date.Parse(date_string, mycult)
            If ii = 1 Then
                tmpdateObj = DateObj
                max_stms = 1
            Else
                If DateObj <> tmpdateObj Then
                    max_stms = max_stms + 1
                    tmpdateObj = DateObj
                End If
            End If
        Next ii
        ' Row 1 holds each group's date and row 2 its summed precipitation, and column 0 stays
        ' unused.
        ReDim prec_arrayObj(2, max_stms)

        jj = 1
        For ii = 1 To NumStorms
            date_string = StormData(ii).StartMonth & "/" & StormData(ii).StartDay & "/" & StormData(ii).StartYear
            DateObj = Date.Parse(date_string, mycult)
            If ii = 1 Then
                prec_arrayObj(1, 1) = DateObj
                prec_arrayObj(2, 1) = StormData(ii).Precip
            Else
                ' A storm on the current group's date adds to its total, so two storms on 5 March
                ' with 0.3 and 0.2 give one column of 0.5.
                If DateObj = prec_arrayObj(1, jj) Then
                    prec_arrayObj(2, jj) = prec_arrayObj(2, jj) + StormData(ii).Precip
                Else
                    jj = jj + 1
                    ReDim Preserve prec_arrayObj(2, jj)
                    prec_arrayObj(1, jj) = DateObj
                    prec_arrayObj(2, jj) = StormData(ii).Precip
                End If
            End If
        Next ii


        ' A group whose date is in the missing list writes -99.0 instead of its total. The GoTo
        ' then skips the normal line but still fills the gap to the next group.
        For kk = 1 To jj

            For mis = 1 To NumMissing
                If prec_arrayObj(1, kk) = SWAT_MissingDates(mis) Then
                    tmp_string = RSet(CStr(prec_arrayObj(1, kk).Month), 2) & "/" & RSet(CStr(prec_arrayObj(1, kk).Day), 2) & "/" & RSet(CStr(prec_arrayObj(1, kk).Year), 4)
                    PrintLine(da_fnum, tmp_string & "   -99.0")
                    GoTo jumpdate
                End If
            Next mis
            tmp_string = RSet(CStr(prec_arrayObj(1, kk).Month), 2) & "/" & RSet(CStr(prec_arrayObj(1, kk).Day), 2) & "/" & RSet(CStr(prec_arrayObj(1, kk).Year), 4)
            ' Two decimals are written with no digit grouping, so 0.5 is written as "0.50".
            PrintLine(da_fnum, tmp_string & "   " & FormatNumber(prec_arrayObj(2, kk), 2, , , TriState.False))
jumpdate:
            ' The last group ends the output, so no days are written after the final storm date.
            If kk = jj Then Exit For

            ii2 = 1
            date1Obj = DateAdd(DateInterval.Day, ii2, prec_arrayObj(1, kk))
            Date2Obj = prec_arrayObj(1, kk + 1)

            ' Only days strictly between two group dates are written. Groups on 5 and 8 March add
            ' 6 and 7 March, each with 0 unless it is a missing date.
            Do Until DateDiff(DateInterval.Day, date1Obj, Date2Obj) < 1

                For mis = 1 To NumMissing
                    If date1Obj = SWAT_MissingDates(mis) Then
                        tmp_string = RSet(CStr(date1Obj.Month), 2) & "/" & RSet(CStr(date1Obj.Day), 2) & "/" & RSet(CStr(date1Obj.Year), 4)
                        PrintLine(da_fnum, tmp_string & "   -99.0")
                        GoTo nextdate
                    End If
                Next mis
                tmp_string = RSet(CStr(date1Obj.Month), 2) & "/" & RSet(CStr(date1Obj.Day), 2) & "/" & RSet(CStr(date1Obj.Year), 4)
                PrintLine(da_fnum, tmp_string & "   0")
nextdate:
                ii2 = ii2 + 1
                date1Obj = DateAdd(DateInterval.Day, ii2, prec_arrayObj(1, kk))
            Loop
        Next kk
        FileClose(da_fnum)

    End Sub

    ''' <summary>
    ''' The arguments are only read, and fields are not zero-padded. For example, 2001, 3, 5, 9, 7
    ''' and 4.5 give "March 5, 2001 9:7:4.5". A month outside 1 to 12 leaves the name empty, so the
    ''' text starts with a space.
    ''' </summary>
    Public Function date2string(ByRef year As Short, ByRef month As Short, ByRef day As Short, ByRef hour As Short, ByRef minute As Short, ByRef second As Single) As String
        Dim name_month, years, days, hours, minutes, seconds As String

        years = Trim(CStr(year))
        days = Trim(CStr(day))
        minutes = Trim(CStr(minute))
        hours = Trim(CStr(hour))
        seconds = Trim(CStr(second))

        Select Case month
            Case 1
                name_month = "January"
            Case 2
                name_month = "February"
            Case 3
                name_month = "March"
            Case 4
                name_month = "April"
            Case 5
                name_month = "May"
            Case 6
                name_month = "June"
            Case 7
                name_month = "July"
            Case 8
                name_month = "August"
            Case 9
                name_month = "September"
            Case 10
                name_month = "October"
            Case 11
                name_month = "November"
            Case 12
                name_month = "December"
        End Select
        date2string = name_month & " " & days & ", " & years & " " & hours & ":" & minutes & ":" & seconds
    End Function

    ''' <summary>
    ''' Rebuilding the fields through DateTime carries minutes across hour, day, month and year
    ''' boundaries. For example, 23:50 on 31 December plus 15 gives 00:05 on 1 January of the next
    ''' year. Negative minutes move the time back, and fields other than the date and time come
    ''' unchanged from line_1.
    ''' </summary>
    Public Function add_time(ByVal line_1 As LineofData, ByVal minutes As Integer) As LineofData
        Dim start_date As New System.DateTime
        Dim added_date As System.DateTime

        add_time = line_1
        start_date = New System.DateTime(line_1.Year, line_1.Month, line_1.Day, line_1.Hours, line_1.Minutes, line_1.Seconds)
        added_date = start_date.AddMinutes(minutes)
        add_time.Year = added_date.Year
        add_time.Month = added_date.Month
        add_time.Day = added_date.Day
        add_time.Hours = added_date.Hour
        add_time.Minutes = added_date.Minute
        add_time.Seconds = added_date.Second
    End Function


End Module
