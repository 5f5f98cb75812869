' Writes two fixed-width text reports to the file named in frmMain's _txtOutputFile_2 box.
' Write_Storm_Analysis writes one row per storm from the storm arrays: start date and time,
' duration, precipitation, six maximum-intensity windows and energy, with an optional threshold
' filter. write_fixed_int writes one row per entry of fixed_intervals: precipitation, average
' intensity and a KE value. Both open the file in Output mode, so any existing file is replaced.
' Both write a version line, then headers chosen by OutputUnits (0 for inches, otherwise
' millimetres), and close the file when done.
Option Strict Off
Option Explicit On

Partial Module Subs

    ''' <summary>
    ''' StormData and Energy are read at indexes 1 to NumStorms, and MaxIntensity at (storm, window)
    ''' with window 1 to 6, so callers must fill them over those ranges first.
    ''' </summary>
    Public Sub Write_Storm_Analysis(ByRef StormData As Object, ByRef MaxIntensity As Object, ByRef Energy As Object)
        '-- Internal Variables
        Dim Count As Integer
        Dim Count2 As Object
        Dim TempString1 As Object
        Dim TempString2 As String
        Dim IntensString As Object
        Dim TempString3 As String
        Dim outfile As Integer
        outfile = FreeFile()
        FileOpen(outfile, frmMain._txtOutputFile_2.Text, OpenMode.Output)

        '-- First line of the output file
        PrintLine(outfile, "RIST " & Vers_str)
        If OutputUnits = 0 Then
            PrintLine(outfile, "Gauge_ID   Storm_Index  Input_Units   Output_Units   Energy_Equation   Storm_Break_Hours   Storm_Break_Precip   Start_Date   Start_Time   Duration(hrs)   Precip(in)   Max_5_start_date    Max_5_start_time    Max_5_intensity     Max_10_start_date   Max_10_start_time   Max_10_intensity    Max_15_start_date   Max_15_start_time   Max_15_intensity    Max_20_start_date   Max_20_start_time   Max_20_intensity    Max_30_start_date   Max_30_start_time   Max_30_intensity    Max_60_start_date   Max_60_start_time   Max_60_intensity    Energy")
        Else
            PrintLine(outfile, "Gauge_ID   Storm_Index  Input_Units   Output_Units   Energy_Equation   Storm_Break_Hours   Storm_Break_Precip   Start_Date   Start_Time   Duration(hrs)   Precip(mm)   Max_5_start_date    Max_5_start_time    Max_5_intensity     Max_10_start_date   Max_10_start_time   Max_10_intensity    Max_15_start_date   Max_15_start_time   Max_15_intensity    Max_20_start_date   Max_20_start_time   Max_20_intensity    Max_30_start_date   Max_30_start_time   Max_30_intensity    Max_60_start_date   Max_60_start_time   Max_60_intensity    Energy")
        End If

        '-- Row by row of the output table....
        For Count = 1 To NumStorms
            ' When Storm_Filter > 0: with other_omit_opt 0, a storm is dropped only if its
            ' precipitation, its intensity for window other_intens_int and its duration are all
            ' below their thresholds. With 1, it is dropped if any one of them is below. For
            ' example, precip 0.4 against a threshold of 0.5, with the other two above theirs, is
            ' kept under 0 and skipped under 1. Any other option value keeps every storm.
            If (Storm_Filter > 0) Then
                If (other_omit_opt = 0) Then
                    If (((StormData(Count).Precip < Storm_Threshold_Other) And (MaxIntensity(Count, other_intens_int).intensity < Intens_Threshold_Other)) And (StormData(Count).duration < Dur_Threshold_Other)) Then
                        GoTo Skip_To_Next_Storm
                    End If
                ElseIf (other_omit_opt = 1) Then
                    If ((StormData(Count).Precip < Storm_Threshold_Other) Or (MaxIntensity(Count, other_intens_int).intensity < Intens_Threshold_Other) Or (StormData(Count).duration < Dur_Threshold_Other)) Then
                        GoTo Skip_To_Next_Storm
                    End If
                End If
            End If
            ' SelectedIndex starts at 0 and FileTypeData is read from row 1, hence the +1; column
            ' 1 of that row fills the Gauge_ID column.
            TempString1 = FileTypeData(frmMain.cboInputFileType.SelectedIndex + 1, 1)
            ' The LSet widths match the header spacing, e.g. "Gauge_ID" plus three spaces is 11
            ' characters and "Storm_Index" plus two is 13. LSet cuts off longer values, so a wider
            ' value cannot shift later columns.
            TempString1 = LSet(Trim(CStr(TempString1)), 11) & LSet(Trim(CStr(Count)), 13) & LSet(Trim(CStr(InputUnits)), 14) & LSet(Trim(CStr(OutputUnits)), 15) & LSet(Trim(CStr(EnergyEquation)), 18) & LSet(Trim(CStr(SBHours)), 20) & LSet(Trim(CStr(SBPrecip)), 21)
            TempString2 = ""
            ' Month and day are zero-padded to two digits, e.g. month 3 and day 7 give "03/07/".
            If (StormData(Count).StartMonth < 10) Then
                TempString2 = "0"
            End If
            TempString2 = TempString2 & Trim(StormData(Count).StartMonth) & "/"
            If (StormData(Count).StartDay < 10) Then
                TempString2 = TempString2 & "0"
            End If
            TempString2 = TempString2 & Trim(StormData(Count).StartDay) & "/"
            ' The year is left-padded to at least two characters by length, so 5 becomes "05".
            If (Len(Trim(StormData(Count).StartYear)) < 2) Then
                TempString2 = TempString2 & "0"
                If (Len(Trim(StormData(Count).StartYear)) < 1) Then
                    TempString2 = TempString2 & "0"
                End If
            End If
            TempString2 = TempString2 & Trim(StormData(Count).StartYear)
            TempString3 = ""
            ' The start time is built as hh:mm:ss with each part padded the same way, e.g. 9, 5, 0
            ' gives "09:05:00".
            If (StormData(Count).StartHours < 10) Then
                TempString3 = "0"
            End If
            TempString3 = TempString3 & Trim(StormData(Count).StartHours) & ":"
            If (StormData(Count).StartMinutes < 10) Then
                TempString3 = TempString3 & "0"
            End If
            TempString3 = TempString3 & Trim(StormData(Count).StartMinutes) & ":"
            If (StormData(Count).StartSeconds < 10) Then
                TempString3 = TempString3 & "0"
            End If
            TempString3 = TempString3 & Trim(StormData(Count).StartSeconds)
            TempString1 = TempString1 & LSet(TempString2, 13) & LSet(TempString3, 13)
            TempString1 = TempString1 & LSet(Trim(StormData(Count).Duration), 16) & LSet(Trim(StormData(Count).Precip), 13)

            ' The six windows are written in the order of the header columns: 5, 10, 15, 20, 30
            ' and 60 minutes. Each adds a 20-character date, time and intensity, 60 characters per
            ' window.
            For Count2 = 1 To 6
                TempString2 = ""
                If (MaxIntensity(Count, Count2).Month < 10) Then
                    TempString2 = "0"
                End If
                TempString2 = TempString2 & Trim(MaxIntensity(Count, Count2).Month) & "/"
                If (MaxIntensity(Count, Count2).Day < 10) Then
                    TempString2 = TempString2 & "0"
                End If
                TempString2 = TempString2 & Trim(MaxIntensity(Count, Count2).Day) & "/"
                ' Unlike the storm start year, this year is padded by numeric value: only values
                ' below 10 get a leading zero.
                If (MaxIntensity(Count, Count2).Year < 10) Then
                    TempString2 = TempString2 & "0"
                End If
                TempString2 = TempString2 & Trim(MaxIntensity(Count, Count2).Year)
                TempString2 = LSet(TempString2, 20)

                TempString3 = ""
                If (MaxIntensity(Count, Count2).Hours < 10) Then
                    TempString3 = TempString3 & "0"
                End If
                TempString3 = TempString3 & Trim(MaxIntensity(Count, Count2).Hours) & ":"
                If (MaxIntensity(Count, Count2).Minutes < 10) Then
                    TempString3 = TempString3 & "0"
                End If
                TempString3 = TempString3 & Trim(MaxIntensity(Count, Count2).Minutes) & ":"
                If (MaxIntensity(Count, Count2).Seconds < 10) Then
                    TempString3 = TempString3 & "0"
                End If
                TempString3 = TempString3 & Trim(MaxIntensity(Count, Count2).Seconds)
                TempString3 = LSet(TempString3, 20)

                IntensString = TempString2 & TempString3 & LSet(Trim(MaxIntensity(Count, Count2).Intensity), 20)
                TempString1 = TempString1 & IntensString
            Next Count2
            ' Energy is the last column and is not padded. Grouping is turned off so no thousands
            ' separator appears inside the number.
            TempString1 = TempString1 & FormatNumber(Energy(Count), GroupDigits:=TriState.False)

            PrintLine(outfile, TempString1)
