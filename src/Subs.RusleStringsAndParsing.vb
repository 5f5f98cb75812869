' Formats one storm's results as a fixed-width text row and parses raw rain-gauge input records
' into date, time and gauge values. GetLine converts one text line into a LineofData record, using
' fixed column positions or delimiters depending on the module-level Rec_Type setting. Delimited
' input goes through numfields, which sizes the field array, and then parse_delim, which fills it;
' both must get the same delims and delim_flags arrays so the count and the split agree.
' IntervalPrecip then turns two consecutive parsed records into a rainfall depth, and HeaderSkip
' must run on a file before its first data line is read.
Option Strict Off
Option Explicit On

Partial Module Subs
    ''' <summary>
    ''' Builds a 118-character row: the date in 10 columns, precipitation in 8, duration in 10, five
    ''' maximum intensities in 10 each, energy in 16 and EI30 in 24. Numbers are right-aligned, and
    ''' RSet keeps only the leftmost characters of a value wider than its column. The last
    ''' FormatNumber argument turns off digit grouping, so no thousands separators appear.
    ''' </summary>
    Public Function RUSLE_Storm_String_English(ByRef Storm As Object, ByRef StormData As Object, ByRef MaxIntensity As Object, ByRef EI30 As Object, ByRef Energy As Object) As Object
        Dim month As String
        Dim day As String
        Dim year As String
        Dim startdate As String = ""
        RUSLE_Storm_String_English = ""

        ' Str puts a leading space before a non-negative number, so Trim is needed before the
        ' length test. For example, month 3 becomes "3" and then "03", while a four-digit year
        ' such as 2005 is left unchanged.
        month = Trim(Str(StormData(Storm).StartMonth))
        If Len(month) = 1 Then month = "0" & month
        day = Trim(Str(StormData(Storm).StartDay))
        If Len(day) = 1 Then day = "0" & day
        year = Trim(Str(StormData(Storm).StartYear))
        If Len(year) = 1 Then year = "0" & year
        startdate = month & "/" & day & "/" & year

        RUSLE_Storm_String_English = LSet(startdate, 10) & _
                RSet(FormatNumber(StormData(Storm).Precip, 2, , , TriState.False), 8) & _
                RSet(FormatNumber(StormData(Storm).Duration, 2, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 1).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 2).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 3).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 4).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 5).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(Energy(Storm), 3, , , TriState.False), 16) & _
                RSet(FormatNumber(EI30(Storm), 3, , , TriState.False), 24)
    End Function
    ''' <summary>
    ''' The body is the same as RUSLE_Storm_String_English, and no unit conversion happens here. Any
    ''' metric values must already be in StormData, MaxIntensity, Energy and EI30 when they are
    ''' passed in.
    ''' </summary>
    Public Function RUSLE_Storm_String_Metric(ByRef Storm As Object, ByRef StormData As Object, ByRef MaxIntensity As Object, ByRef EI30 As Object, ByRef Energy As Object) As Object
        Dim month As String
        Dim day As String
        Dim year As String
        Dim startdate As String = ""
        RUSLE_Storm_String_Metric = ""

        month = Trim(Str(StormData(Storm).StartMonth))
        If Len(month) = 1 Then month = "0" & month
        day = Trim(Str(StormData(Storm).StartDay))
        If Len(day) = 1 Then day = "0" & day
        year = Trim(Str(StormData(Storm).StartYear))
        If Len(year) = 1 Then year = "0" & year
        startdate = month & "/" & day & "/" & year

        RUSLE_Storm_String_Metric = LSet(startdate, 10) & _
                RSet(FormatNumber(StormData(Storm).Precip, 2, , , TriState.False), 8) & _
                RSet(FormatNumber(StormData(Storm).Duration, 2, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 1).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 2).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 3).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 4).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(MaxIntensity(Storm, 5).Intensity, 3, , , TriState.False), 10) & _
                RSet(FormatNumber(Energy(Storm), 3, , , TriState.False), 16) & _
                RSet(FormatNumber(EI30(Storm), 3, , , TriState.False), 24)
    End Function
    ''' <summary>
    ''' Returns the rain that fell between two records. When ReadGauge is zero or less, each record
    ''' counts as one bucket tip worth TipVal. With ValueType 0, the gauge value is a cumulative tip
    ''' count: with TipVal 0.01, counts 40 then 43 give 0.03. With ValueType 1, the gauge value is a
    ''' cumulative depth. Any other ValueType treats Line2's value as that interval's own depth.
    ''' </summary>
    Public Function IntervalPrecip(ByRef Line1 As Object, ByRef Line2 As Object) As Object
        If ReadGauge > 0 Then
            If ValueType = 0 Then
                ' A smaller second reading is treated as a counter reset, so the whole new reading
                ' counts as the interval. For example, 40 followed by 5 gives 5 tips, not -35.
                If Line2.Gauge < Line1.Gauge Then
                    IntervalPrecip = TipVal * Line2.Gauge
                Else
                    IntervalPrecip = TipVal * (Line2.Gauge - Line1.Gauge)
                End If
            ElseIf ValueType = 1 Then
                If Line2.Gauge < Line1.Gauge Then
                    IntervalPrecip = Line2.Gauge
                Else
                    IntervalPrecip = (Line2.Gauge - Line1.Gauge)
                End If
            Else
                IntervalPrecip = Line2.Gauge
            End If
        Else
            IntervalPrecip = TipVal
        End If
    End Function
    ''' <summary>
    ''' Reads and discards HeaderRec lines from the open file fNum. A HeaderRec of zero or less
    ''' skips nothing.
    ''' </summary>
    Public Sub HeaderSkip(ByRef fNum As Object)
        Dim s As Object
        Dim j As Object
        If HeaderRec > 0 Then
            For j = 1 To HeaderRec
                s = LineInput(fNum)
            Next j
        End If
    End Sub
    ''' <summary>
    ''' Returns a LineofData on success. On a conversion failure it shows a message, sets DataError,
    ''' closes all open files and returns Nothing, so callers should check DataError before using
    ''' the result.
    ''' </summary>
    Public Function GetLine(ByRef LineData As String, ByVal line_num As Long, ByVal file_name As String) As Object
        Dim NewLine As GlobalVars.LineofData
        Dim fld_vals() As String
        Dim numflds As Integer

        Dim strtmp As String
        Dim conv_err As String = ""

        On Error GoTo errmsg

        ' strtmp keeps the raw text and conv_err names the field being read, so the error message
        ' can point to the exact value. Under Option Strict Off, each assignment into NewLine
        ' converts the text implicitly, and text that does not convert jumps to errmsg.
        Select Case Rec_Type
            Case 0
                Select Case Ascii_dirstored
                    Case 0
                        conv_err = "month"
                        ' Fixed-column mode: each field is cut out with Mid, using a 1-based start
                        ' column and a width from the module settings.
                        strtmp = Mid(LineData, Month_1st_col, Month_cols)
                        NewLine.Month = Mid(LineData, Month_1st_col, Month_cols)
                        conv_err = "day"
                        strtmp = Mid(LineData, Day_1st_col, Day_cols)
                        NewLine.Day = Mid(LineData, Day_1st_col, Day_cols)
                        conv_err = "year"
                        strtmp = Mid(LineData, Year_1st_col, Year_cols)
                        NewLine.Year = Mid(LineData, Year_1st_col, Year_cols)
                        conv_err = "hour"
                        strtmp = Mid(LineData, Hour_1st_col, Hour_cols)
                        NewLine.Hours = Mid(LineData, Hour_1st_col, Hour_cols)
                        conv_err = "minutes"
                        strtmp = Mid(LineData, Minute_1st_col, Minute_cols)
                        NewLine.Minutes = Mid(LineData, Minute_1st_col, Minute_cols)
                        conv_err = "seconds"
                        ' Seconds are optional in fixed-column files; if no start column or width
                        ' is configured, the time is taken as whole minutes.
                        If Second_1st_col > 0 And Second_cols > 0 Then
                            strtmp = Mid(LineData, Second_1st_col, Second_cols)
                            NewLine.Seconds = Mid(LineData, Second_1st_col, Second_cols)
                        Else
                            NewLine.Seconds = 0.0#
                        End If
                        If ReadGauge > 0 Then
                            conv_err = "gauge"
                            strtmp = Mid(LineData, Gauge_1st_col, Gauge_cols)
                            NewLine.Gauge = Trim(Mid(LineData, Gauge_1st_col, Gauge_cols))
                        End If
                    Case 1


                End Select
            Case 1
                ' Delimited mode: the array gets indices 0 to numflds, and parse_delim fills from
                ' index 1. The *_1st_col settings here are therefore field numbers, not character
                ' positions.
                numflds = numfields(LineData, delims, delim_flags)
                ReDim fld_vals(numflds)
                parse_delim(LineData, fld_vals, delims, delim_flags)
                conv_err = "month"
                strtmp = fld_vals(Month_1st_col)
                NewLine.Month = fld_vals(Month_1st_col)
                conv_err = "day"
                strtmp = fld_vals(Day_1st_col)
                NewLine.Day = fld_vals(Day_1st_col)
                conv_err = "year"
                strtmp = fld_vals(Year_1st_col)
                NewLine.Year = fld_vals(Year_1st_col)
                conv_err = "hour"
                strtmp = fld_vals(Hour_1st_col)
                NewLine.Hours = fld_vals(Hour_1st_col)
                conv_err = "minutes"
                strtmp = fld_vals(Minute_1st_col)
                NewLine.Minutes = fld_vals(Minute_1st_col)
                conv_err = "seconds"
                ' When Second_1st_col is 0 this reads the unused element at index 0, which is
                ' harmless. Seconds then default to zero.
                strtmp = fld_vals(Second_1st_col)
                If Second_1st_col > 0 Then
                    NewLine.Seconds = fld_vals(Second_1st_col)
                Else
                    NewLine.Seconds = 0.0#
                End If
                ' A gauge field beyond the parsed fields, or a blank one, is stored as -999 rather
                ' than raising a conversion error.
                If ReadGauge > 0 And Gauge_1st_col > 0 Then
                    conv_err = "gauge"
                    If Gauge_1st_col > UBound(fld_vals) Then
                        NewLine.Gauge = -999.0#
                    Else
                        strtmp = fld_vals(Gauge_1st_col)
                        If Trim(fld_vals(Gauge_1st_col)) = "" Then
                            NewLine.Gauge = -999.0#
                        Else
                            NewLine.Gauge = fld_vals(Gauge_1st_col)
                        End If
                    End If
                End If

        End Select
        ' With daytime set to 1, a time of exactly 00:00:00 is moved to 23:59:59 on the same date.
        ' This places a midnight reading at the end of its day.
        If NewLine.Hours = 0 And NewLine.Minutes = 0 And NewLine.Seconds = 0.0# And daytime = 1 Then
            NewLine.Hours = 23
            NewLine.Minutes = 59
            NewLine.Seconds = 59.0#
        End If
        On Error GoTo 0
        GoTo End_GetLine
