' Serializes the settings object to Setting.xml next to the running assembly, and maps
' options-dialog control indices to positions in that file. The constructor creates the settings
' object that Save writes.
Imports System.Xml.Serialization

Partial Public Class XML
    Private Con As Const_DATA

    Public Sub New()
        Me.xml = New XML_DATA()
        Me.Con = New Const_DATA()
    End Sub

    Public Sub Save()
        Try
            Dim xmlFileName = System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location) & "\Setting.xml"
            Dim s = New XmlSerializer(GetType(XML_DATA))
            ' FileMode.Create replaces any existing Setting.xml with the whole serialized object.
            Using fs = New System.IO.FileStream(xmlFileName, System.IO.FileMode.Create)
                s.Serialize(fs, xml)
            End Using

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Setting.xml index of the options dialog's b(i); b(13) is stored nowhere (-1).
    ''' </summary>
    Public Shared Function BIdx(ByVal i As Integer) As Integer
        ' Indices 14 and above shift by 26; for example, b(14) maps to 40. Callers must treat -1
        ' as having no stored entry.
        Select Case i
            Case 0 To 8 : Return i
            Case 9 : Return 10
            Case 10 : Return 11
            Case 11 : Return 39
            Case 12 : Return 36
            Case 13 : Return -1
            Case Else : Return i + 26
        End Select
    End Function

    ''' <summary>
    ''' Setting.xml index of the options dialog's chkVisible(i).
    ''' </summary>
    Public Shared Function VisibleIdx(ByVal i As Integer) As Integer
        ' Position 36 is skipped: chkVisible(18) maps to 35 and chkVisible(19) maps to 37. Every
        ' index above 20 maps to 87.
        If i <= 18 Then Return i + 17
        If i <= 20 Then Return i + 18
        Return 87
    End Function

End Class
