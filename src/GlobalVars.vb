Module GlobalVars

    ''' <summary>
    ''' Has the timestamp fields plus the gauge value of one record.
    ''' </summary>
    Public Structure LineofData
        Public Month As Short
        Public Day As Short
        Public Year As Short
        Public Hours As Short
        Public Minutes As Short
        Public Seconds As Single
        Public Gauge As Single
    End Structure

    ' Settings and gauge files, both in the program's folder.
    Public INIFile As String
    Public Gauge_file As String

    ' Gauge layouts: FileTypeData(gauge, 1 to 40) holds each RIST.GAUGE record field by field.
    Public FileTypeData(,) As Object
    Public NumFileTypes As Short
    Public DefFileType As Short
    Public CurFileType As Short

    ' Layout of the gauge being processed.
    Public Month_1st_col, Month_cols, Day_1st_col, Day_cols, Year_1st_col, Year_cols As Short
    Public Hour_1st_col, Hour_cols, Minute_1st_col, Minute_cols, Second_1st_col, Second_cols As Short
    Public Gauge_1st_col, Gauge_cols As Short
    Public FirstRec_opt, LastRec_opt, InputUnits, HeaderRec, ValueType, ReadGauge, Rec_Type, daytime As Short
    Public TipVal, ScanInterval As Single
    Public delim_comma, delim_comma_flag, delim_space, delim_space_flag, delim_tab, delim_tab_flag As Short
    Public delim_colon, delim_colon_flag, delim_semicolon, delim_semicolon_flag As Short
    Public delim_slash, delim_slash_flag, delim_other, delim_other_flag, delim_other_chr As Short
    Public delims() As String
    Public delim_flags() As Short

    ' Folders and output units.
    Public DefaultInputDir As String = ""
    Public DefaultOutputDir As String = ""
    Public OutputUnits As Short
    Public ConversionFactor As Single

    ' RUSLE options: energy equation, storm break and storm omission.
    Public EnergyEquation As Short
    Public SBHours, SBPrecip As Single
    Public StormsToInclude, Rusle_omit_opts As Short
    Public Storm_Threshold_RUSLE, Dur_Threshold_RUSLE, Intens_Threshold_RUSLE As Single
    Public RUSLE_Intens_int As Integer
    Public RUSLE_Gaps_on As Short
    Public Annag_RUS As Boolean

    ' Other options.
    Public OtherOutput, IntMinutes, Storm_Filter, other_omit_opt As Short
    Public Storm_Threshold_Other, Dur_Threshold_Other, Intens_Threshold_Other As Single
    Public other_intens_int As Integer
    Public FixedIntStartDate As Date
    Public fixed_intervals() As Fix_Int_Prec
    Public minute_output, write_mins, skip_other As Boolean

    ' WEPP, SWAT and AnnAGNPS options.
    Public WEPPBkptOption As Short
    Public WEPP_Tp_Ip(,) As Single
    Public SWAT_StartOption As Short
    Public SWAT_StartDate As Date
    Public SWAT_Gaps_On As Short
    Public Annag_Clim_Station As Short
    Public Clim_Station_File As String = ""
    Public clim_station_desc As String = ""

    ' Missing days: listed or found in gaps, and the half-month adjustment they give.
    Public RUSLE_MissingDays() As Date
    Public R_NumMissing As Integer
    Public SWAT_MissingDates() As Date
    Public NumMissing As Integer
    Public AVG_MissingDays() As Integer
    Public month_half_days() As Integer
    Public prec_adj_fac() As Single

    ' Output file names.
    Public rusle_out_file, wepp_out_file, other_out_file, swat_out_file, agnps_out_file As String
    Public annag_rus_file, strm_min_out_file As String

    ' The records read, the storms found in them and the run's state.
    Public InputFileName As String
    Public precs() As LineofData
    Public stormrecs As Integer
    Public NumStorms As Integer
    Public NumWEPPStorms As Integer
    Public gaps(,) As LineofData
    Public gap_dates(,) As Date
    Public Rec_Period() As Date
    Public Start_Stop() As Date
    Public DataError As Boolean
    Public constr As String
    Public Models, NumIntervals As Integer
    Public StartedProcessing As Date

End Module
