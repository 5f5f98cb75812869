Module DataTypes

    ''' <summary>
    ''' Date and time are kept as separate fields. Seconds is a Single, so fractional seconds are
    ''' kept.
    ''' </summary>
    Public Structure FullDate
        Public Month As Short
        Public Day As Short
        Public Year As Short
        Public Hours As Short
        Public Minutes As Short
        Public Seconds As Single
    End Structure

    ''' <summary>
    ''' Has the same timestamp fields as FullDate, plus intensity and duration values.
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
    ''' Has the timestamp fields plus the gauge value of one record.
    ''' </summary>
    Public Structure Prec_recs
        Public Month As Short
        Public Day As Short
        Public Year As Short
        Public Hours As Short
        Public Minutes As Short
        Public Seconds As Single
        Public Gauge As Single
    End Structure

End Module
