''' <summary>
''' Two plain holders of public arrays with no logic; each array starts as Nothing, so callers must
''' assign or size it first.
''' </summary>
Public Class XML_DATA
    Public Setting() As String
End Class

Public Class Const_DATA
    Public ANDFlg() As String
    Public ToUpper() As String
    Public Tokusyu01() As String
    Public Tokusyu02() As Integer
    Public Tokusyu03() As String
    Public Ato() As String
    Public AtoSpace() As Integer
    Public Mae() As String
    Public MaeSpace() As Integer
End Class
