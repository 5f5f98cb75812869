' Writes a fixed-width daily text file of storm records. It starts with a version line and column
' headers, then writes one row per day with day, month and two-digit year, followed by
' precipitation, duration, and the TP and IP values. Each storm row takes its values from
' WEPPStormData and WEPP_Tp_Ip at the same index. Every calendar day between two storms gets a row
' of zeros, so the dates run without gaps. When FirstRec_opt is 1, zero rows are also written from
' Start_Stop(1) up to the day before the first record in precs.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Subs

	''' <summary>
	''' Both arrays are read from index 1 to NumWEPPStorms. Each storm's StartYear is reduced to two
	''' digits in place, so the caller's data is changed after the call.
	''' </summary>
	Public Sub Write_WEPP_Output(ByRef WEPPStormData As Object, ByRef WEPP_Tp_Ip As Object)
		
		Dim i As Object
		Dim datestr As Object
		Dim curdate, StartDate, EndDate As Date
		Dim TmStmp As String
		Dim Outfile As Integer
		
		' FreeFile gives an unused file number, and OpenMode.Output replaces any existing file at
		' the path taken from the output text box.
		Outfile = FreeFile
		FileOpen(Outfile, frmMain._txtOutputFile_1.Text, OpenMode.Output)
		
		PrintLine(Outfile, "RIST " & Vers_str)
		PrintLine(Outfile, "DA MO YR   PRCP    DUR     TP      IP")
		' OutputUnits only chooses the units line of the header; the numbers in the rows are
		' printed as stored.
		If OutputUnits = 0 Then
			PrintLine(Outfile, "           in      hr")
		Else
			PrintLine(Outfile, "           mm      hr")
		End If
		
		If FirstRec_opt = 1 Then
			Dim tt As Object
			
			tt = FreeFile
			FileOpen(tt, InputFileName, OpenMode.Input)
			' StartDate is the date of the first precipitation record, built as month/day/year and
			' parsed with mycult. EndDate is Start_Stop(1) and marks where the leading zero rows
			' begin.
			datestr = CStr(precs(1).Month) & "/" & CStr(precs(1).Day) & "/" & CStr(precs(1).Year)
			StartDate = DateTime.Parse(datestr, mycult)
			EndDate = Start_Stop(1)
			FileClose(tt)
		End If
		
		If FirstRec_opt = 1 And DateDiff(DateInterval.Day, EndDate, StartDate) > 0 Then
			' Day and month are zero-padded to two characters, so day 7 gives "07 " and day 12
			' gives "12 ".
			If Len(Trim(EndDate.Day)) = 1 Then
				TmStmp = "0" & CStr(EndDate.Day) & " "
			Else
				TmStmp = VB.Right("  " & CStr(EndDate.Day), 2) & " "
			End If
			If Len(Trim(EndDate.Month)) = 1 Then
				TmStmp = TmStmp & "0" & CStr(EndDate.Month) & " "
			Else
				TmStmp = TmStmp & VB.Right("  " & CStr(EndDate.Month), 2) & " "
			End If
			' A four-digit year keeps its last two digits, so 1998 gives Mid("1998", 3, 2) = "98".
			If Len(Trim(EndDate.Year)) >= 3 Then
				TmStmp = TmStmp & VB.Right("  " & Mid(EndDate.Year, Len(EndDate.Year) - 1, 2), 2)
			Else
				If Len(Trim(EndDate.Year)) = 1 Then
					TmStmp = TmStmp & "0" & CStr(EndDate.Year)
				Else
					TmStmp = TmStmp & VB.Right("  " & CStr(EndDate.Year), 2)
				End If
			End If
			' Each zero column is "0" padded to eight characters. This matches the seven-character
			' numeric fields plus one space in storm rows, so the columns line up.
			PrintLine(Outfile, TmStmp & "   " & LSet("0", 8) & LSet("0", 8) & LSet("0", 8) & LSet("0", 8))
			
			' The first zero row is Start_Stop(1) itself. The loop adds days until the day before
			' the first record. With Start_Stop(1) on Jan 1 and the first record on Jan 5, the
			' rows are Jan 1 to Jan 4; with both on one day there are none.
			i = 1
			Do While DateDiff(DateInterval.Day, EndDate, StartDate) > i
				curdate = DateAdd(DateInterval.Day, CDbl(i), EndDate)
				If Len(Trim(curdate.Day)) = 1 Then
					TmStmp = "0" & CStr(curdate.Day) & " "
				Else
					TmStmp = VB.Right("  " & CStr(curdate.Day), 2) & " "
				End If
				If Len(Trim(curdate.Month)) = 1 Then
					TmStmp = TmStmp & "0" & CStr(curdate.Month) & " "
				Else
					TmStmp = TmStmp & VB.Right("  " & CStr(curdate.Month), 2) & " "
				End If
				If Len(Trim(curdate.Year)) = 1 Then
					TmStmp = TmStmp & "0" & CStr(curdate.Year)
				Else
					TmStmp = TmStmp & VB.Right("  " & Mid(curdate.Year, Len(curdate.Year) - 1, 2), 2)
				End If
				PrintLine(Outfile, TmStmp & "   " & LSet("0", 8) & LSet("0", 8) & LSet("0", 8) & LSet("0", 8))
				i = i + 1
			Loop
			
		End If
		
		For i = 1 To NumWEPPStorms
			' Mod 100 turns 1998 into 98 and 2005 into 5. The later parse of month/day/year
			' therefore relies on the culture's two-digit-year rule to pick the century, and a
			' one-digit year is padded to "05" below.
			WEPPStormData(i).StartYear = WEPPStormData(i).StartYear Mod 100
			If i = 1 Then
				' The first storm only sets curdate, the date that later gaps are measured from;
				' no zero rows are written before it in this loop.
				curdate = DateTime.Parse(WEPPStormData(i).StartMonth & "/" & WEPPStormData(i).StartDay & "/" & WEPPStormData(i).StartYear, mycult)
				If Len(Trim(WEPPStormData(i).StartDay)) = 1 Then
					TmStmp = "0" & WEPPStormData(i).StartDay & " "
				Else
					TmStmp = VB.Right("  " & WEPPStormData(i).StartDay, 2) & " "
				End If
				If Len(Trim(WEPPStormData(i).StartMonth)) = 1 Then
					TmStmp = TmStmp & "0" & WEPPStormData(i).StartMonth & " "
				Else
					TmStmp = TmStmp & VB.Right("  " & WEPPStormData(i).StartMonth, 2) & " "
				End If
				If Len(Trim(WEPPStormData(i).StartYear)) = 1 Then
					TmStmp = TmStmp & "0" & WEPPStormData(i).StartYear
				ElseIf Len(Trim(WEPPStormData(i).StartYear)) > 1 Then 
					' For a two-digit year, Mid from position Len-1 takes both digits, so 98 stays
					' "98".
					TmStmp = TmStmp & VB.Right("  " & Mid(WEPPStormData(i).StartYear, Len(WEPPStormData(i).StartYear) - 1, 2), 2)
				End If
				If OutputUnits = 0 Then
					' FormatNumber with grouping turned off avoids thousands separators. TP gets
					' three decimals and the other fields two, and LSet pads each field to seven
					' characters or cuts a longer one down to seven.
					PrintLine(Outfile, TmStmp & "   " & LSet(FormatNumber(WEPPStormData(i).Precip, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPPStormData(i).Duration, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(1, i), 3, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(2, i), 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7))
				Else
					PrintLine(Outfile, TmStmp & "   " & LSet(FormatNumber(WEPPStormData(i).Precip, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPPStormData(i).Duration, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(1, i), 3, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(2, i), 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7))
				End If
			Else
				EndDate = DateTime.Parse(WEPPStormData(i).StartMonth & "/" & WEPPStormData(i).StartDay & "/" & WEPPStormData(i).StartYear, mycult)
				' With curdate on Jan 3 and this storm on Jan 6, the difference is 3, so g runs
				' from 1 to 2 and zero rows are written for Jan 4 and Jan 5. Storms on consecutive
				' days or on the same day add no zero rows, and a same-day storm gets its own row
				' carrying the same date.
				If DateDiff(DateInterval.Day, curdate, EndDate) > 1 Then
					Dim g As Object
					For g = 1 To DateDiff(DateInterval.Day, curdate, EndDate) - 1
						If Len(Trim(DateAdd(DateInterval.Day, g, curdate).Day)) = 1 Then
							TmStmp = "0" & DateAdd(DateInterval.Day, g, curdate).Day & " "
						Else
							TmStmp = VB.Right("  " & DateAdd(DateInterval.Day, g, curdate).Day, 2) & " "
						End If
						If Len(Trim(DateAdd(DateInterval.Day, g, curdate).Month)) = 1 Then
							TmStmp = TmStmp & "0" & DateAdd(DateInterval.Day, g, curdate).Month & " "
						Else
							TmStmp = TmStmp & VB.Right("  " & DateAdd(DateInterval.Day, g, curdate).Month, 2) & " "
						End If
						If Len(Trim(DateAdd(DateInterval.Day, g, curdate).Year)) = 1 Then
							TmStmp = TmStmp & "0" & DateAdd(DateInterval.Day, g, curdate).Year
						Else
							TmStmp = TmStmp & VB.Right("  " & Mid(DateAdd(DateInterval.Day, g, curdate).Year, Len(DateAdd(DateInterval.Day, g, curdate).Year) - 1, 2), 2)
						End If
						PrintLine(Outfile, TmStmp & "   " & LSet("0", 8) & LSet("0", 8) & LSet("0", 8) & LSet("0", 8))
					Next 
				End If
				If Len(Trim(WEPPStormData(i).StartDay)) = 1 Then
					TmStmp = "0" & WEPPStormData(i).StartDay & " "
				Else
					TmStmp = VB.Right("  " & WEPPStormData(i).StartDay, 2) & " "
				End If
				If Len(Trim(WEPPStormData(i).StartMonth)) = 1 Then
					TmStmp = TmStmp & "0" & WEPPStormData(i).StartMonth & " "
				Else
					TmStmp = TmStmp & VB.Right("  " & WEPPStormData(i).StartMonth, 2) & " "
				End If
				If Len(Trim(WEPPStormData(i).StartYear)) = 1 Then
					TmStmp = TmStmp & "0" & WEPPStormData(i).StartYear
				ElseIf Len(Trim(WEPPStormData(i).StartYear)) > 1 Then 
					TmStmp = TmStmp & VB.Right("  " & Mid(WEPPStormData(i).StartYear, Len(WEPPStormData(i).StartYear) - 1, 2), 2)
				End If
				If OutputUnits = 0 Then
					PrintLine(Outfile, TmStmp & "   " & LSet(FormatNumber(WEPPStormData(i).Precip, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPPStormData(i).Duration, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(1, i), 3, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(2, i), 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7))
					
				Else
					PrintLine(Outfile, TmStmp & "   " & LSet(FormatNumber(WEPPStormData(i).Precip, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPPStormData(i).Duration, 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(1, i), 3, TriState.UseDefault, TriState.UseDefault, TriState.False), 7) & " " & LSet(FormatNumber(WEPP_Tp_Ip(2, i), 2, TriState.UseDefault, TriState.UseDefault, TriState.False), 7))
				End If
				' Moving curdate to this storm makes the next gap count from here rather than from
				' the first storm.
				curdate = EndDate
			End If
			
		Next 
		
		' The file stays open across all rows and is closed only after the last storm is written.
		FileClose(Outfile)
		
	End Sub
End Module
