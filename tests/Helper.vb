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

''' <summary>
''' Runs steps one after another, each on its own timer, while a modal dialog (ShowDialog, MsgBox)
''' is open. A failed step closes the modal dialogs so that the test can end.
''' </summary>
Public Class ModalSteps
    Public Failure As Exception

    Public Sub New(ParamArray steps() As Action)
        For k As Integer = 0 To UBound(steps)
            Dim stp = steps(k)
            Dim tim As New Timer With {.Interval = 300 * (k + 1)}
            AddHandler tim.Tick, Sub()
                                     tim.Stop()
                                     If Failure IsNot Nothing Then Exit Sub
                                     Try
                                         stp()
                                     Catch ex As Exception
                                         Failure = ex
                                         For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal).ToList
                                             frm.Close()
                                         Next
                                     End Try
                                 End Sub
            tim.Start()
        Next
    End Sub

    Public Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault()
    End Function

    ''' <summary>Closes the message box with the given caption.</summary>
    Public Shared Sub CloseBox(caption As String)
        Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = caption)
        If box Is Nothing Then Throw New InvalidOperationException("no box " & caption)
        box.Close()
    End Sub
End Class

''' <summary>The main form started on default settings for each test, closed after it.</summary>
Public MustInherit Class MainFormTest
    Implements IDisposable

    Protected ReadOnly f As Global.SQLConvert.SQLConvert

    Public Sub New()
        WriteSetting()
        f = StartForm()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub
End Class
