''' <summary>
''' Declares the plain record types for storm data. FullDate, MaxIntensity and time_val split a
''' timestamp into Short month, day, year, hour and minute fields plus Single seconds. Storm is a
''' Class holding one storm's start and end stamps, totals and indices. Fix_Int_Prec pairs two Date
''' values with a precipitation amount.
''' </summary>
Module DataTypes

    Public Structure FullDate
        Public Month As Short
        Public Day As Short
        Public Year As Short
        Public Hours As Short
        Public Minutes As Short
        ''' <summary>
        ''' Seconds is a Single rather than a Short, so fractional seconds can be kept.
        ''' </summary>
        Public Seconds As Single
    End Structure

    ''' <summary>
    ''' Repeats FullDate's six time fields inline instead of embedding a FullDate, then adds three
    ''' Single values.
    ''' </summary>
    Public Structure MaxIntensity
        Public Month As Short
        Public Day As Short
        Public Year As Short
        Public Hours As Short
        Public Minutes As Short
        Public Seconds As Single
        Public Intensity As Single
        Public duration As Single
        Public collapse_duration As Single
    End Structure

    ''' <summary>
    ''' One storm. A Class, so fields assigned late-bound through Object parameters keep their values.
    ''' </summary>
    Public Class Storm
        Public StartMonth As Short
        Public StartDay As Short
        Public StartYear As Short
        Public StartHours As Short
        Public StartMinutes As Short
        Public StartSeconds As Single
        Public EndMonth As Short
        Public EndDay As Short
        Public EndYear As Short
        Public EndHours As Short
        Public EndMinutes As Short
        Public EndSeconds As Single
        Public Precip As Single
        Public Duration As Single
        Public EI_30 As Single
        ''' <summary>
        ''' These three counters are Integer while the stamp fields are Short, so they can go past
        ''' 32767.
        ''' </summary>
        Public LinesOfData As Integer
        Public Start_ix As Integer
        Public End_ix As Integer
        Public RUSLE_StartYear As Short
        Public RUSLE_EndYear As Short
    End Class

    Public Structure time_val
        Public Month As Short
        Public Day As Short
        Public year As Short
        Public Hour As Short
        Public minute As Short
        Public second As Single
    End Structure

    ''' <summary>
    ''' One fixed interval: its start, its end and the precipitation summed into it.
    ''' </summary>
    Public Structure Fix_Int_Prec
        ''' <summary>
        ''' Unlike the other types, the bounds are Date values, so they can be compared and shifted
        ''' with Date arithmetic.
        ''' </summary>
        Public start_date As Date
        Public end_date As Date
        Public precip As Single
    End Structure

End Module
