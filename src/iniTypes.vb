''' <summary>
''' Declares the two settings structures. FileType describes how one input file layout is read: a
''' column position and width for each date, time and gauge part, record and header options, units,
''' tip and scan values, and delimiter settings. RISTDefaults holds program-wide defaults: the
''' file-type count and default type, default input and output directories, output units, storm and
''' energy options, filter and omit options, and gap switches.
''' </summary>
Module iniTypes

    Public Structure FileType
        Public Name As String
        ''' <summary>
        ''' Each date, time and gauge part is given by a pair of Short fields, a first-column value
        ''' followed by a column-count value.
        ''' </summary>
        Public Month_1st_col As Short
        Public Month_cols As Short
        Public Day_1st_col As Short
        Public Day_cols As Short
        Public Year_1st_col As Short
        Public Year_cols As Short
        Public Hour_1st_col As Short
        Public Hour_cols As Short
        Public Minute_1st_col As Short
        Public Minute_cols As Short
        Public Second_1st_col As Short
        Public Second_cols As Short
        Public Gauge_1st_col As Short
        Public Gauge_cols As Short
        Public FirstRec_opt As Short
        Public LastRec_opt As Short
        Public InputUnits As Short
        ''' <summary>
        ''' TipVal and ScanInterval are Single, so fractional values fit where the other options are
        ''' whole Shorts.
        ''' </summary>
        Public TipVal As Single
        Public HeaderRec As Short
        Public ValueType As Short
        Public ReadGauge As Short
        Public ScanInterval As Single
        Public Rec_Type As Short
        ''' <summary>
        ''' Each delimiter has a value field and a separate _flag field. delim_other_chr is a Short,
        ''' not a Char or String, so a custom delimiter is held as a number.
        ''' </summary>
        Public delim_comma As Short
        Public delim_comma_flag As Short
        Public delim_space As Short
        Public delim_space_flag As Short
        Public delim_tab As Short
        Public delim_tab_flag As Short
        Public delim_colon As Short
        Public delim_colon_flag As Short
        Public delim_semicolon As Short
        Public delim_semicolon_flag As Short
        Public delim_slash As Short
        Public delim_slash_flag As Short
        Public delim_other As Short
        Public delim_other_flag As Short
        Public delim_other_chr As Short
        Public daytime As Short
    End Structure

    Public Structure RISTDefaults
        Public NumFileTypes As Short
        Public DefFileType As Short
        Public DefaultInputDir As String
        Public DefaultOutputDir As String
        Public OutputUnits As Short
        Public StormsToInclude As Short
        Public EnergyEquation As Short
        Public SBHours As Single
        Public SBPrecip As Single
        Public SBPrecipUnits As Short
        Public WEPPBkptOption As Short
        Public OtherOutput As Short
        Public other_filter As Short
        Public other_omit_opts As Short
        Public other_filter_option As Short
        ''' <summary>
        ''' other_max_pts and the two Intens_int fields are Integer while their neighbours are
        ''' Short, so they can hold values above 32767.
        ''' </summary>
        Public other_max_pts As Integer
        Public rusle_filter_option As Short
        Public rusle_omit_opts As Short
        Public IntMinutes As Short
        ''' <summary>
        ''' The RUSLE_ and Other_ fields form parallel sets of Prec, Int, Dur and Intens_int values,
        ''' keeping separate settings for the two kinds of output.
        ''' </summary>
        Public RUSLE_Prec As Single
        Public RUSLE_Int As Single
        Public RUSLE_Dur As Single
        Public RUSLE_Intens_int As Integer
        Public Other_Prec As Single
        Public Other_Int As Single
        Public Other_Dur As Single
        Public Other_Intens_int As Integer
        Public Annag_Clim_Station As Short
        ''' <summary>
        ''' The gap switches are stored as Short rather than Boolean, like the other on/off options
        ''' here.
        ''' </summary>
        Public RUSLE_Gap_On As Short
        Public SWAT_Gap_On As Short
    End Structure

End Module
