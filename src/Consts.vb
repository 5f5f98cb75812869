Module Consts

    ' Printed after "RIST " atop every output file.
    Public Const Vers_str As String = "3.99"

    ' Days before each month of a common year, indexed 1 to 12.
    Public ReadOnly Julian_days() As Short = {0, 0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334}

    ' How fixed-column records are stored: 0 is plain text columns.
    Public Const Ascii_dirstored As Short = 0

End Module
