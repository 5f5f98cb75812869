Imports RIST.DataTypes
Imports RIST.GlobalVars
Imports RIST.iniTypes
Imports RIST.Consts
Imports RIST.functions

Partial Module Subs

    ' Purpose: - Builds the output record for the gap record gaps(index1, index2). The time of
    '            the gap is written as decimal hours rounded to three places.

    Public Function gap_string(ByVal index1 As Integer, ByVal index2 As Integer) As String

        Dim month_str, day_str, year_str, date_str, hour_str, min_str, sec_str, time_str As String


        gap_string = ""
        date_str = ""

        ' Str reserves a leading space for the sign of a positive number, which is why Trim is
        ' needed. One-digit parts are then padded to two digits.
        month_str = Trim(Str(gaps(index1, index2).Month))
        If Len(month_str) = 1 Then month_str = "0" & month_str

        day_str = Trim(Str(gaps(index1, index2).Day))
        If Len(day_str) = 1 Then day_str = "0" & day_str

        year_str = Trim(Str(gaps(index1, index2).Year))
        If Len(year_str) = 1 Then year_str = "0" & year_str


        date_str = month_str & "/" & day_str & "/" & year_str

        hour_str = Trim(Str(gaps(index1, index2).Hours))
        If Len(hour_str) = 1 Then hour_str = "0" & hour_str
        Dim total_hours As Single
        total_hours = Val(hour_str)

        min_str = Trim(Str(gaps(index1, index2).Minutes))
        If Len(min_str) = 1 Then min_str = "0" & min_str
        total_hours = total_hours + (Val(min_str) / 60)

        sec_str = Trim(Str(gaps(index1, index2).Seconds))
        If Len(sec_str) = 1 Then sec_str = "0" & sec_str
        total_hours = total_hours + Val(sec_str) / (60 * 60)


        ' Rounds to three decimal places, and CInt rounds halves to even. For example, 13:20:00
        ' becomes 13.333 hours.
        total_hours = CInt(total_hours * 1000)
        total_hours = total_hours / 1000

        time_str = Trim(Str(total_hours))

        ' The record holds the date, four zero fields, the decimal hours, one zero field, then
        ' index1.
        gap_string = date_str & "," & "0" & "," & "0" & "," & "0" & "," & "0" & "," & time_str & "," & "0" & "," & Trim(index1)

    End Function

    ' Purpose: - Appends to the array 'days' the calendar days covered by the gap that runs
    '            from startd to endd.

    Public Sub get_gap_days(ByVal startd As Date, ByVal endd As Date, _
                            ByRef days() As Date)

        Dim gstart, gend, start_of_day, temp_date As Date
        Dim j As Integer
        Dim num_days, num_days_orig As Integer

        ' startd and endd are cut to midnight of their own day so that they can be stepped and
        ' compared as whole days.
        gstart = Date.Parse(Subs.date2string(Year(startd), Month(startd), Microsoft.VisualBasic.DateAndTime.Day(startd), 0, 0, 0), mycult)

        gend = Date.Parse(Subs.date2string(Year(endd), Month(endd), Microsoft.VisualBasic.DateAndTime.Day(endd), 0, 0, 0), mycult)


        start_of_day = gend.AddDays(+1)

        ' The start day counts only when the gap begins exactly at midnight. A gap starting at
        ' 08:00 leaves that day out.
        num_days = 0
        ' Count days at the beginning of the gap
        If startd = gstart Then
            num_days = num_days + 1
        End If


        temp_date = gstart
        ' Counts the days strictly between the start day and the end day. For example, startd 3/1
        ' 00:00 and endd 3/4 06:00 give 3/1, 3/2 and 3/3, three days. A gap inside one day adds
        ' one day only if it starts at midnight.
        Do
            temp_date = temp_date.AddDays(+1)
            If temp_date >= gend Then
                Exit Do
            Else
                num_days = num_days + 1
            End If
        Loop

        ' Count days at the end of the gap

        If endd = start_of_day Then
            num_days = num_days + 1
        End If

        ' Identify current size of array
        num_days_orig = UBound(days)

        ' Increase the size of the array
        ReDim Preserve days(num_days_orig + num_days)

        ' New days go after the existing upper bound, so entries already in days,
        ' days(num_days_orig) included, keep their values. The checks below must match the
        ' counting above so that j ends exactly at the new upper bound.
        j = num_days_orig
        If startd = gstart Then
            j = j + 1

            days(j) = gstart

        End If

        temp_date = gstart
        Do
            temp_date = temp_date.AddDays(+1)
            If temp_date >= gend Then
                Exit Do
            Else
                j = j + 1
                days(j) = Date.Parse(Subs.date2string(Year(temp_date), Month(temp_date), Microsoft.VisualBasic.DateAndTime.Day(temp_date), 0, 0, 0), mycult)
            End If

        Loop

        If endd = start_of_day Then
            j = j + 1
            days(j) = gend
        End If

    End Sub




End Module
