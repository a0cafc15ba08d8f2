' Gives indexed read and write access to string and integer arrays held in the xml field and in
' Con, so callers reach single elements through properties of this class. Only the default
' property grows its array on assignment. The other indexed setters write into the existing array,
' so an index above its upper bound throws. The Count properties return UBound, which is the
' highest index and not the number of elements, and their setters discard the value.
Partial Public Class XML

    '各クラスの宣言
    Private xml As XML_DATA

    Default Property _Setting(ByVal i As Integer) As String
        Get
            ' Reading never grows the array, so reading before anything is stored, or past the
            ' upper bound, throws.
            Return xml.Setting(i)
        End Get
        Set(ByVal value As String)
            ' When Setting is still Nothing, ReDim creates indices 0 through i. For example, a
            ' first write to index 3 gives four elements, with 0 to 2 left as Nothing.
            If xml.Setting Is Nothing Then
                ReDim xml.Setting(i)
            ElseIf UBound(xml.Setting) < i Then
                ReDim Preserve xml.Setting(i)
            End If
            xml.Setting(i) = value
        End Set
    End Property
    Property _SettingALL() As String()
        Get
            Return xml.Setting
        End Get
        Set(ByVal value As String())
            ' This assigns the array reference, so the default property then reads and writes the
            ' caller's array.
            xml.Setting = value
        End Set
    End Property
    Property _SettingCount() As Integer
        Get
            ' An array of three elements gives 2 and an empty one gives -1. UBound throws when
            ' Setting is Nothing.
            Return UBound(xml.Setting)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

#Region "Constについて"

    ''' <summary>
    ''' Unlike the default property, this setter does not resize Con.ANDFlg.
    ''' </summary>
    Property _ANDFlg(ByVal i As Integer) As Integer
        Get
            Return Con.ANDFlg(i)
        End Get
        Set(ByVal value As Integer)
            Con.ANDFlg(i) = value
        End Set
    End Property
    Property _ANDFlgCount() As Integer
        Get
            Return UBound(Con.ANDFlg)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Property _ToUpper(ByVal i As Integer) As String
        Get
            Return Con.ToUpper(i)
        End Get
        Set(ByVal value As String)
            Con.ToUpper(i) = value
        End Set
    End Property
    Property _ToUpperCount() As Integer
        Get
            Return UBound(Con.ToUpper)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Property _Tokusyu01(ByVal i As Integer) As String
        Get
            Return Con.Tokusyu01(i)
        End Get
        Set(ByVal value As String)
            Con.Tokusyu01(i) = value
        End Set
    End Property
    Property _TokusyuCount01() As Integer
        Get
            Return UBound(Con.Tokusyu01)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Property _Tokusyu02(ByVal i As Integer) As String
        Get
            Return Con.Tokusyu02(i)
        End Get
        Set(ByVal value As String)
            Con.Tokusyu02(i) = value
        End Set
    End Property
    Property _TokusyuCount02() As Integer
        Get
            Return UBound(Con.Tokusyu02)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

    Property _Tokusyu03(ByVal i As Integer) As String
        Get
            Return Con.Tokusyu03(i)
        End Get
        Set(ByVal value As String)
            Con.Tokusyu03(i) = value
        End Set
    End Property
    Property _TokusyuCount03() As Integer
        Get
            Return UBound(Con.Tokusyu03)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property

#End Region

#Region "define.xmlについて"

    Property _Ato(ByVal i As Integer) As String
        Get
            Return Con.Ato(i)
        End Get
        Set(ByVal value As String)
            Con.Ato(i) = value
        End Set
    End Property
    Property _AtoCount() As Integer
        Get
            Return UBound(Con.Ato)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property
    ''' <summary>
    ''' There is no count property for this array. Valid indices depend only on the current size of
    ''' Con.AtoSpace.
    ''' </summary>
    Property _AtoSpace(ByVal i As Integer) As Integer
        Get
            Return Con.AtoSpace(i)
        End Get
        Set(ByVal value As Integer)
            Con.AtoSpace(i) = value
        End Set
    End Property

    Property _Mae(ByVal i As Integer) As String
        Get
            Return Con.Mae(i)
        End Get
        Set(ByVal value As String)
            Con.Mae(i) = value
        End Set
    End Property
    Property _MaeCount() As Integer
        Get
            Return UBound(Con.Mae)
        End Get
        Set(ByVal value As Integer)

        End Set
    End Property
    ''' <summary>
    ''' Like _AtoSpace, this has no count property and never resizes Con.MaeSpace.
    ''' </summary>
    Property _MaeSpace(ByVal i As Integer) As Integer
        Get
            Return Con.MaeSpace(i)
        End Get
        Set(ByVal value As Integer)
            Con.MaeSpace(i) = value
        End Set
    End Property

#End Region

End Class
