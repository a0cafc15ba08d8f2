''' <summary>The context-menu clipboard tools, clicked as the program wires them.</summary>
Public Class MenuTests
    Inherits MainFormTest

    ''' <summary>
    ''' In the shape of a generated script, every line is known by its index: 1 to 3 are the column
    ''' lines, 5 to 7 are the placeholders for int, varchar and date, and 8 is GO.
    ''' </summary>
    Private Const InsertTemplate As String = "INSERT INTO [dbo].[users]" & vbCrLf &
        "           ([id]" & vbCrLf & "           ,[nm]" & vbCrLf & "           ,[born])" & vbCrLf &
        "     VALUES" & vbCrLf & "           (<id, int,>" & vbCrLf & "           ,<nm, varchar(10),>" & vbCrLf &
        "           ,<born, date,>)" & vbCrLf & "GO" & vbCrLf

    Private Const UpdateTemplate As String = "UPDATE [dbo].[users]" & vbCrLf &
        "   SET [id] = <id, int,>" & vbCrLf & "      ,[nm] = <nm, varchar(10),>" & vbCrLf &
        " WHERE <検索条件,,>" & vbCrLf & "GO" & vbCrLf

    <Fact>
    Public Sub AppendAddsOrFormatsThenAdds()
        f.ctmsAddStrSel.SelectedIndex = 1
        Assert.Equal(".Append(""select a "")" & vbCrLf & ".Append(""from t "")" & vbCrLf,
                     Clip("select a" & vbCrLf & "from t", Sub() f.ctmsAppend.PerformClick()))
        f.ctmsAddStrSel.SelectedIndex = 0
        Assert.Equal(".Append(""SELECT "")" & vbCrLf & ".Append(""    a "")" & vbCrLf & ".Append(""FROM "")" & vbCrLf & ".Append(""    t "")" & vbCrLf,
                     Clip("select a from t", Sub() f.ctmsAppend.PerformClick()))
    End Sub

    <Fact>
    Public Sub TemplateItemUsesTextBox()
        f.ctmsAddStrSel.SelectedIndex = 1
        ' [SQL文] in the box is replaced by each clipboard line, with a space added before the
        ' closing quote.
        f.ctmsStrSql05.Text = "s &= ""[SQL文] """
        Assert.Equal("s &= ""select a """ & vbCrLf & "s &= ""from t """ & vbCrLf,
                     Clip("select a" & vbCrLf & "from t", Sub() f.ctmsStrSql04.PerformClick()))
    End Sub

    <Fact>
    Public Sub TestDataFromInsertTemplate()
        Dim r = Clip(InsertTemplate, Sub() f.ctmsTestData.PerformClick())
        Dim lines = r.Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal("           ([id]", lines(1))
        ' Each placeholder is filled by its type: int gives 0, varchar gives '0', and date gives a
        ' timestamp shaped as the regex below.
        Assert.Equal("(0", lines(5))
        Assert.Equal(",'0'", lines(6))
        Assert.Matches("^,'\d\d/\d\d/\d{4} \d\d:\d\d:\d\d'\)$", lines(7))
        ' GO inside a name stays; only the GO line goes
        r = Clip(InsertTemplate.Replace("[nm]", "[CATEGORY]"), Sub() f.ctmsTestData.PerformClick())
        Assert.Equal("           ,[CATEGORY]", r.Split({vbCrLf}, StringSplitOptions.None)(2))
        ' Once CATEGORY is removed, no GO is left, so only the GO line itself was dropped.
        Assert.DoesNotContain("GO", r.Replace("CATEGORY", ""))
    End Sub

    <Fact>
    Public Sub TestDataFromUpdateTemplate()
        Dim r = Clip(UpdateTemplate, Sub() f.ctmsTestData.PerformClick())
        ' Lines are joined by "|". Each column gets two spaces before "=", the WHERE placeholder
        ' is dropped, and GO goes.
        Assert.Equal("UPDATE [dbo].[users]|   SET [id]  = 0|      ,[nm]  = '0'| WHERE ", r.Replace(vbCrLf, "|"))
        r = Clip(UpdateTemplate.Replace("[nm]", "[GOODS]"), Sub() f.ctmsTestData.PerformClick())
        Assert.Contains("      ,[GOODS]  = '0'", r)
    End Sub

    <Fact>
    Public Sub ProgramLinesFromInsertTemplate()
        f.ctmsPgHensu.Text = "row."
        f.ctmsPgHukaMoji.Text = "sb.Append(""[SQL文] "")"
        ' Brackets are stripped from column names, and each value becomes the variable prefix plus
        ' the name, concatenated into the template.
        Dim r = Clip(InsertTemplate, Sub() f.ctmsPg.PerformClick())
        Dim lines = r.Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal("sb.Append(""INSERT INTO [dbo].[users] "")", lines(0))
        Assert.Equal("sb.Append(""(" & """ & row.id & """ & " "")", lines(5))
        Assert.Equal("sb.Append("",'" & """ & row.nm & """ & "' "")", lines(6))
        ' UPDATE: the first assignment keeps its SET
        lines = Clip(UpdateTemplate, Sub() f.ctmsPg.PerformClick()).Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal("sb.Append("" SET id = " & """ & row.id & """ & " "")", lines(1))
    End Sub

    <Fact>
    Public Sub ConvertsCharacters()
        ' Half-width letters, the space and half-width katakana all become full-width.
        Assert.Equal("ＡＢＣ　アイ", Clip("ABC ｱｲ", Sub() f.ctmsHanZen.PerformClick()))
        Assert.Equal("アイウ", Clip("あいう", Sub() f.ctmsKatakana.PerformClick()))
    End Sub

    <Fact>
    Public Sub ReplaceWithLineBreaks()
        f.ctmsTxt01.Text = ","
        ' The escapes \n and \t in the replacement become CRLF and a tab.
        f.ctmsTxt02.Text = "\n\t,"
        Assert.Equal("a" & vbCrLf & vbTab & ",b", Clip("a,b", Sub() f.ctmsTxtToTxt.PerformClick()))
        ' the prompt of the second box counts as empty
        f.ctmsTxt02.Text = "置換後の文字列"
        Assert.Equal("ab", Clip("a,b", Sub() f.ctmsTxtToTxt.PerformClick()))
        ' an empty search box, or its prompt, changes nothing
        For Each prompt In {"", "検索する文字列"}
            f.ctmsTxt01.Text = prompt
            Assert.Equal("a,b", Clip("a,b", Sub() f.ctmsTxtToTxt.PerformClick()))
        Next
        ' no text on the clipboard: left as it is
        Assert.Null(Clip(Nothing, Sub() f.ctmsToUpper.PerformClick()))
    End Sub
End Class
