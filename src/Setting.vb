' Declares the fields of a Windows Forms form: labels, text boxes, buttons and a tab page held
' WithEvents, plus public string arrays, strings and integers that any code holding a reference to
' the form can read or set. Because the class is Partial and inherits Form, these fields sit on
' the same object as the rest of the form's members. The DesignerGenerated attribute marks the
' class as one the Visual Studio designer maintains.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds Nothing until an IContainer is assigned to it, so code that uses it must assign it
    ''' first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Under WithEvents, assigning a new control to one of these fields detaches any Handles-bound
    ''' handlers from the old control and attaches them to the new one, so replacing a control keeps
    ''' its event wiring.
    ''' </summary>
    Friend WithEvents Label171 As Windows.Forms.Label
    Friend WithEvents Label34 As Windows.Forms.Label
    Friend WithEvents txtOpacity As Windows.Forms.TextBox
    Friend WithEvents txtWindowW As Windows.Forms.TextBox
    Friend WithEvents Label31 As Windows.Forms.Label
    Friend WithEvents txtBtnW As Windows.Forms.TextBox
    Friend WithEvents Label32 As Windows.Forms.Label
    Friend WithEvents txtBtnY As Windows.Forms.TextBox
    Friend WithEvents txtWindowY As Windows.Forms.TextBox
    Friend WithEvents txtWindowH As Windows.Forms.TextBox
    Friend WithEvents txtBtnH As Windows.Forms.TextBox
    Friend WithEvents txtBtnX As Windows.Forms.TextBox
    Friend WithEvents Label24 As Windows.Forms.Label
    Friend WithEvents txtWindowX As Windows.Forms.TextBox
    Friend WithEvents Label30 As Windows.Forms.Label
    Friend WithEvents Label27 As Windows.Forms.Label
    Friend WithEvents Label23 As Windows.Forms.Label
    Friend WithEvents Label29 As Windows.Forms.Label
    Friend WithEvents Label26 As Windows.Forms.Label
    Friend WithEvents Label21 As Windows.Forms.Label
    Friend WithEvents Label20 As Windows.Forms.Label
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents Label28 As Windows.Forms.Label
    Friend WithEvents Label25 As Windows.Forms.Label
    Friend WithEvents TabPage4 As Windows.Forms.TabPage
    Friend WithEvents Label166 As Windows.Forms.Label
    Friend WithEvents Label167 As Windows.Forms.Label
    Friend WithEvents Label168 As Windows.Forms.Label
    Friend WithEvents Label154 As Windows.Forms.Label
    Friend WithEvents Label155 As Windows.Forms.Label
    Friend WithEvents Label156 As Windows.Forms.Label
    Friend WithEvents Label157 As Windows.Forms.Label
    Friend WithEvents Label158 As Windows.Forms.Label
    Friend WithEvents Label159 As Windows.Forms.Label
    Friend WithEvents Label160 As Windows.Forms.Label
    Friend WithEvents Label161 As Windows.Forms.Label
    Friend WithEvents Label162 As Windows.Forms.Label
    Friend WithEvents Label163 As Windows.Forms.Label
    Friend WithEvents Label164 As Windows.Forms.Label
    Friend WithEvents Label165 As Windows.Forms.Label
    Friend WithEvents Label151 As Windows.Forms.Label
    Friend WithEvents btnHelp As Windows.Forms.Button
    Friend WithEvents Label133 As Windows.Forms.Label
    Friend WithEvents Label134 As Windows.Forms.Label
    Friend WithEvents Label135 As Windows.Forms.Label
    Friend WithEvents Label136 As Windows.Forms.Label
    Friend WithEvents Label137 As Windows.Forms.Label
    Friend WithEvents Label138 As Windows.Forms.Label
    Friend WithEvents Label127 As Windows.Forms.Label
    Friend WithEvents Label128 As Windows.Forms.Label
    Friend WithEvents Label129 As Windows.Forms.Label
    Friend WithEvents Label130 As Windows.Forms.Label
    Friend WithEvents Label131 As Windows.Forms.Label
    Friend WithEvents Label132 As Windows.Forms.Label
    Friend WithEvents lblCopyright As Windows.Forms.Label
    Friend WithEvents Label116 As Windows.Forms.Label
    Friend WithEvents btnBar As Windows.Forms.Button
    Friend WithEvents txtMsg As Windows.Forms.TextBox
    Friend WithEvents lblCompanyName As Windows.Forms.Label
    Friend WithEvents lblVer As Windows.Forms.Label
    Friend WithEvents Label115 As Windows.Forms.Label
    Friend WithEvents Label114 As Windows.Forms.Label
    Friend WithEvents Label113 As Windows.Forms.Label

    ''' <summary>
    ''' The array is Nothing until it is created or assigned, so indexing it or reading its Length
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Public b() As String
    Public chkVisible() As String
    ''' <summary>
    ''' Integer fields start at 0, so code reading them cannot tell a value that was never set from
    ''' a real 0.
    ''' </summary>
    Public AddStrSelSelectedIndex As Integer
    ''' <summary>
    ''' String fields start as Nothing, so calling a member such as Length before one is assigned
    ''' throws.
    ''' </summary>
    Public StrSql04Text As String
    Public StrSql05Text As String
    Public PgHensuText As String
    Public PgHukaMojiText As String
    Public SqltypeSelectedIndex As Integer
    ''' <summary>
    ''' Starts at 0, and with Visual Basic's default overflow checking, adding 1 to 2147483647
    ''' raises an OverflowException.
    ''' </summary>
    Public intClickCnt As Integer

End Class