errmsg:
        constr = "Invalid string, '" & strtmp & "', in the " & conv_err & " field" & " in line " & line_num & " of input file " & file_name & "."
        MsgBox(constr, MsgBoxStyle.Exclamation)
        DataError = True
        FileClose()
        Exit Function
End_GetLine:
        GetLine = NewLine
    End Function
    ''' <summary>
    ''' Splits rec on commas into flds(1) onward; element 0 is not used. Characters are appended to
    ''' the existing elements, so the array must start empty. Parsing stops when the record runs
    ''' out, and any later elements are left unchanged. For example, "a, b,c" gives "a", "b" and
    ''' "c".
    ''' </summary>
    Public Sub parse_line(ByRef rec As String, ByRef flds() As String)
        Dim ch As String
        Dim fldcod As Short
        Dim gx As Short
        Dim numflds As Short

        ' parse_line parses the comma-delineated record rec into numfield fields. Each field is
        ' trimmed of leading and trailing blanks before being stored in an array of fields.
        ' Arrays for the fields should be dimensioned and passed as "0 to n_fields".

        gx = 0
        numflds = UBound(flds)
        For fldcod = 1 To numflds
            Do
                ' retrieve next character
                gx = gx + 1
                ch = Mid(rec, gx, 1)

                ' check for field seperator
                If ch = "," Then
                    Exit Do

                Else
                    flds(fldcod) = flds(fldcod) + ch
                    If gx >= Len(rec) Then Exit Do
                End If

            Loop

            ' trim field of leading and trailing blanks
            flds(fldcod) = Trim(flds(fldcod))

            ' ensure there are characters left to examine
            If gx >= Len(rec) Then Exit For
        Next fldcod
    End Sub
    ''' <summary>
    ''' Counts comma-separated fields. "a,b,c" has 2 commas with the last before the end, giving 3.
    ''' "a,b," ends in a comma, giving 2. "abc" gives 1, and an empty string gives 0.
    ''' </summary>
    Public Function field_num(ByRef LineText As String) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim count As Integer
        Dim s As String
        Dim delim As Integer

        count = 0
        i = Len(LineText)
        For j = 1 To i
            s = Mid(LineText, j, 1)
            If s = "," Then
                count = count + 1
                delim = j
            End If
        Next j
        If delim = i Then
            field_num = count
        ElseIf delim < i Then
            field_num = count + 1
        End If
    End Function
    ''' <summary>
    ''' Array.IndexOf returns -1 for no match, but the test is &gt; 0, so delims(0) is never used as
    ''' a delimiter. Delimiters must be single characters at index 1 or higher, with delim_flags at
    ''' the same indices.
    ''' </summary>
    Public Sub parse_delim(ByRef rec As String, ByRef flds() As String, ByRef delims() As String, ByRef delim_flags() As Short)
        Dim ch As String
        Dim fldcod As Short
        Dim gx As Short
        Dim numflds As Short
        Dim delim_cod As Short
        Dim z As Short

        ' parse_line parses the comma-delineated record rec into numfield fields. Each field is
        ' trimmed of leading and trailing blanks before being stored in an array of fields.
        ' Arrays for the fields should be dimensioned and passed as "0 to n_fields".

        gx = 0
        numflds = UBound(flds)
        For fldcod = 1 To numflds
            Do
                ' retrieve next character
                gx = gx + 1
                ch = Mid(rec, gx, 1)

                delim_cod = Array.IndexOf(delims, ch)
                If delim_cod > 0 Then
                    ' Delimiter code matches one found in the delims() array. At this point, if the delim_flags() code
                    ' equals 1, this indicates that one or more delimiters are used within the files and they are treated
                    ' as one delimiter. In order to advance to the next data item, all delimiters of the type found have to be
                    ' skipped to the next data item. Otherwise, data will be interpreted incorrectly.

                    ' check if the next character(s) have the same delimiter sequence
                    If delim_flags(delim_cod) = 1 Then
                        ' Advances to the last delimiter in a run of identical delimiters, so the
                        ' next pass starts on the following field. For example, with a space
                        ' delimiter whose flag is 1, "5  12" gives "5" and "12" rather than an
                        ' empty middle field.
                        z = gx
                        Do
                            z = z + 1
                        Loop Until Mid(rec, z, 1) <> delims(delim_cod) Or z >= Len(rec)
                        gx = z - 1
                    End If
                    Exit Do

                Else
                    flds(fldcod) = flds(fldcod) + ch
                    ' Without a closing delimiter, this test ends the final field when the last
                    ' character is reached.
                    If gx = Len(rec) Then Exit Do
                End If

            Loop

            ' trim field of leading and trailing blanks
            flds(fldcod) = Trim(flds(fldcod))

            ' ensure there are characters left to examine
            If gx >= Len(rec) Then Exit For
        Next fldcod
    End Sub
    ''' <summary>
    ''' Counts fields using the same delimiter and run-collapsing rules as parse_delim, so GetLine
    ''' can size the array before splitting.
    ''' </summary>
    Public Function numfields(ByRef LineText As String, ByRef delims() As String, ByRef delim_flags() As Short) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim count As Integer
        Dim s As String
        Dim delim As Integer
        Dim s_delim As Integer
        Dim gy As Integer

        count = 0
        i = Len(LineText)
        For j = 1 To i
            s = Mid(LineText, j, 1)
            s_delim = Array.IndexOf(delims, s)
            If s_delim > 0 Then
                count = count + 1
                delim = j
                If j < i Then
                    If delim_flags(s_delim) = 1 Then
                        gy = j
                        Do
                            gy = gy + 1
                            If Mid(LineText, gy, 1) <> delims(s_delim) Or gy >= i Then
                                ' Changing the loop variable is allowed in Visual Basic. Setting j
                                ' to gy - 1 makes Next resume at the first character that is not
                                ' part of the run. For example, "5  12" counts one delimiter at
                                ' position 2 and resumes at 4, giving 2 fields.
                                j = gy - 1
                                Exit Do
                            End If
                        Loop
                    End If
                End If
            End If
        Next j
        ' A delimiter as the last character does not start another field. Otherwise the text after
        ' the last delimiter is one more field.
        If delim = i Then
            numfields = count
        ElseIf delim < i Then
            numfields = count + 1
        End If
    End Function
End Module
