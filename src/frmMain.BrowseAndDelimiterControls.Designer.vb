Option Strict Off
Option Explicit On

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets a method with a Handles clause on one of these fields receive that control's
    ''' events. Assigning a different control to the field moves those handlers to it, and setting
    ''' the field to Nothing detaches them. Public here still reaches only this assembly, because
    ''' the class itself is Friend.
    ''' </summary>
    Public WithEvents _cmdOutputBrowse_4 As System.Windows.Forms.Button
    Public WithEvents _cmdOutputBrowse_3 As System.Windows.Forms.Button
    Public WithEvents _cmdOutputBrowse_1 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each separator set below (_1, _2, Flag1, Flag2) repeats the same seven choices. VB names are
    ''' case-insensitive, so Chk_SemiColon_1 and Chk_Semicolon_2 differ only by their suffix. A
    ''' rename in one set is not carried to the others, so keep the sets consistent by hand.
    ''' </summary>
    Public WithEvents Txt_Other_1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Txt_Other_2 As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Txt_Asc_2 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Asc_1 As System.Windows.Forms.TextBox
    Public WithEvents LblPrecUnits_RUSLE As System.Windows.Forms.Label
    Public WithEvents Txt_Prec_T_RUSLE As System.Windows.Forms.TextBox
    Public WithEvents LblUnits_Other As System.Windows.Forms.Label
End Class
