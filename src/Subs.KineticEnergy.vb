Option Strict Off
Option Explicit On

Partial Module Subs
    '********************************************************************************************************
    '  This function returns the kinetic energy of rainfall given its intensity and precipitation depth,
    '  using the selected energy equation and output units.
    '********************************************************************************************************
    Function KE(ByRef Intensity, ByRef Precip)
        'Check for 0 values
        If Intensity < 0 Or Precip <= 0 Then
            ' Only negative intensity or non-positive depth return 0; zero intensity goes on to
            ' the equations.
            KE = 0
            GoTo Exit_Function
        End If

        'Switch for different study energy equations
        If EnergyEquation = 0 Then
            'Switch units
            If OutputUnits = 0 Then
                ' At zero intensity the bracket is 0.28, so KE = 307.72 * Precip, rising toward
                ' 1099 * Precip.
                KE = 1099 * (1 - 0.72 * Math.Exp(-1.27 * Intensity)) * (Precip)
            ElseIf OutputUnits = 1 Then
                KE = 0.29 * (1 - 0.72 * Math.Exp(-0.05 * Intensity)) * (Precip)
            End If
        ElseIf EnergyEquation = 1 Then
            'Switch units
            If OutputUnits = 0 Then
                ' Dividing by Log(10) gives a base-10 log, e.g. intensity 10 yields (916 + 331) *
                ' Precip = 1247 * Precip.
                KE = (916 + 331 * (Math.Log(Intensity)) / Math.Log(10)) * (Precip)  'EQ. 7; Branson et al '81
            ElseIf OutputUnits = 1 Then
                KE = (0.119 + 0.0873 * (Math.Log(Intensity)) / Math.Log(10)) * (Precip)  'EQ. 7; Branson et al '81
            End If
        ElseIf EnergyEquation = 2 Then
            'Switch units
            If OutputUnits = 0 Then
                KE = 1099 * (1 - 0.72 * Math.Exp(-2.08 * Intensity)) * (Precip)
            ElseIf OutputUnits = 1 Then
                KE = 0.29 * (1 - 0.72 * Math.Exp(-0.082 * Intensity)) * (Precip)
            End If
        End If

' If EnergyEquation or OutputUnits matches no branch, KE is never set and returns Nothing rather
' than 0.
Exit_Function:
    End Function

    '********************************************************************************************************
    '  This function returns an integer value for a given month (1-12) and day of month (1-31) indicating
    '  which half of the month the data belongs to.
    '********************************************************************************************************
    'Passed:    Month = Month of year
    '           Day = Day of the month 
    '           Year = Year of data so that we can find leap years
    '********************************************************************************************************
    Function Determine_Month_Half(ByRef Month, ByRef Day, ByRef Year) As Integer
        ' A month outside 1-12 matches no case, so the result stays 0, the first half.
        Select Case Month
            Case 4, 6, 9, 11   '30 days
                If Day <= 15 Then
                    Determine_Month_Half = 0
                Else
                    Determine_Month_Half = 1
                End If
            Case 1, 3, 5, 7, 8, 10, 12   '31 days
                ' The first half takes 16 days here, leaving 15.
                If Day <= 16 Then
                    Determine_Month_Half = 0
                Else
                    Determine_Month_Half = 1
                End If
            Case 2
                'Check for leap year
                If Year Mod 4 = 0 Then   '29 days
                    ' Only Year Mod 4 is tested, so every year divisible by 4 gets a 29-day
                    ' February.
                    If Day <= 15 Then
                        Determine_Month_Half = 0
                    Else
                        Determine_Month_Half = 1
                    End If
                Else                             '28 days
                    If Day <= 14 Then
                        Determine_Month_Half = 0
                    Else
                        Determine_Month_Half = 1
                    End If
                End If
        End Select
    End Function

End Module
