Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Setting.xml beside the program, and the clipboard, shared by the tests.
''' </summary>
Module Helper
    Public ReadOnly SettingFile As String = Path.Combine(Path.GetDirectoryName(GetType(Global.SQLConvert.XML).Assembly.Location), "Setting.xml")

    ''' <summary>Default settings (as XML.Load makes them with no file), changed at the given indexes.</summary>
    Public Function WriteSetting(ParamArray changes() As Object) As Global.SQLConvert.XML
        If File.Exists(SettingFile) Then File.Delete(SettingFile)
        Dim x As New Global.SQLConvert.XML
        x.Load()
        For i As Integer = 0 To UBound(changes) Step 2
            x(changes(i)) = changes(i + 1)
        Next
        x.Save()
        Return x
    End Function

    ''' <summary>The main form as the program starts it, on the settings in Setting.xml.</summary>
    Public Function StartForm() As Global.SQLConvert.SQLConvert
        Dim f As New Global.SQLConvert.SQLConvert
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function Clip(text As String, act As Action) As String
        If text Is Nothing Then Clipboard.Clear() Else Clipboard.SetText(text)
        act()
        Application.DoEvents()
        Return If(Clipboard.ContainsText(), Clipboard.GetText(), Nothing)
    End Function
End Module
