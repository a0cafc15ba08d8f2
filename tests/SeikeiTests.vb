''' <summary>SQL整形 and SQL一行 through Start, as the button, the menu and the shortcut run it.</summary>
Public Class SeikeiTests
    Inherits MainFormTest

    Private Const Rei As String = "select a.id, a.nm as n, count(*) cnt -- rows" & vbCrLf &
        "from users a where a.flag = '1' and b.total > 100 group by a.id, a.nm order by a.id"

    Private Function Seikei(sql As String) As String
        ' Passes the text to `Clip` together with a click on the start button and returns what
        ' `Clip` gives back, so every formatting test below goes through the same Start path as
        ' the real button.
        Return Clip(sql, Sub() f.btnStart.PerformClick())
    End Function

    <Fact>
    Public Sub ButtonFormatsClipboard()
        ' The trailing comment is padded: "    COUNT(*) cnt" is 16 characters, and 43 spaces put
        ' "-- rows" at character 60.
        Dim expected = String.Join(vbCrLf, {
            "SELECT",
            "    a.id,",
            "    a.nm AS n,",
            "    COUNT(*) cnt" & Space(43) & "-- rows",
            "FROM",
            "    users a",
            "WHERE",
            "    a.flag = '1' AND",
            "    b.total > 100",
            "GROUP BY",
            "    a.id,",
            "    a.nm",
            "ORDER BY",
            "    a.id"})
        Assert.Equal(expected, Seikei(Rei))
        Assert.Equal("実行", f.btnStart.Text)
        ' the menu item and the shortcut give the same
        Assert.Equal(expected, Clip(Rei, Sub() f.ctmsStartConvert.PerformClick()))
        ' `PressShortcut` relies on the clipboard still holding `Rei` until the conversion writes
        ' its result.
        Assert.Equal(expected, Clip(Rei, AddressOf PressShortcut))
    End Sub

    ''' <summary>Ctrl+Q pressed through the X server; waits until the clipboard has changed.</summary>
    Private Sub PressShortcut()
        Process.Start(New Diagnostics.ProcessStartInfo("xdotool", "key ctrl+q") With {.UseShellExecute = False}).WaitForExit()
        Dim limit = Now.AddSeconds(10)
        ' The loop ends once the clipboard differs from `Rei` or ten seconds have passed. If the
        ' result were equal to `Rei`, it would always run the full ten seconds. `DoEvents` lets
        ' the form handle the key while the test thread waits.
        Do While Clipboard.GetText() = Rei AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    <Fact>
    Public Sub IchigyoJoinsToOneLine()
        Dim sql = "select a,  'x  y' -- note" & vbCrLf & vbCrLf & "from   t /* c */ where b = 1"
        ' Comments and the blank line are dropped, and runs of spaces shrink to one, but only
        ' outside the quoted literal, which keeps its two spaces. Keywords are not upper-cased.
        Assert.Equal("select a, 'x  y' from t where b = 1", Clip(sql, Sub() f.ctmsStartIchigyo.PerformClick()))
    End Sub

    <Fact>
    Public Sub EmptyClipboardIsLeftAlone()
        Clipboard.Clear()
        Dim msg As String = ""
        ' With nothing on the clipboard, Start must report something through `msg` and must not
        ' put any text back.
        f.Start(msg, False, False, False)
        Assert.NotEqual("", msg)
        Assert.False(Clipboard.ContainsText())
    End Sub

    ''' <summary>
    ''' A "|" in the expected text stands for a line break. Style 0 ends a line with AND, 1 puts AND
    ''' alone at column 0, 2 indents it alone, 3 indents it before the next condition, and 4 puts it
    ''' before the condition at column 0.
    ''' </summary>
    <Theory>
    <InlineData(0, "WHERE|    a = 1 AND|    b = 2")>
    <InlineData(1, "WHERE|    a = 1|AND|    b = 2")>
    <InlineData(2, "WHERE|    a = 1|    AND|    b = 2")>
    <InlineData(3, "WHERE|    a = 1|    AND b = 2")>
    <InlineData(4, "WHERE|    a = 1|AND b = 2")>
    Public Sub StylesShapeWhere(style As Integer, expected As String)
        f.ctmsSqltype.SelectedIndex = style
        Assert.Equal("SELECT|    x|FROM|    t|" & expected, Seikei("select x from t where a = 1 and b = 2").Replace(vbCrLf, "|"))
    End Sub

    <Fact>
    Public Sub CommentModes()
        Dim sql = "select a, -- first" & vbCrLf & "-- own" & vbCrLf & "b from t"
        f.XML(44) = "0"
        Assert.Equal("SELECT|    a,|    b|FROM|    t", Seikei(sql).Replace(vbCrLf, "|"))
        f.XML(44) = "1"
        Assert.Equal("SELECT|    a,|    -- first|    -- own|    b|FROM|    t", Seikei(sql).Replace(vbCrLf, "|"))
        f.XML(44) = "2"
        f.XML(11) = "20"
        ' In mode 2 the trailing comment is aligned using entry 11: "    a," is 6 characters and
        ' 13 spaces follow, so "-- first" begins at character 20. A comment on its own line is
        ' unaffected.
        Assert.Equal("SELECT|    a,             -- first|    -- own|    b|FROM|    t", Seikei(sql).Replace(vbCrLf, "|"))
    End Sub

    <Fact>
    Public Sub CallsStayWholeSubqueriesAreBlocks()
        Dim sql = "select count(*), substr(a, 1, 2), cast(b as int), row_number() over (partition by a order by b) from t " &
                  "where c in ('A', 'B') and d in (select e from u) and exists (select 1 from v)"
        ' Function calls and a literal IN list stay on one line, while each subquery becomes a
        ' block indented one level deeper, with its closing parenthesis at the indent of the
        ' condition it belongs to.
        Assert.Equal(String.Join("|", {
            "SELECT",
            "    COUNT(*),",
            "    SUBSTR(a, 1, 2),",
            "    CAST(b AS INT),",
            "    ROW_NUMBER() OVER (partition BY a ORDER BY b)",
            "FROM",
            "    t",
            "WHERE",
            "    c IN ('A', 'B') AND",
            "    d IN (",
            "        SELECT",
            "            e",
            "        FROM",
            "            u",
            "    ) AND",
            "    EXISTS (",
            "        SELECT",
            "            1",
            "        FROM",
            "            v",
            "    )"}), Seikei(sql).Replace(vbCrLf, "|"))
    End Sub

    <Fact>
    Public Sub UpperCaseModesKeepLiterals()
        Dim sql = "select nm from users where nm = 'abc' -- keep me"
        ' Setting 54 to "0" upper-cases keywords only, and "1" upper-cases names too. Neither
        ' touches the literal 'abc' or the comment. The trailing space in the expected prefix is
        ' the padding before the comment.
        f.XML(54) = "0"
        Dim r = Seikei(sql).Replace(vbCrLf, "|")
        Assert.StartsWith("SELECT|    nm|FROM|    users|WHERE|    nm = 'abc' ", r)
        Assert.EndsWith("-- keep me", r)
        f.XML(54) = "1"
        r = Seikei(sql).Replace(vbCrLf, "|")
        Assert.StartsWith("SELECT|    NM|FROM|    USERS|WHERE|    NM = 'abc' ", r)
        Assert.EndsWith("-- keep me", r)
    End Sub

    <Fact>
    Public Sub OutputIsStable()
        Dim sql = "with x as (select id from a) select x.id, case when b.v = 1 then 'one' else 'many' end as k, (select max(z) from c) m " &
                  "from x inner join b on x.id = b.id left outer join d on d.id = b.id where b.v between 1 and 5 or x.id in (1, 2); " &
                  "update t set a = 1, b = 'x' where c = 2; insert into t (a, b) values (1, 'x')"
        ' Formatting already formatted text must give it back unchanged in all five styles. The
        ' input covers WITH, CASE, a scalar subquery, joins, BETWEEN and three statements
        ' separated by semicolons.
        For style As Integer = 0 To 4
            f.ctmsSqltype.SelectedIndex = style
            Dim once = Seikei(sql)
            Assert.Equal(once, Seikei(once))
        Next
    End Sub
End Class
