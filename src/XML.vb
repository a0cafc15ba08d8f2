Imports System.Xml.Serialization

Partial Public Class XML
    Private xmlData As XML_DATA
    Private Con As Const_DATA

    Public Sub New()
        Me.xmlData = New XML_DATA()
        Me.Con = New Const_DATA()
    End Sub

    Public Sub Save()
        ' Any failure, such as an unwritable program folder, is swallowed and the settings stay
        ' unsaved.
        Try
            Dim xmlFileName = System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location) & "\Setting.xml"
            Dim s = New XmlSerializer(GetType(XML_DATA))
            ' FileMode.Create replaces any existing Setting.xml completely.
            Dim fs = New System.IO.FileStream(xmlFileName, System.IO.FileMode.Create)
            s.Serialize(fs, xmlData)
            fs.Close()

        Catch ex As Exception

        End Try

    End Sub

End Class
