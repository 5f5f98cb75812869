' Sums monthly averages into yearly totals plus a ratio, and writes storm records as a daily
' precipitation CSV, with an optional climate-station CSV beside it. AnnAGNPS_DailyPrecip reads
' shared state: NumStorms, OutputUnits, mycult and the form's output path. It makes two passes
' over the storms by start date, first to size a per-day table and then to fill it. Days between
' storm days are written with zero precipitation.
Partial Module Subs

    Public Sub GetTotals(ByRef MonthlyAverages As Object, ByRef Totals() As Single)
        ReDim Totals(4)

        Dim i, j
        For i = 1 To 3
            For j = 1 To 12
                ' MonthlyAverages is indexed (month, column), both 1-based; Totals(0) stays zero.
                Totals(i) += MonthlyAverages(j, i)
            Next j
        Next i
        ' Single division, so a zero first total gives infinity or NaN rather than an error.
        Totals(4) = Totals(3) / Totals(1)
    End Sub

    Sub AnnAGNPS_DailyPrecip(ByRef StormData As Object)

        Dim f As String = ""
        Dim i, temps As Integer
        Dim j, count
        Dim b, a, t, temp, date_increment As Object
        Dim clim_rec As String
        Dim FN

        If Annag_Clim_Station = 1 Then
            Dim version_str As String = "5.50"

            ' The default climate file sits in the same folder as the daily output file.
            If Clim_Station_File = "" Then _
            Clim_Station_File = IO.Path.GetDirectoryName(frmMain._txtOutputFile_4.Text) & "\climate_station.csv"
            If clim_station_desc = "" Then _
            clim_station_desc = "RIST Output " & Vers_str
            FN = FreeFile()
            FileOpen(FN, Clim_Station_File, OpenMode.Output)

            PrintLine(FN, "Version,Input_Units_Code,Climate_Station_Name,Beginning_Climate_Date,Ending_Climate_Date,Latitude,Longitude,Elevation,Temperature_Lapse_Rate,Precipitation_N,Global Storm Type ID,1st Elevation Difference,1st Elevation Rain Factor,2nd Elevation Difference,2nd Elevation Rain Factor,2 Yr 24 hr Precipitation,Calibration or Areal Correction Coefficient,Calibration or Areal Correction Exponent,Minimum Interception Evaporation,Maximum Interception Evaporation,Winter Storm Type ID,Spring Storm Type ID,Summer Storm Type ID, Autumn Storm Type ID")

            ' Only version, units and description are filled; the trailing commas leave the other
            ' columns empty.
            clim_rec = version_str & "," & Str(OutputUnits) & "," & clim_station_desc & ",,,,,,,,,,,,,,,,,,,,,"
            PrintLine(FN, clim_rec)

            FileClose(FN)
        End If

        FN = FreeFile()
        FileOpen(FN, frmMain._txtOutputFile_4.Text, OpenMode.Output)
        PrintLine(FN, "Month,Day,Year,Max_Air_Temperature,Min_Air_Temperature,Precip,Dew_Point,Sky_Cover,Wind_Speed,Wind_Direction,Solar_Radiation,Storm_Type_ID,Potential_ET,Actual_ET,Actual_EI,Input_Units_Code")

        'FIX CENTURY BUG
        'Check the storm data to make sure all the dates are in cb range
        For i = 1 To NumStorms
            ' Years are cut to two digits, e.g. 2005 becomes 5; Date.Parse below then picks the
            ' century from mycult's calendar.
            If StormData(i).StartYear > 99 Then
                StormData(i).StartYear = StormData(i).StartYear Mod 100
            End If
            If StormData(i).EndYear > 99 Then
                StormData(i).EndYear = StormData(i).EndYear Mod 100
            End If
        Next i

        'Find total # of days
        Dim CalVals(3, 1)
        count = 1
        For i = 1 To NumStorms
            a = StormData(i).StartMonth & "/" & StormData(i).StartDay & "/" & StormData(i).StartYear
            t = Date.Parse(CStr(a), mycult)

            If i = 1 Then
                temp = t
                temps = 1
            Else
                ' Only the previous storm is compared, so equal dates count once only when storms
                ' are in date order; temps ends as the number of storm days.
                If t <> temp Then
                    count = count + 1
                    temps = temps + 1
                    temp = t
                End If
            End If
        Next i

        ' Row 1 holds the date, row 2 summed precipitation, row 3 summed EI_30, one column per
        ' storm day.
        ReDim CalVals(3, temps)

        count = 1
        For i = 1 To NumStorms
            a = StormData(i).StartMonth & "/" & StormData(i).StartDay & "/" & StormData(i).StartYear
            t = Date.Parse(CStr(a), mycult)

            If i = 1 Then
                CalVals(1, 1) = t
                CalVals(2, 1) = StormData(i).Precip
                CalVals(3, 1) = StormData(i).EI_30
            Else
                ' A storm on the current column's date adds to its sums; a new date opens the next
                ' column, so count ends equal to temps.
                If t = CalVals(1, count) Then
                    CalVals(2, count) += StormData(i).Precip
                    CalVals(3, count) += StormData(i).EI_30
                Else
                    count = count + 1
                    CalVals(1, count) = t
                    CalVals(2, count) = StormData(i).Precip
                    CalVals(3, count) = StormData(i).EI_30
                End If
            End If
        Next i

        For j = 1 To count
            f = CalVals(1, j).Month.ToString & "," & CalVals(1, j).Day.ToString & "," & CalVals(1, j).Year.ToString & ","
            ' The two empty fields are the air temperatures; eight empty fields follow
            ' precipitation before EI goes into Actual_EI. Group digits are off so no thousands
            ' separator splits a field.
            PrintLine(FN, f & ",," & FormatNumber(CalVals(2, j), 3, , , TriState.False) & ",,,,,,,,," & FormatNumber(CalVals(3, j), 4, , , TriState.False) & "," & Str(OutputUnits))


            ' The last storm day has no following date, and CalVals(1, j + 1) would be past the
            ' array.
            If j = count Then Exit For

            'Find number of days between current date to next date and fill
            date_increment = 1
            b = DateAdd(DateInterval.Day, date_increment, CalVals(1, j))
            a = CalVals(1, j + 1)

            'Add one day until the next date is equal to the next storms date ("j+1" in code)
            Do Until DateDiff(DateInterval.Day, b, a) < 1
                ' Filler row with precipitation 0 and every other field empty except the units
                ' code.
                f = b.Month.ToString & "," & b.Day.ToString & "," & b.Year.ToString & ",,,0,,,,,,,,,," & Str(OutputUnits)
                PrintLine(FN, f)
                date_increment = date_increment + 1
                b = DateAdd(DateInterval.Day, date_increment, CalVals(1, j))

            Loop
        Next j

        FileClose(FN)
    End Sub


End Module
