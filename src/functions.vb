''' <summary>
''' Converts two date-and-time records to Date values and returns the signed minutes from the first
''' to the second, with seconds kept as a fraction of a minute.
''' </summary>
Module functions

    ''' <summary>
    ''' Minutes from line1's date and time to line2's, seconds included.
    ''' </summary>
    Public Function Minutes_Elapsed(ByVal line1 As LineofData, ByVal line2 As LineofData) As Double
        ' Each Date starts at midnight of the record's day, and hours, minutes and seconds are
        ' added one at a time, so a value past its unit's range rolls over. For example, 23:50:30
        ' on 2/29/2000 to 0:10 on 3/1/2000 gives 19.5.
        Minutes_Elapsed = elapsed_minutes(New Date(line1.Year, line1.Month, line1.Day).AddHours(line1.Hours).AddMinutes(line1.Minutes).AddSeconds(line1.Seconds), _
                                          New Date(line2.Year, line2.Month, line2.Day).AddHours(line2.Hours).AddMinutes(line2.Minutes).AddSeconds(line2.Seconds))
    End Function

    Public Function elapsed_minutes(ByVal date1 As Date, ByVal date2 As Date) As Double
        ' The result is negative when date2 comes before date1.
        elapsed_minutes = (date2 - date1).TotalMinutes
    End Function

    Public Function elapsed_minutes(ByVal time1 As time_val, ByVal time2 As time_val) As Double
        elapsed_minutes = elapsed_minutes(New Date(time1.year, time1.Month, time1.Day).AddHours(time1.Hour).AddMinutes(time1.minute).AddSeconds(time1.second), _
                                          New Date(time2.year, time2.Month, time2.Day).AddHours(time2.Hour).AddMinutes(time2.minute).AddSeconds(time2.second))
    End Function

End Module
