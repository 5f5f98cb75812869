Imports System.Linq

''' <summary>
''' Drives the program's own form, the default instance that the modules read, and answers the
''' message boxes it opens.
''' </summary>
Module Helpers

    ''' <summary>
    ''' The running form, shown, so that its Load has read RIST.INI and RIST.GAUGE.
    ''' </summary>
    Function MainForm() As Global.RIST.frmMain
        Dim f = Global.RIST.My.MyProject.Forms.frmMain
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Closes the running form, so that the next MainForm call loads afresh.
    ''' </summary>
    Sub Restart()
        Global.RIST.My.MyProject.Forms.frmMain = Nothing
    End Sub

    ''' <summary>
    ''' Clicks the button and returns the text of every message box it opens, each answered by
    ''' the button whose text is answer; a file dialog it opens is given the file pick.
    ''' </summary>
    Function Press(ByVal b As Button, Optional ByVal answer As String = "OK", Optional ByVal pick As String = "") As List(Of String)
        Dim said As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each m As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If m.GetType().Name = "MessageBoxForm" Then
                                       said.Add(m.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m))
                                       For Each c As Control In m.Controls
                                           If c.Text = answer Then CType(c, Button).PerformClick()
                                       Next
                                   ElseIf m.GetType().Name = "DialogForm" Then
                                       m.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pick
                                       m.Controls.OfType(Of Button).First(Function(c) c.Text = "Open").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        b.PerformClick()
        t.Stop()
        Return said
    End Function

    ''' <summary>
    ''' Writes lines to a new file in the temporary folder and returns its path.
    ''' </summary>
    Function TempFile(ByVal ParamArray lines() As String) As String
        Dim p As String = Path.GetTempFileName()
        File.WriteAllLines(p, lines)
        Return p
    End Function

End Module

''' <summary>
''' Base of the tests that change RIST.INI or RIST.GAUGE through the form: the form is loaded
''' afresh before each test, and both shipped files are put back after it.
''' </summary>
Public MustInherit Class KeepsShippedFiles
    Implements IDisposable

    Protected ReadOnly shipped_ini(), shipped_gauges() As Byte

    Protected Sub New()
        Restart()
        MainForm()
        shipped_ini = File.ReadAllBytes(RIST.INIFile)
        shipped_gauges = File.ReadAllBytes(RIST.Gauge_file)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.WriteAllBytes(RIST.INIFile, shipped_ini)
        File.WriteAllBytes(RIST.Gauge_file, shipped_gauges)
        Restart()
    End Sub

End Class
