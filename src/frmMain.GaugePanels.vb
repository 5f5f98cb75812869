Option Strict Off
Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "New and Edit Gauge panels"
    ''' <summary>
    ''' Lays the new-gauge panel out for delimited fields: field numbers only, delimiter choices and
    ''' the field list shown.
    ''' </summary>
    Private Sub RadioButton4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RadioButton4.Click
        Dim c As Control
        ' The column-count boxes and the text preview pane serve only fixed-column layouts, so
        ' they are hidden here while the delimiter check boxes, the other-character boxes and the
        ' field list are shown in their place.
        For Each c In New Control() {txt_NewG_Month_cols, txt_NewG_Day_cols, txt_NewG_Year_cols, txt_NewG_Hour_cols, txt_NewG_Min_cols, _
                txt_NewG_Second_cols, txt_NewG_Gauge_cols, Label_NewG_numcols, txt_NewG_PreviewPane}
            c.Visible = False
        Next
        For Each c In New Control() {Chk_Colon_1, Chk_Colon_Flag1, Chk_Comma_1, Chk_Comma_Flag1, Chk_Other_1, Chk_Other_Flag1, Chk_SemiColon_1, _
                Chk_SemiColon_Flag1, Chk_Slash_1, Chk_Slash_Flag1, Chk_Space_1, Chk_Space_Flag1, Chk_Tab_1, Chk_Tab_Flag1, Txt_Other_1, Label9, Txt_Asc_1, ListView2}
            c.Visible = True
        Next
        ' The other-delimiter box is enabled even while its check box is unticked.
        Txt_Other_1.Enabled = True
        lbl_NewG_Heading.Text = "Enter the field number for each of the parameters listed below."
        lbl_NewG_BegCol.Text = "Field"
    End Sub

    ''' <summary>
    ''' The value type and scan interval apply only when the gauge field is read.
    ''' </summary>
    Private Sub cbo_NewG_ReadGauge_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_NewG_ReadGauge.SelectedIndexChanged, cbo_ExG_ReadGauge.SelectedIndexChanged
        ' The panel's name part comes from the sender's own name, so "cbo_ExG_ReadGauge" split on
        ' "_" gives "ExG" and one handler serves both panels; the dependent controls must share
        ' the sender's parent and follow the same naming.
        Dim p As String = Split(eventSender.Name, "_")(1)
        Dim n As String
        For Each n In {"cbo_#_ValueType", "lbl_#_ValueType", "txt_#_ScanInterval", "lbl_#_ScanInterval", "lbl_#_ScanMinutes"}
            ' Index 1 is the "Yes" item, so any other index, including -1 with nothing selected,
            ' disables all five controls.
            eventSender.Parent.Controls(Replace(n, "#", p)).Enabled = (eventSender.SelectedIndex = 1)
        Next
    End Sub

    Private Sub cbo_NewG_InputUnits_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_NewG_InputUnits.SelectedIndexChanged, cbo_ExG_InputUnits.SelectedIndexChanged
        ' Index 1 is the Metric item and shows "mm"; every other index, including -1, shows "in".
        Dim units As Control = eventSender.Parent.Controls("lbl_" & Split(eventSender.Name, "_")(1) & "_TipValUnits")
        If eventSender.SelectedIndex = 1 Then units.Text = "mm" Else units.Text = "in"
    End Sub

    Private Sub cmd_NewG_PreviewData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_NewG_PreviewData.Click
        ' Set "1" makes Preview_Data look up the Chk_*_1 and Txt_Other_1 controls inside NewGBox.
        Preview_Data(NewGBox, "1", txt_NewG_PreviewPane, ListView2, RadioButton4.Checked)
    End Sub

    Private Sub cmd_ExG_PreviewData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_ExG_PreviewData.Click
        Preview_Data(ExG_Box, "2", txt_ExG_PreviewPane, ListView1, RadioButton6.Checked)
    End Sub

    ''' <summary>
    ''' Shows the first lines of the input file named on the Input Options tab: as they are in the
    ''' preview pane for fixed columns, split by the ticked delimiters into the list's Field
    ''' columns for delimited fields.
    ''' </summary>
    Private Sub Preview_Data(ByVal box As GroupBox, ByVal set_no As String, ByVal pane As TextBox, ByVal list As ListView, ByVal delimited As Boolean)
        Dim fn, i, k As Integer
        Dim dataline As String
        Dim flds() As String
        ' names and chars are parallel arrays, so entry i of one goes with entry i of the other,
        ' and the order here sets the order of the collected delimiters.
        Dim names() As String = {"Colon", "Comma", "Space", "SemiColon", "Tab", "Slash", "Other"}
        Dim chars() As String = {":", ",", " ", ";", vbTab, "/", box.Controls("Txt_Other_" & set_no).Text}
        ' Entry 0 of both arrays stays unused; ticked delimiters fill from index 1, so k ends as
        ' their count.
        Dim preview_delims(0) As String
        Dim preview_flags(0) As Short

        If Not IO.File.Exists(txtFileDirName.Text) Then
            MsgBox("Enter an input file on the Input Options tab to preview.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' For example, with Comma and Tab ticked and only Comma's flag ticked, k ends at 2,
        ' preview_delims holds "", ",", vbTab and preview_flags holds 0, 1, 0.
        For i = 0 To 6
            If CType(box.Controls("Chk_" & names(i) & "_" & set_no), CheckBox).Checked Then
                k = k + 1
                ' Preserve keeps the delimiters already collected while the arrays grow by one.
                ReDim Preserve preview_delims(k)
                ReDim Preserve preview_flags(k)
                preview_delims(k) = chars(i)
                If CType(box.Controls("Chk_" & names(i) & "_Flag" & set_no), CheckBox).Checked Then preview_flags(k) = 1
            End If
        Next

        ' Both views are cleared first, so a second preview never mixes in lines from an earlier
        ' one.
        pane.Text = ""
        list.Items.Clear()
        fn = FreeFile()
        FileOpen(fn, txtFileDirName.Text, OpenMode.Input)
        ' At most ten lines are shown; a shorter file stops at its end, and an empty file leaves
        ' both views blank.
        For i = 1 To 10
            If EOF(fn) Then Exit For
            dataline = LineInput(fn)
            If delimited Then
                ' The upper bound comes from numfields, and fields are used from index 1; a bound
                ' of 0 leaves no field, so that line is skipped.
                ReDim flds(numfields(dataline, preview_delims, preview_flags))
                If UBound(flds) = 0 Then Continue For
                parse_delim(dataline, flds, preview_delims, preview_flags)
                ' Appending "" turns a Nothing field into an empty string. Fields from 2 on become
                ' subitems only up to the list's column count, so with 5 columns and 8 fields,
                ' fields 2 to 5 are added and 6 to 8 are dropped.
                With list.Items.Add(flds(1) & "")
                    For k = 2 To System.Math.Min(UBound(flds), list.Columns.Count)
                        .SubItems.Add(flds(k))
                    Next
                End With
            Else
                pane.AppendText(dataline & vbCrLf)
            End If
        Next
        FileClose(fn)
    End Sub

    ''' <summary>
    ''' Checks a gauge panel's entries and, when they hold, fills rec from them. p is the panel's
    ''' name part (NewG or ExG) and set_no its delimiter set (1 or 2).
    ''' </summary>
    Private Function Gauge_Entry(ByVal box As GroupBox, ByVal p As String, ByVal set_no As String, ByVal delimited As Boolean, ByVal end_of_day As Boolean, ByRef rec As iniTypes.FileType) As Boolean
        Dim i As Integer
        Dim v As String
        Dim parts() As String = {"Month", "Day", "Year", "Hour", "Min", "Second", "Gauge"}
        ' Each part has two slots: even index i holds its first column or field and i + 1 its
        ' column count, with the part given by i \ 2.
        Dim cols(13) As Short
        ' CShort of a checked box is -1, so the negation stores 1 for checked and 0 for unchecked.
        Dim ticked As Func(Of String, Short) = Function(name) -CShort(CType(box.Controls(name), CheckBox).Checked)

        ' A fresh record each call means no value carries over from an earlier entry.
        rec = New iniTypes.FileType
        rec.Name = Trim(box.Controls("txt_" & p & "_FileTypeName").Text)
        If Len(rec.Name) < 1 Or Len(rec.Name) > 8 Then
            MsgBox("The gauge name must have 1 to 8 characters.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' Seconds and gauge may be left blank; every other position must be given.
        For i = 0 To 13
            ' For i = 4 on the new panel this reads "txt_NewG_Year_1st_col", and for i = 5 it
            ' reads "txt_NewG_Year_cols".
            v = Trim(box.Controls("txt_" & p & "_" & parts(i \ 2) & IIf(i Mod 2 = 0, "_1st_col", "_cols")).Text)
            ' Blanks become 0 for the seconds and gauge slots (i from 10 on), and for every column
            ' count when delimited, since those boxes are hidden then.
            If v = "" And (i >= 10 Or (delimited And i Mod 2 = 1)) Then v = "0"
            ' Text, fractions and negatives always fail, and zero fails for a required slot; for
            ' example, a delimited day field of "0" (i = 2) is rejected while a blank second field
            ' passes as 0.
            If Not IsNumeric(v) OrElse Val(v) <> Int(Val(v)) OrElse Val(v) < 0 OrElse (Val(v) = 0 And i < 10 And Not (delimited And i Mod 2 = 1)) Then
                MsgBox("The " & LCase(parts(i \ 2)) & IIf(delimited, " field number", IIf(i Mod 2 = 0, " beginning column", " number of columns")) & " must be a whole number.", MsgBoxStyle.Exclamation)
                Return False
            End If
            cols(i) = Val(v)
        Next
        ' Only numeric form is checked here; the text itself is what gets stored in TipVal.
        If Not IsNumeric(box.Controls("txt_" & p & "_TipVal").Text) Then
            MsgBox("The gauge tip value must be a number.", MsgBoxStyle.Exclamation)
            Return False
        End If
        v = Trim(box.Controls("txt_" & p & "_HeaderRec").Text)
        ' A blank header count fails IsNumeric, so this field must always be filled in.
        If Not IsNumeric(v) OrElse Val(v) <> Int(Val(v)) OrElse Val(v) < 0 Then
            MsgBox("The number of header records must be a whole number.", MsgBoxStyle.Exclamation)
            Return False
        End If
        rec.HeaderRec = Val(v)
        v = Trim(box.Controls("txt_" & p & "_ScanInterval").Text)
        ' A blank interval is saved as 0; any number, fractional or negative, is accepted.
        If v = "" Then v = "0"
        If Not IsNumeric(v) Then
            MsgBox("The scan interval must be a number.", MsgBoxStyle.Exclamation)
            Return False
        End If
        rec.ScanInterval = Val(v)

        rec.Month_1st_col = cols(0) : rec.Month_cols = cols(1)
        rec.Day_1st_col = cols(2) : rec.Day_cols = cols(3)
        rec.Year_1st_col = cols(4) : rec.Year_cols = cols(5)
        rec.Hour_1st_col = cols(6) : rec.Hour_cols = cols(7)
        rec.Minute_1st_col = cols(8) : rec.Minute_cols = cols(9)
        rec.Second_1st_col = cols(10) : rec.Second_cols = cols(11)
        rec.Gauge_1st_col = cols(12) : rec.Gauge_cols = cols(13)
        rec.FirstRec_opt = ticked("chk_" & p & "_FirstRec")
        rec.LastRec_opt = ticked("chk_" & p & "_LastRec")
        ' The selected positions are stored as the codes, so -1 is stored when nothing is
        ' selected.
        rec.InputUnits = CType(box.Controls("cbo_" & p & "_InputUnits"), ComboBox).SelectedIndex
        rec.TipVal = box.Controls("txt_" & p & "_TipVal").Text
        rec.ValueType = CType(box.Controls("cbo_" & p & "_ValueType"), ComboBox).SelectedIndex
        rec.ReadGauge = CType(box.Controls("cbo_" & p & "_ReadGauge"), ComboBox).SelectedIndex
        If end_of_day Then rec.daytime = 1 Else rec.daytime = 0
        ' For fixed columns, Rec_Type and all delimiter fields keep the defaults they got from
        ' New.
        If delimited Then
            rec.Rec_Type = 1
            rec.delim_comma = ticked("Chk_Comma_" & set_no) : rec.delim_comma_flag = ticked("Chk_Comma_Flag" & set_no)
            rec.delim_space = ticked("Chk_Space_" & set_no) : rec.delim_space_flag = ticked("Chk_Space_Flag" & set_no)
            rec.delim_tab = ticked("Chk_Tab_" & set_no) : rec.delim_tab_flag = ticked("Chk_Tab_Flag" & set_no)
            rec.delim_colon = ticked("Chk_Colon_" & set_no) : rec.delim_colon_flag = ticked("Chk_Colon_Flag" & set_no)
            rec.delim_semicolon = ticked("Chk_SemiColon_" & set_no) : rec.delim_semicolon_flag = ticked("Chk_SemiColon_Flag" & set_no)
            rec.delim_slash = ticked("Chk_Slash_" & set_no) : rec.delim_slash_flag = ticked("Chk_Slash_Flag" & set_no)
            rec.delim_other = ticked("Chk_Other_" & set_no) : rec.delim_other_flag = ticked("Chk_Other_Flag" & set_no)
            ' Only the first character's code is kept; an empty box leaves the code at its
            ' default.
            If rec.delim_other = 1 And box.Controls("Txt_Other_" & set_no).Text <> "" Then rec.delim_other_chr = Asc(box.Controls("Txt_Other_" & set_no).Text)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the gauge as record recnum of RIST.GAUGE and rereads the list with it selected.
    ''' </summary>
    Private Sub Put_Gauge(ByVal rec As iniTypes.FileType, ByVal recnum As Short)
        Dim fn As Integer
        fn = FreeFile()
        ' In random mode, writing record NumFileTypes + 1 extends the file, while a lower number
        ' overwrites that record in place.
        FileOpen(fn, Gauge_file, OpenMode.Random)
        FilePut(fn, rec, recnum)
        FileClose(fn)
        ' The count must be raised before Read_Gauge_File, which reads exactly NumFileTypes
        ' records.
        If recnum > NumFileTypes Then NumFileTypes = recnum
        Read_Gauge_File()
        ' Read_Gauge_File selects the default gauge, so this selects the gauge just written
        ' instead.
        cboInputFileType.SelectedIndex = recnum - 1
    End Sub

    Private Sub cmd_NewG_Finished_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_NewG_Finished.Click
        Dim rec As iniTypes.FileType
        ' On a failed check the panel stays open with its entries, so they can be corrected and
        ' saved again.
        If Not Gauge_Entry(NewGBox, "NewG", "1", RadioButton4.Checked, RadioButton9.Checked, rec) Then Exit Sub
        ' A new gauge always goes after the last stored record.
        Put_Gauge(rec, NumFileTypes + 1)
        NewGBox.Visible = False
    End Sub

    Private Sub cmd_NewG_Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_NewG_Cancel.Click
        ' Nothing is written, and the entries remain in the boxes for the next time the panel is
        ' shown.
        NewGBox.Visible = False
    End Sub

    Private Sub cmd_ExG_Finished_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_ExG_Finished.Click
        Dim rec As iniTypes.FileType
        If Not Gauge_Entry(ExG_Box, "ExG", "2", RadioButton6.Checked, RadioButton8.Checked, rec) Then Exit Sub
        ' The edited gauge overwrites the record of the gauge selected in the list, so the
        ' selection must not change while the panel is open.
        Put_Gauge(rec, cboInputFileType.SelectedIndex + 1)
        ExG_Box.Visible = False
    End Sub

    Private Sub cmd_ExG_Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_ExG_Cancel.Click
        ExG_Box.Visible = False
    End Sub
#End Region

End Class