' Skipped storms jump here and write no row. The Storm_Index column carries the loop count, so the
' kept rows keep their original storm numbers.
Skip_To_Next_Storm:
        Next Count
        FileClose(outfile)

    End Sub

    Public Sub write_fixed_int()

        Dim Date_str As String
        Dim Month_str As String
        Dim Day_str As String
        Dim Year_str As String
        Dim Hour_str As String
        Dim Minute_str As String
        Dim Second_str As String
        Dim Count As Object
        Dim outfile As Integer
        Dim TempDate As Date

        outfile = FreeFile()
        FileOpen(outfile, frmMain._txtOutputFile_2.Text, OpenMode.Output)

        '-- First line of the output file
        PrintLine(outfile, "RIST " & Vers_str)

        PrintLine(outfile, "Interval start         Prcp  AvgInt    KE")
        If (OutputUnits = 0) Then
            PrintLine(outfile, "                       in    in/hr     ft*tonf/")
            PrintLine(outfile, "                                       acre")
        Else
            PrintLine(outfile, "                       mm    mm/hr     MJ/ha")
        End If

        ' Writing starts at element 1, so an element at index 0 of fixed_intervals is never
        ' written.
        For Count = 1 To UBound(fixed_intervals)
            TempDate = fixed_intervals(Count).start_date
            Day_str = CStr(TempDate.Day).Trim
            Month_str = CStr(TempDate.Month).Trim
            Year_str = CStr(TempDate.Year).Trim
            Hour_str = CStr(TempDate.Hour).Trim
            Minute_str = CStr(TempDate.Minute).Trim
            Second_str = CStr(TempDate.Second).Trim
            If Len(Month_str) = 1 Then Month_str = "0" + Month_str
            If Len(Day_str) = 1 Then Day_str = "0" + Day_str
            ' The year is zero-padded to four digits, one "0" per missing digit, so 999 becomes
            ' "0999".
            If Len(Year_str) < 4 Then
                For digit As Integer = 1 To 4 - Len(Year_str)
                    Year_str = "0" + Year_str
                Next digit
            End If
            If Len(Hour_str) = 1 Then Hour_str = "0" + Hour_str
            If Len(Minute_str) = 1 Then Minute_str = "0" + Minute_str
            If Len(Second_str) = 1 Then Second_str = "0" + Second_str
            Date_str = Month_str + "/" + Day_str + "/" + Year_str + " " + Hour_str + ":" + Minute_str + ":" + Second_str
            ' Precipitation and average intensity use 3 decimals right-aligned in 6 characters,
            ' and KE uses 2 decimals in 7. Average intensity is precip / IntMinutes * 60, scaling
            ' the interval depth to an hourly rate: 0.25 in a 15-minute interval gives 1.000 per
            ' hour. KE is given that rate and the interval precipitation.
            PrintLine(outfile, Date_str & "   " & RSet(FormatNumber(fixed_intervals(Count).precip, 3, , , TriState.False), 6) & "   " & RSet(FormatNumber(fixed_intervals(Count).precip / IntMinutes * 60, 3, , , TriState.False), 6) & "   " & RSet(FormatNumber(KE(fixed_intervals(Count).precip / IntMinutes * 60, fixed_intervals(Count).precip), 2, , , TriState.False), 7))
        Next Count

        FileClose(outfile)

    End Sub

End Module
