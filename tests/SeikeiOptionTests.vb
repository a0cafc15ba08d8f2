''' <summary>
''' The formatting options of the 詳細 tabs, each through SqlSeikei with a settings object as the
''' program builds it (XML.Load, then the option's Setting.xml index set).
''' </summary>
Public MustInherit Class SeikeiOptionBase
    ''' <summary>
    ''' One form is shared by every derived class. It is never shown, and is used only for
    ''' SqlSeikei.
    ''' </summary>
    Protected Shared ReadOnly f As New Global.SQLConvert.SQLConvert

    ''' <summary>Formats sql with the default settings changed at (Setting.xml index, value) pairs; lines joined by "|".</summary>
    Protected Shared Function Fmt(sql As String, ParamArray changes() As Object) As String
        ' Deleting the file makes Load build defaults, so earlier calls do not leak changes into
        ' this one.
        If IO.File.Exists(SettingFile) Then IO.File.Delete(SettingFile)
        Dim x As New Global.SQLConvert.XML
        x.Load()
        For i As Integer = 0 To UBound(changes) Step 2
            ' Arguments come as (index, value) pairs. An odd count throws at changes(i + 1).
            x(changes(i)) = changes(i + 1)
        Next
        ' CRLF becomes "|" so each expected layout fits on one line.
        Return f.SqlSeikei(sql, x, False).Replace(vbCrLf, "|")
    End Function
End Class

Public Class LayoutOptionTests
    Inherits SeikeiOptionBase

    <Fact>
    Public Sub TabAndIndentCount()
        ' The default indent is four spaces. Index 10 set to "1" indents with a tab, and index 59
        ' set to "2" indents with two spaces.
        Assert.Equal("SELECT|" & vbTab & "a|FROM|" & vbTab & "t", Fmt("select a from t", 10, "1"))
        Assert.Equal("SELECT|  a|FROM|  t", Fmt("select a from t", 59, "2"))
    End Sub

    <Fact>
    Public Sub SpacesAroundOperators()
        Dim sql = "select a*2, -b from t where c>=1"
        ' By default operators stay as written. Index 36 spaces only "*" (-b is untouched), and
        ' index 58 spaces only ">=".
        Assert.Equal("SELECT|    a*2,|    -b|FROM|    t|WHERE|    c>=1", Fmt(sql))
        Assert.Equal("SELECT|    a * 2,|    -b|FROM|    t|WHERE|    c>=1", Fmt(sql, 36, "1"))
        Assert.Equal("SELECT|    a*2,|    -b|FROM|    t|WHERE|    c >= 1", Fmt(sql, 58, "1"))
    End Sub

    <Fact>
    Public Sub CommaInFront()
        ' Index 49 adds a blank after the front comma, which moves that line's comma to column 4.
        Assert.Equal("SELECT|    a|   ,b|FROM|    t", Fmt("select a, b from t", 41, "1"))
        Assert.Equal("SELECT|    a|    , b|FROM|    t", Fmt("select a, b from t", 41, "1", 49, "1"))
    End Sub

    <Fact>
    Public Sub InsertValuesNameTheirColumns()
        ' Each value is padded to a common column: "    1," is 6 characters plus 53 spaces, and "
        ' 'x'" is 7 plus 52, so both comments start at column 59.
        Assert.Equal("INSERT|INTO|    t (|        id,|        nm|    )|VALUES (|    1," & Space(53) & "-- id|    'x'" & Space(52) & "-- nm|)",
                     Fmt("insert into t (id, nm) values (1, 'x')", 40, "1"))
    End Sub

    <Fact>
    Public Sub FullWidthLinesAreMarked()
        ' With these three indexes, the line holding the full-width あ gets the text from index 51
        ' appended.
        Assert.Equal("SELECT|    'あ' -- mark|FROM|    t", Fmt("select 'あ' from t", 50, "1", 51, "-- mark", 44, "1"))
    End Sub

    <Fact>
    Public Sub LongLinesBreakAtABlank()
        ' The line is limited to 26 characters. "    aaaa + bbbb + cccc +" is 24, and adding "
        ' dddd" would make 29, so the break falls at that blank and the continuation is indented
        ' 8.
        Assert.Equal("SELECT|    aaaa + bbbb + cccc +|        dddd|FROM|    t", Fmt("select aaaa + bbbb + cccc + dddd from t", 66, "1", 67, "26"))
    End Sub
End Class

Public Class AlignmentOptionTests
    Inherits SeikeiOptionBase

    <Fact>
    Public Sub AsLinesUpWithCap()
        Dim sql = "select a as x, bbbbb as y from t"
        ' AS lines up after the longest expression, so a is padded to 5. With index 81 also set,
        ' the gap after a shrinks to two spaces.
        Assert.Equal("SELECT|    a     AS x,|    bbbbb AS y|FROM|    t", Fmt(sql, 42, "1"))
        Assert.Equal("SELECT|    a  AS x,|    bbbbb AS y|FROM|    t", Fmt(sql, 42, "1", 81, "1"))
    End Sub

    <Fact>
    Public Sub UpdateSetEqualsLineUp()
        ' "=" lines up after the longest column name, bbbb, which is 4 characters.
        Assert.Equal("UPDATE|    t|SET|    a    = 1,|    bbbb = 2", Fmt("update t set a = 1, bbbb = 2", 43, "1"))
    End Sub

    <Fact>
    Public Sub ComparisonsAndTrailingAndOrLineUp()
        Dim sql = "select x from t where a = 1 and bbbb >= 2 or c is null"
        ' Index 56 lines up the operators after bbbb. Index 57 instead lines up the trailing AND
        ' and OR after the longest condition, "bbbb >= 2", which is 9 characters.
        Assert.Equal("SELECT|    x|FROM|    t|WHERE|    a    = 1 AND|    bbbb >= 2 OR|    c    IS NULL", Fmt(sql, 56, "1"))
        Assert.Equal("SELECT|    x|FROM|    t|WHERE|    a = 1     AND|    bbbb >= 2 OR|    c IS NULL", Fmt(sql, 57, "1"))
    End Sub

    <Fact>
    Public Sub TableAliasesLineUp()
        ' Aliases line up after the longest table name: users (5 characters) is padded to match
        ' orders (6).
        Assert.Equal("SELECT|    x|FROM|    users  a|    INNER JOIN|    orders o ON|    a.id = o.id",
                     Fmt("select x from users a inner join orders o on a.id = o.id", 61, "1"))
    End Sub
End Class

Public Class LineBreakOptionTests
    Inherits SeikeiOptionBase

    Private Const Sql As String = "select a, b from t inner join u on t.id = u.id where c = 1 order by a"

    <Fact>
    Public Sub NoBreakAfterKeywords()
        ' Index 62 keeps the first item on the keyword's line. With 69 and 71 also set, the JOIN
        ' and ORDER BY lines break again.
        Assert.Equal("SELECT a,|    b|FROM t|    INNER JOIN u ON t.id = u.id|WHERE c = 1|ORDER BY a", Fmt(Sql, 62, "1"))
        Assert.Equal("SELECT a,|    b|FROM|    t|    INNER JOIN|    u ON|    t.id = u.id|WHERE c = 1|ORDER BY|    a", Fmt(Sql, 69, "1", 71, "1"))
    End Sub

    <Fact>
    Public Sub KeywordsRightAligned()
        ' Keywords end at column 6: FROM gets two leading spaces, WHERE one, and the continuation
        ' lines start at 7. ORDER BY, 8 characters, stays at 0.
        Assert.Equal("SELECT a,|       b|  FROM t|       INNER JOIN|       u ON|       t.id = u.id| WHERE c = 1|ORDER BY|       a",
                     Fmt(Sql, 59, "7", 60, "1", 69, "1", 70, "1", 71, "1"))
    End Sub

    <Fact>
    Public Sub BreakBeforeOnAndDeeper()
        ' ON moves to its own line at indent 4, and its condition sits at 12, which is two levels
        ' further in.
        Assert.Equal("SELECT|    a,|    b|FROM|    t|    INNER JOIN|    u|    ON|            t.id = u.id|WHERE|    c = 1|ORDER BY|    a",
                     Fmt(Sql, 63, "1", 79, "1", 80, "2"))
    End Sub

    <Fact>
    Public Sub ParenthesesOneLevelDeeper()
        Dim where = "select x from t where (a = 1 or b = 2) and ((c = 3))"
        ' By default parentheses stay inline. With 64 and 65 set to "1", every parenthesis gets
        ' its own line and its contents go one level deeper.
        Assert.Equal("SELECT|    x|FROM|    t|WHERE|    (a = 1 OR|    b = 2) AND|    ((c = 3))", Fmt(where))
        Assert.Equal("SELECT|    x|FROM|    t|WHERE|    (|        a = 1 OR|        b = 2|    ) AND|    (|        (|            c = 3|        )|    )",
                     Fmt(where, 64, "1", 65, "1"))
        ' With 65 set to "0", the first group stays inline while the nested pair still breaks.
        Assert.Equal("SELECT|    x|FROM|    t|WHERE|    (a = 1 OR|    b = 2) AND|    (|        (|            c = 3|        )|    )",
                     Fmt(where, 64, "1", 65, "0"))
    End Sub
End Class
