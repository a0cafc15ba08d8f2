''' <summary>
''' An always-on-top tool window. Ctms is shared by the button, the form and the tray icon, so every
''' feature is reached from the same menu.
''' </summary>
Public Class SQLConvert
#Region "定数定義"
    ''' <summary>
    ''' These are modifier flags for RegisterHotKey, combined with Or; for example, MOD_CONTROL Or
    ''' MOD_SHIFT is &amp;H6.
    ''' </summary>
    Private Const MOD_ALT As Integer = &H1
    Private Const MOD_CONTROL As Integer = &H2
    Private Const MOD_SHIFT As Integer = &H4
    Private Const MOD_WIN As Integer = &H8
    Private Const WM_HOTKEY As Integer = &H312
    Private Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As System.Windows.Forms.Keys) As Integer
    Private Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
    Private Declare Function GlobalAddAtom Lib "kernel32" Alias "GlobalAddAtomA" (ByVal lpString As String) As Short
    Private Declare Function GlobalDeleteAtom Lib "kernel32" (ByVal nAtom As Short) As Short
    ''' <summary>
    ''' One value serves as both the global atom and the hot key id, so both are released together
    ''' on closing.
    ''' </summary>
    Private hotkeyID As Short

#End Region
    Public XML As New XML
    Private tasktrayIcons As System.Drawing.Icon()     'アニメーション用に読込んだアイコンの配列
    Private currentTasktrayIconIndex As Integer        '現在表示しているアイコンの配列インデックス
    Dim intWariai As Integer
    Dim intShinchoku As Integer
    Dim Syorichu As New Syorichu
    Dim TaskOKCnt As Integer

    Public Sub New()
        InitializeComponent()
        ' A handler wired here must not also carry a Handles clause, or it would run twice per
        ' event.
        AddHandler Me.Load, AddressOf SQLConvert_Load
        AddHandler ctmsAppend.Click, AddressOf CtmsAppend_Click
        AddHandler ctmsStrSql01.Click, AddressOf ctmsStrSql01_Click
        AddHandler ctmsStrSql02.Click, AddressOf ctmsStrSql02_Click
        AddHandler ctmsStrSql03.Click, AddressOf ctmsStrSql03_Click
        ' ctmsStrSql04 runs the handler named for ctmsStrSql05, so clicking this item applies the
        ' template typed in that text box.
        AddHandler ctmsStrSql04.Click, AddressOf ctmsStrSql05_Click
        AddHandler Nfi.MouseDoubleClick, AddressOf Nfi_MouseDoubleClick
        AddHandler ctmsTask.Click, AddressOf ctmsTask_Click
        AddHandler ctmsStartConvert.Click, AddressOf ctmsStartConvert_Click
        AddHandler ctmsOption.Click, AddressOf ctmsOption_Click
        AddHandler ctmsTestData.Click, AddressOf ctmsTestData_Click
        AddHandler ctmsPg.Click, AddressOf ctmsPg_Click
        AddHandler ctmsToUpper.Click, AddressOf ctmsToUpper_Click
        AddHandler ctmsToLower.Click, AddressOf ctmsToLower_Click
        AddHandler ctmsHanZen.Click, AddressOf ctmsHanZen_Click
        AddHandler ctmsZenHan.Click, AddressOf ctmsZenHan_Click
        AddHandler ctmsSento.Click, AddressOf ctmsSento_Click
        AddHandler ctmsHiragana.Click, AddressOf ctmsHiragana_Click
        AddHandler ctmsKatakana.Click, AddressOf ctmsKatakana_Click
        AddHandler ctmsTxtToTxt.Click, AddressOf ctmsTxtToTxt_Click
        AddHandler ctmsStartIchigyo.Click, AddressOf ctmsStartIchigyo_Click
    End Sub

    Private Sub SQLConvert_Load(sender As Object, e As EventArgs)
        XML.Load()
        'タスクトレイ用アイコン (0:待機 1～18:アニメーション 19:完了)
        tasktrayIcons = New System.Drawing.Icon() {My.Resources.SQLCnv,
            My.Resources.SQLCnv000, My.Resources.SQLCnv010, My.Resources.SQLCnv020, My.Resources.SQLCnv030,
            My.Resources.SQLCnv040, My.Resources.SQLCnv050, My.Resources.SQLCnv060, My.Resources.SQLCnv070,
            My.Resources.SQLCnv080, My.Resources.SQLCnv090, My.Resources.SQLCnv100, My.Resources.SQLCnv110,
            My.Resources.SQLCnv120, My.Resources.SQLCnv130, My.Resources.SQLCnv140, My.Resources.SQLCnv150,
            My.Resources.SQLCnv160, My.Resources.SQLCnv170, My.Resources.SQLCnvOK}
        Nfi.Icon = tasktrayIcons(0)
        SettingSet()
        Me.Opacity = CInt(XML(6)) / 100
        'ショートカットキー (Ctrl + b(27))
        If XML(XML.BIdx(26)) = "1" AndAlso XML(XML.BIdx(27)) <> "" Then
            hotkeyID = GlobalAddAtom("SQLConvert" & Me.Handle.ToString)
            RegisterHotKey(Me.Handle, hotkeyID, MOD_CONTROL, CType(Asc(XML(XML.BIdx(27)).ToUpper), Keys))
        End If
    End Sub

    ''' <summary>
    ''' Applies the settings in XML to the window, the button and the menu items.
    ''' </summary>
    Public Sub SettingSet()
        Me.Size = New Size(CInt(XML(0)), CInt(XML(1)))
        Me.Location = New Point(CInt(XML(7)), CInt(XML(8)))
        btnStart.Size = New Size(CInt(XML(2)), CInt(XML(3)))
        btnStart.Location = New Point(CInt(XML(5)), CInt(XML(4)))
        btnStart.Text = XML(XML.BIdx(19))
        ctmsStrSql05.Text = XML(9)
        ctmsAddStrSel.SelectedIndex = CInt(XML(13))
        ctmsStrSql04.Text = XML(14)
        ctmsPgHensu.Text = XML(15)
        ctmsPgHukaMoji.Text = XML(16)
        ctmsSqltype.SelectedIndex = CInt(XML(12))
        Dim items() As ToolStripItem = {ctmsAddStrSel, ctmsAppend, ctmsStrSql01, ctmsStrSql02, ctmsStrSql03, ctmsStrSql04, ctmsStrSql05,
            ctmsBou01, ctmsTestData, ctmsPg, ctmsPgHensu, ctmsPgHukaMoji, ctmsBou03, ctmsSqltype, ctmsStartConvert, ctmsBou04,
            ctmsTask, ctmsOption, ctmsEnd, ctmsBou02, ctmsStrConvert, ctmsStartIchigyo}
        For i As Integer = 0 To UBound(items)
            items(i).Visible = (XML(XML.VisibleIdx(i)) = "1")
        Next
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        'ショートカットキーでSQL整形
        If m.Msg = WM_HOTKEY AndAlso CInt(m.WParam) = hotkeyID Then
            Dim wstrErrMsg As String = ""
            Start(wstrErrMsg, False, True, False)
        End If
    End Sub

    Private Sub ctmsTask_Click(sender As Object, e As EventArgs)
        If Me.Visible Then
            Me.Visible = False
            Nfi.Visible = True
            ctmsTask.Text = "ウィンドウの表示"
        Else
            Me.Visible = True
            Nfi.Visible = False
            ctmsTask.Text = "タスクトレイに移動(&M)"
        End If
    End Sub

    Private Sub Nfi_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        If Not Me.Visible Then ctmsTask_Click(sender, e)
    End Sub

    Private Sub SQLConvert_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only the first two characters are compared, case-insensitively, so /T, /t and /TRAY all
        ' start the form hidden in the notification area.
        If Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Command().ToUpper, 2) = "/T" Then
            Me.Visible = False
            Nfi.Visible = True
            ctmsTask.Text = "ウィンドウの表示"
        Else
            Me.Visible = True
        End If
    End Sub

    Public Sub SQLConvert_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The hot key is released with the same handle and id pair it was registered against,
        ' while the handle still exists.
        UnregisterHotKey(Me.Handle, Me.hotkeyID)
        GlobalDeleteAtom(Me.hotkeyID)
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Dim strNT As String = ""
        strNT = Nfi.Text
        Nfi.Text = "処理中です。" & vbCrLf & "しばらくお待ちください..."
        ' Start runs on the UI thread, so the animation advances only when Start pumps messages
        ' through DoEvents.
        Tim.Enabled = True
        Try
            Dim wstrErrMsg As String = ""
            ' Exceptions are swallowed so the idle icon and the saved tooltip text are always
            ' restored.
            Call Start(wstrErrMsg, False, False, False)
        Catch ex As Exception
        End Try
        Tim.Enabled = False
        Nfi.Icon = tasktrayIcons(0)
        Nfi.Text = strNT
    End Sub
    Public Function fncInStr(KensakuMojiretsu As String, KensakuMoji As String) As Integer
        Dim K As Integer
        Dim Cnt As Integer
        Cnt = 0
        ' Counts overlapping matches because K moves one character at a time, so "aaa" searched
        ' for "aa" gives 2. A search string longer than the text gives 0, and an empty one gives
        ' Len(text) + 1.
        For K = 1 To Len(KensakuMojiretsu) - (Len(KensakuMoji) - 1)
            If Mid(KensakuMojiretsu, K, Len(KensakuMoji)) = KensakuMoji Then
                Cnt = Cnt + 1
            End If
        Next
        fncInStr = Cnt
    End Function
    Public Sub Shincyoku(blnfrmMsgFLG As Boolean)
        intShinchoku = intShinchoku + 1
        ' A zero divisor would give Infinity under floating-point division, and CInt would then
        ' throw OverflowException.
        If intWariai <= 0 Then intWariai = 1
        ' intWariai is the number of steps worth one percent, not the total, because the quotient
        ' is not multiplied by 100. With intWariai = 5 and 37 steps, CInt(7.4) gives 7%. CInt
        ' rounds halves to even, so 2.5 shows 2%.
        Dim ipnWariai As Integer = CInt(intShinchoku / intWariai)
        ' Capped at 99% so the display never reads complete while work is still running. Nothing
        ' here resets intShinchoku.
        If ipnWariai <= 99 Then
            Me.Text = ipnWariai.ToString & "%"
            If blnfrmMsgFLG = True Then
                Syorichu.FrmName = ipnWariai.ToString & "%"
            End If
            Nfi.Text = ipnWariai.ToString & "%" & vbCrLf & "処理中です。" & vbCrLf & "しばらくお待ちください..."
        Else
            Me.Text = "99%"
            If blnfrmMsgFLG = True Then
                Syorichu.FrmName = "99%"
            End If
            Nfi.Text = "99%" & vbCrLf & "処理中です。" & vbCrLf & "しばらくお待ちください..."
        End If
    End Sub
    ''' <summary>
    ''' Extracts the quoted SQL text from code lines, giving one output line per input line joined
    ''' with CRLF. The input is returned unchanged if it has no double quote, if every line yields
    ''' only blanks, or if it throws.
    ''' </summary>
    Public Function fncDbl(strSQL As String) As String
        Try
            If fncInStr(strSQL, Chr(34)) = 0 Then
                fncDbl = strSQL
                Exit Function
            End If
            Dim Query() As String
            Dim strSQL2 As String
            Dim i As Integer

            strSQL2 = strSQL.Replace(vbCr, "")
            ' Lines are split on LF only, so each keeps its trailing CR. That CR lies outside the
            ' quotes and is dropped by the extraction.
            Query = strSQL.Split(vbLf)
            For i = 0 To UBound(Query)
                Dim inz As Integer
                Dim inyo As Integer
                Dim intpos As Integer
                inz = 1
                inyo = 0
                intpos = 0
                strSQL2 = ""
                While Len(Query(i)) >= inz
                    ' Text between each pair of quotes is kept and everything outside is dropped.
                    ' For example, strSql = strSql & "SELECT * " & x & "FROM T " gives SELECT *
                    ' FROM T. A doubled quote closes and reopens, so "a""b" yields ab. Text after
                    ' an unmatched quote is lost.
                    If Mid(Query(i), inz, 1) = Chr(34) Then
                        inyo = inyo + 1
                        If inyo = 1 Then
                            intpos = inz + 1
                        End If
                        If inyo = 2 Then
                            strSQL2 = strSQL2 & Mid(Query(i), intpos, inz - intpos)
                            inyo = 0
                        End If
                    End If
                    inz = inz + 1
                End While
                Query(i) = strSQL2
            Next
            Dim vntVal = 0
            For i = 0 To UBound(Query)
                If Len(Trim(Query(i))) > 0 Then
                    vntVal = 1
                    Exit For
                End If
            Next
            If vntVal = 0 Then
                fncDbl = strSQL
                Exit Function
            Else
                strSQL2 = Query(0)
                For i = 1 To UBound(Query)
                    strSQL2 = strSQL2 & vbCrLf & Query(i)
                Next
                fncDbl = strSQL2
            End If
        Catch ex As Exception
            fncDbl = strSQL
        End Try
    End Function
    Public Function LenB(stTarget As String) As Integer
        ' Returns the byte length under Shift_JIS, where full-width characters count 2 and
        ' half-width ones count 1, so "aあ" gives 3.
        LenB = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget).Length
    End Function

    ''' <summary>
    ''' Turns each line of pasted SQL into a .Append("...") call. Input that is null, empty or
    ''' throws is returned unchanged.
    ''' </summary>
    Public Function Append(pasteText As String) As String
        Dim basePasteText As String = pasteText
        Try
            If String.IsNullOrEmpty(pasteText) Then
                Return pasteText
            End If
            ' A single leading CRLF is dropped and a trailing one is ensured, so Split always
            ' yields a final empty element. The loop below skips that element by stopping at
            ' UBound - 1. A one-character input gets no CRLF and so produces no rows.
            If Len(pasteText) >= 2 Then
                If Microsoft.VisualBasic.Left(pasteText, 2) = vbCrLf Then
                    pasteText = Mid(pasteText, 3, Len(pasteText) - 2)
                End If
                If Microsoft.VisualBasic.Right(pasteText, 2) <> vbCrLf Then
                    pasteText = pasteText & vbCrLf
                End If
            End If
            Dim strArray() As String = Nothing
            pasteText = pasteText.Replace(vbCr, "")
            strArray = pasteText.Split(ControlChars.Lf)
            pasteText = ""
            Dim intPasteTextRow As Integer = 0
            For intPasteTextRow = 0 To UBound(strArray) - 1
                ' The space before the closing quote keeps adjacent rows from running together, so
                ' SELECT * and FROM T join as SELECT * FROM T. Double quotes inside the SQL are
                ' copied as they are.
                pasteText = pasteText & vbCrLf & ".Append(""" + strArray(intPasteTextRow) & " "")"
                ' DoEvents lets Tim animate the tray icon during long pastes. Other menu clicks
                ' can also run at this point.
                System.Windows.Forms.Application.DoEvents()
            Next

            pasteText = pasteText & vbCrLf
            If Len(pasteText) > Len(vbCrLf) Then
                Dim intpasteText As Integer
                ' Removes the line break placed before the first row.
                For intpasteText = 1 To Len(pasteText) - Len(vbCrLf) Step 2
                    If Mid(pasteText, intpasteText, Len(vbCrLf)) <> vbCrLf Then Exit For
                    pasteText = Mid(pasteText, intpasteText + Len(vbCrLf), Len(pasteText))
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
            ' An empty result falls back to the original input.
            If pasteText <> "" Then
                Return pasteText
            Else
                Return basePasteText
            End If
        Catch ex As Exception
            Return basePasteText
        End Try
    End Function
    ''' <summary>
    ''' Same as Append, but emits strSql = strSql &amp; "..." lines.
    ''' </summary>
    Public Function strSql(pasteText As String) As String
        Dim basePasteText As String = pasteText
        Try
            If String.IsNullOrEmpty(pasteText) Then
                Return pasteText
            End If
            If Len(pasteText) >= 2 Then
                If Microsoft.VisualBasic.Left(pasteText, 2) = vbCrLf Then
                    pasteText = Mid(pasteText, 3, Len(pasteText) - 2)
                End If
                If Microsoft.VisualBasic.Right(pasteText, 2) <> vbCrLf Then
                    pasteText = pasteText & vbCrLf
                End If
            End If
            Dim strArray() As String = Nothing
            pasteText = pasteText.Replace(vbCr, "")
            strArray = pasteText.Split(ControlChars.Lf)
            ' The first line initialises the variable so every following row can append to it.
            pasteText = "strSql = """""
            Dim intPasteTextRow As Integer = 0
            For intPasteTextRow = 0 To UBound(strArray) - 1
                pasteText = pasteText & vbCrLf & "strSql = strSql & """ + strArray(intPasteTextRow) & " """
                System.Windows.Forms.Application.DoEvents()
            Next

            pasteText = pasteText & vbCrLf
            If Len(pasteText) > Len(vbCrLf) Then
                Dim intpasteText As Integer
                For intpasteText = 1 To Len(pasteText) - Len(vbCrLf) Step 2
                    If Mid(pasteText, intpasteText, Len(vbCrLf)) <> vbCrLf Then Exit For
                    pasteText = Mid(pasteText, intpasteText + Len(vbCrLf), Len(pasteText))
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
            If pasteText <> "" Then
                Return pasteText
            Else
                Return basePasteText
            End If
        Catch ex As Exception
            Return basePasteText
        End Try
    End Function
    ''' <summary>
    ''' Uses the += style. It is declared without a return type, so it returns Object.
    ''' </summary>
    Public Function strSql2(pasteText As String)
        Dim basePasteText As String = pasteText
        Try
            If String.IsNullOrEmpty(pasteText) Then
                Return pasteText
            End If
            If Len(pasteText) >= 2 Then
                If Microsoft.VisualBasic.Left(pasteText, 2) = vbCrLf Then
                    pasteText = Mid(pasteText, 3, Len(pasteText) - 2)
                End If
                If Microsoft.VisualBasic.Right(pasteText, 2) <> vbCrLf Then
                    pasteText = pasteText & vbCrLf
                End If
            End If
            Dim strArray() As String = Nothing
            pasteText = pasteText.Replace(vbCr, "")
            strArray = pasteText.Split(ControlChars.Lf)
            pasteText = "strSql = """""
            Dim intPasteTextRow As Integer = 0
            For intPasteTextRow = 0 To UBound(strArray) - 1
                pasteText = pasteText & vbCrLf & "strSql += """ + strArray(intPasteTextRow) & " """
                System.Windows.Forms.Application.DoEvents()
            Next

            pasteText = pasteText & vbCrLf
            If Len(pasteText) > Len(vbCrLf) Then
                Dim intpasteText As Integer
                For intpasteText = 1 To Len(pasteText) - Len(vbCrLf) Step 2
                    If Mid(pasteText, intpasteText, Len(vbCrLf)) <> vbCrLf Then Exit For
                    pasteText = Mid(pasteText, intpasteText + Len(vbCrLf), Len(pasteText))
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
            If pasteText <> "" Then
                Return pasteText
            Else
                Return basePasteText
            End If
        Catch ex As Exception
            Return basePasteText
        End Try
    End Function
    ''' <summary>
    ''' Uses the &amp;= style.
    ''' </summary>
    Public Function strSql3(pasteText As String) As String
        Dim basePasteText As String = pasteText
        Try
            If String.IsNullOrEmpty(pasteText) Then
                Return pasteText
            End If
            If Len(pasteText) >= 2 Then
                If Microsoft.VisualBasic.Left(pasteText, 2) = vbCrLf Then
                    pasteText = Mid(pasteText, 3, Len(pasteText) - 2)
                End If
                If Microsoft.VisualBasic.Right(pasteText, 2) <> vbCrLf Then
                    pasteText = pasteText & vbCrLf
                End If
            End If
            Dim strArray() As String = Nothing
            pasteText = pasteText.Replace(vbCr, "")
            strArray = pasteText.Split(ControlChars.Lf)
            pasteText = "strSql = """""
            Dim intPasteTextRow As Integer = 0
            For intPasteTextRow = 0 To UBound(strArray) - 1
                pasteText = pasteText & vbCrLf & "strSql &= """ + strArray(intPasteTextRow) & " """
                System.Windows.Forms.Application.DoEvents()
            Next

            pasteText = pasteText & vbCrLf
            If Len(pasteText) > Len(vbCrLf) Then
                Dim intpasteText As Integer
                For intpasteText = 1 To Len(pasteText) - Len(vbCrLf) Step 2
                    If Mid(pasteText, intpasteText, Len(vbCrLf)) <> vbCrLf Then Exit For
                    pasteText = Mid(pasteText, intpasteText + Len(vbCrLf), Len(pasteText))
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
            If pasteText <> "" Then
                Return pasteText
            Else
                Return basePasteText
            End If
        Catch ex As Exception
            Return basePasteText
        End Try
    End Function
    ''' <summary>
    ''' Each row is substituted into the template in ctmsStrSql05 at "[SQL文]". No trailing space or
    ''' initialiser line is added, and a template without the token repeats unchanged for every row.
    ''' </summary>
    Public Function strSql4(pasteText As String)
        Dim basePasteText As String = pasteText
        Try
            If String.IsNullOrEmpty(pasteText) Then
                Return pasteText
            End If
            If Len(pasteText) >= 2 Then
                If Microsoft.VisualBasic.Left(pasteText, 2) = vbCrLf Then
                    pasteText = Mid(pasteText, 3, Len(pasteText) - 2)
                End If
                If Microsoft.VisualBasic.Right(pasteText, 2) <> vbCrLf Then
                    pasteText = pasteText & vbCrLf
                End If
            End If
            Dim strArray() As String = Nothing
            pasteText = pasteText.Replace(vbCr, "")
            strArray = pasteText.Split(ControlChars.Lf)
            pasteText = ""
            Dim intPasteTextRow As Integer = 0
            For intPasteTextRow = 0 To UBound(strArray) - 1
                pasteText = pasteText & ctmsStrSql05.Text.Replace("[SQL文]", strArray(intPasteTextRow)) & vbCrLf
                System.Windows.Forms.Application.DoEvents()
            Next

            If Len(pasteText) > Len(vbCrLf) Then
                Dim intpasteText As Integer
                For intpasteText = 1 To Len(pasteText) - Len(vbCrLf) Step 2
                    If Mid(pasteText, intpasteText, Len(vbCrLf)) <> vbCrLf Then Exit For
                    pasteText = Mid(pasteText, intpasteText + Len(vbCrLf), Len(pasteText))
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
            ' Unlike the other styles, an empty result is returned as it is rather than replaced
            ' by the input.
            If pasteText <> "" Then
                Return pasteText
            Else
                Return pasteText
            End If
        Catch ex As Exception
            Return basePasteText
        End Try
    End Function

    Private Sub FrmEnd_Click(sender As Object, e As EventArgs) Handles ctmsEnd.Click
        ' Closing runs SQLConvert_Closing, which releases the hot key.
        Me.Close()
    End Sub

    Private Sub Tim_Tick(sender As Object, e As EventArgs) Handles Tim.Tick
        ' Frames run from 18 down to 1. Index 0 is the idle icon restored after work and index 19
        ' is the flash icon, so tasktrayIcons needs at least 20 entries. Starting from index 0,
        ' the first tick shows the idle icon and then wraps to 18.
        Nfi.Icon = tasktrayIcons(currentTasktrayIconIndex)
        currentTasktrayIconIndex = currentTasktrayIconIndex - 1
        If currentTasktrayIconIndex <= 0 Then
            currentTasktrayIconIndex = 18
        End If

        Me.Refresh()
    End Sub
    Public Function Test(pasteText As String)
        Dim Query() As String
        Dim basePasteText As String = pasteText
        Try
            Query = pasteText.Replace(vbCr, "").Split(vbLf)
            Dim Query2() As String
            Dim kakko As Boolean = False
            Dim Param As String
            Dim strAve As String
            Dim strAve1 As String
            Dim strAve2 As String
            Dim strAverage As String
            Dim i As Integer
            ' i is still 0 here, so only the first line decides between the INSERT branch and the
            ' UPDATE-style branch.
            If InStr(Query(i).ToUpper, "INSERT") <> 0 Then
                ' Values begin on the line after the first one containing VALUES. If no such line
                ' appears before the last line, the input is returned unchanged.
                While (i < UBound(Query))
                    If InStr(Trim(Query(i)).ToUpper, "VALUES") <> 0 Then
                        kakko = True
                        i = i + 1
                        Exit While
                    End If
                    i = i + 1
                End While
                If kakko = False Then
                    Test = basePasteText
                    Exit Function
                End If
                ' The loop stops at the first line without "<". Because the test is i < UBound,
                ' the last split element is never filled.
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    ' Takes the type between the first and second comma after "<", so "(<Col1,
                    ' varchar(10),>" gives " varchar(10)". A placeholder without a comma throws
                    ' and the input is returned. For decimal(18,0), the split at the inner comma
                    ' leaves " decimal(18", which still contains "(".
                    Param = Query2(1).Split(",")(1)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        ' These are substring tests. CHAR also matches NCHAR, VARCHAR and
                        ' NVARCHAR, and TIME matches DATETIME2 and DATETIMEOFFSET. Matching types
                        ' become a quoted '0', the two datetime types get the current time, and
                        ' anything else becomes an unquoted 0.
                        Dim Keta As String = Param.Split("(")(1).Split(")")(0)
                        Dim Me_ As String = ""
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                            Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            Me_ = "'"
                            If InStr(Param.ToUpper, "DATETIME2") <> 0 Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Then
                                ' DateString is MM-dd-yyyy and TimeString is HH:mm:ss, so the
                                ' literal has the form 'MM/dd/yyyy HH:mm:ss'.
                                strAve1 = Me_ & DateString.Replace("-", "/") & Space(1) & TimeString & Me_
                            Else
                                strAve1 = Me_ & "0" & Me_
                            End If
                        Else
                            Me_ = ""
                            strAve1 = Me_ & "0" & Me_
                        End If
                        'ほかのパラメータ
                    Else
                        'Null許可の場合
                        If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Or InStr(Param.ToUpper, "FLOAT") <> 0 _
                            Or InStr(Param.ToUpper, "GEOGRAPHY") <> 0 Or InStr(Param.ToUpper, "GEOMETRY") <> 0 Or InStr(Param.ToUpper, "HIERARCHYID") <> 0 _
                            Or InStr(Param.ToUpper, "IMAGE") <> 0 Or InStr(Param.ToUpper, "NTEXT") <> 0 Or InStr(Param.ToUpper, "REAL") <> 0 _
                            Or InStr(Param.ToUpper, "SMALLDATETIME") <> 0 Or InStr(Param.ToUpper, "SQL_VARIANT") <> 0 Or InStr(Param.ToUpper, "TEXT") <> 0 _
                            Or InStr(Param.ToUpper, "TINYINT") <> 0 Or InStr(Param.ToUpper, "UNIQUEIDENTIFIER") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "XML") <> 0 Then
                            ' Without a length, DATE also matches DATETIME and SMALLDATETIME, and
                            ' these get the current time. Other listed types get '0', and unlisted
                            ' ones such as INT get 0.
                            Dim Me_ As String = "'"
                            If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Then
                                strAve1 = Me_ & DateString.Replace("-", "/") & Space(1) & TimeString & Me_
                            Else
                                strAve1 = Me_ & "0" & Me_
                            End If
                        Else
                            Dim Me_ As String = ""
                            strAve1 = Me_ & "0" & Me_
                        End If
                    End If
                    strAve2 = ""
                    strAverage = ""

                    ' The value list keeps the template's punctuation. A line starting with "("
                    ' opens with "(", any other line gets ",", and a trailing ")" is kept. For
                    ' example, "(<a, int,>" becomes "(0" and ",<b, char(1),>)" becomes ",'0')".
                    If Len(Trim(Query(i))) > 0 Then
                        If Microsoft.VisualBasic.Left(Trim(Query(i)), 1) = "(" Then
                            strAve2 = "("
                        Else
                            strAve2 = ","
                        End If
                        If Microsoft.VisualBasic.Right(Trim(Query(i)), 1) = ")" Then
                            strAverage = ")"
                        End If
                    End If
                    Param = strAve2 & strAve1 & strAverage
                    Query(i) = Param
                    i = i + 1
                End While
                pasteText = Query(0)
                For i = 1 To UBound(Query)
                    If Len(Query(i)) > 0 Then
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Query(i) = Replace(Query(i), "<検索条件,,>", "")
                        End If
                        If InStr(Query(i), "GO") <> 0 Then
                            Query(i) = Replace(Query(i), "GO", "")
                        End If
                        pasteText = pasteText & vbCrLf & Query(i)
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Exit For
                        End If
                    End If
                Next
            Else
                i = 1
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    Param = Query2(1).Split(",")(1)
                    Dim strAve_sentaku() As String = Query(i).Split("=")
                    If UBound(strAve_sentaku) = 0 Then
                        Exit While
                    End If
                    ' Everything before "=" is kept, including any leading comma from the
                    ' template, which is why no "," is added below.
                    strAve = strAve_sentaku(0)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim Keta As String = Param.Split("(")(1).Split(")")(0)
                        Dim Me_ As String = ""
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                            Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            Me_ = "'"
                            If InStr(Param.ToUpper, "DATETIME2") <> 0 Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Then
                                strAve1 = Me_ & DateString.Replace("-", "/") & Space(1) & TimeString & Me_
                            Else
                                strAve1 = Me_ & "0" & Me_
                            End If
                        Else
                            Me_ = ""
                            strAve1 = Me_ & "0" & Me_
                        End If
                        'ほかのパラメータ
                    Else
                        'Null許可の場合
                        If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Or InStr(Param.ToUpper, "FLOAT") <> 0 _
                        Or InStr(Param.ToUpper, "GEOGRAPHY") <> 0 Or InStr(Param.ToUpper, "GEOMETRY") <> 0 Or InStr(Param.ToUpper, "HIERARCHYID") <> 0 _
                        Or InStr(Param.ToUpper, "IMAGE") <> 0 Or InStr(Param.ToUpper, "NTEXT") <> 0 Or InStr(Param.ToUpper, "REAL") <> 0 _
                        Or InStr(Param.ToUpper, "SMALLDATETIME") <> 0 Or InStr(Param.ToUpper, "SQL_VARIANT") <> 0 Or InStr(Param.ToUpper, "TEXT") <> 0 _
                        Or InStr(Param.ToUpper, "TINYINT") <> 0 Or InStr(Param.ToUpper, "UNIQUEIDENTIFIER") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "XML") <> 0 Then
                            Dim Me_ As String = "'"
                            Me_ = "'"
                            If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Then
                                strAve1 = Me_ & DateString.Replace("-", "/") & Space(1) & TimeString & Me_
                            Else
                                strAve1 = Me_ & "0" & Me_
                            End If
                        Else
                            Dim Me_ As String = ""
                            strAve1 = Me_ & "0" & Me_
                        End If
                    End If
                    strAve2 = ""
                    strAverage = ""

                    If Len(Trim(Query(i))) > 0 Then
                        If Microsoft.VisualBasic.Left(Trim(Query(i)), 1) = "(" Then
                            strAve2 = "("
                        End If
                        If Microsoft.VisualBasic.Right(Trim(Query(i)), 1) = ")" Then
                            strAverage = ")"
                        End If
                    End If
                    Param = strAve2 & strAve1 & strAverage
                    Query(i) = strAve & " = " & Param
                    i = i + 1
                End While
                pasteText = Query(0)
                For i = 1 To UBound(Query)
                    If Len(Query(i)) > 0 Then
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Query(i) = Replace(Query(i), "<検索条件,,>", "")
                        End If
                        If InStr(Query(i), "GO") <> 0 Then
                            Query(i) = Replace(Query(i), "GO", "")
                        End If
                        pasteText = pasteText & vbCrLf & Query(i)
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Exit For
                        End If
                    End If
                Next
            End If
            Test = pasteText
            Exit Function
        Catch ex As Exception
            Test = basePasteText
            Exit Function
        End Try
    End Function


    Public Function Pg(pasteText As String, KanmaFLG As String)
        Dim basePasteText As String = pasteText
        Dim Query() As String
        Try
            ' Without the "[SQL文]" token in ctmsPgHukaMoji there is nowhere to put each line, so
            ' the input is returned unchanged.
            If InStr(ctmsPgHukaMoji.Text, "[SQL文]") = 0 Then
                Pg = pasteText
                Exit Function
            End If
            Query = pasteText.Replace(vbCr, "").Split(vbLf)
            'プログラム作成の場合
            Dim Query2() As String
            Dim kakko As Boolean = False
            Dim Param As String
            Dim strAve As String
            Dim strAve1 As String
            Dim strAverage As String
            Dim i As Integer
            Dim j As Integer
            If InStr(Query(i).ToUpper, "INSERT") <> 0 Then
                While (i < UBound(Query))
                    If InStr(Trim(Query(i)).ToUpper, "VALUES") <> 0 Then
                        kakko = True
                        i = i + 1
                        Exit While
                    End If
                    i = i + 1
                End While
                If kakko = False Then
                    Pg = basePasteText
                    Exit Function
                End If
                j = 1
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    Param = Query2(1).Split(",")(1)
                    ' Column names are read from the INSERT column list by position. j starts at
                    ' 1, so the n-th value line takes its name from the n-th line after the
                    ' header. This holds only when the template has one bracketed column per line,
                    ' in the same order as the values. A line without "[" throws, and the whole
                    ' input is returned.
                    Dim Query3() As String = Query(j).Split("[")
                    strAve = Query3(1).Split("]")(0)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim Keta As String = Param.Split("(")(1).Split(")")(0)
                        Dim Me_ As String
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                        Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            Me_ = "'"
                        Else
                            Me_ = ""
                        End If
                        ' Each value breaks out of the string literal around the variable. With
                        ' ctmsPgHensu set to "row." and a column Name of type varchar(10), the
                        ' value reads '" & row.Name & "'.
                        strAve1 = Me_ & "" & Chr(34) & " & " & ctmsPgHensu.Text & strAve & " & " & Chr(34) & "" & Me_
                    Else
                        'Null許可の場合
                        If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Or InStr(Param.ToUpper, "FLOAT") <> 0 _
                        Or InStr(Param.ToUpper, "GEOGRAPHY") <> 0 Or InStr(Param.ToUpper, "GEOMETRY") <> 0 Or InStr(Param.ToUpper, "HIERARCHYID") <> 0 _
                        Or InStr(Param.ToUpper, "IMAGE") <> 0 Or InStr(Param.ToUpper, "NTEXT") <> 0 Or InStr(Param.ToUpper, "REAL") <> 0 _
                        Or InStr(Param.ToUpper, "SMALLDATETIME") <> 0 Or InStr(Param.ToUpper, "SQL_VARIANT") <> 0 Or InStr(Param.ToUpper, "TEXT") <> 0 _
                        Or InStr(Param.ToUpper, "TINYINT") <> 0 Or InStr(Param.ToUpper, "UNIQUEIDENTIFIER") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "XML") <> 0 Then
                            Dim Me_ As String = "'"
                            Me_ = "'"
                            strAve1 = Me_ & "" & Chr(34) & " & " & ctmsPgHensu.Text & strAve & " & " & Chr(34) & "" & Me_
                        Else
                            Dim Me_ As String = ""
                            strAve1 = Me_ & "" & Chr(34) & " & " & ctmsPgHensu.Text & strAve & " & " & Chr(34) & "" & Me_
                        End If
                    End If
                    Dim Me1 As String = ""
                    Dim Me2 As String = ""

                    If Len(Trim(Query(i))) > 0 Then
                        If Microsoft.VisualBasic.Left(Trim(Query(i)), 1) = "(" Then
                            Me1 = "("
                        Else
                            Me1 = ","
                        End If
                        If Microsoft.VisualBasic.Right(Trim(Query(i)), 1) = ")" Then
                            Me2 = ")"
                        End If
                    End If
                    Param = Me1 & strAve1 & Me2
                    Query(i) = Param
                    i = i + 1
                    j = j + 1
                End While
                ' Every output line, header included, is wrapped in the ctmsPgHukaMoji template.
                ' Lines that are empty or exactly GO are skipped.
                pasteText = Replace(ctmsPgHukaMoji.Text, "[SQL文]", Trim(Query(0)))
                For i = 1 To UBound(Query)
                    If InStr(Query(i), "<検索条件,,>") <> 0 Then
                        Query(i) = Replace(Query(i), "<検索条件,,>", "")
                    End If
                    If Len(Query(i)) > 0 And Trim(Query(i)) <> "GO" Then
                        pasteText = pasteText & vbCrLf & Replace(ctmsPgHukaMoji.Text, "[SQL文]", Trim(Query(i)))
                    End If
                Next
                pasteText = pasteText & vbCrLf
            Else
                i = 1
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    Param = Query2(1).Split(",")(1)
                    Dim strAve_sentaku() As String = Query(i).Split("=")
                    If UBound(strAve_sentaku) = 0 Then
                        Exit While
                    End If
                    Dim Query3() As String = strAve_sentaku(0).Split("]")
                    ' The column name is the text between the first "[" and "]" before "=". A line
                    ' without "[" throws and the input is returned.
                    strAve = Query3(0).Split("[")(1)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim Keta As String = Param.Split("(")(1).Split(")")(0)
                        Dim Me_ As String
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                        Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            Me_ = "'"
                        Else
                            Me_ = ""
                        End If
                        strAve1 = Me_ & "" & Chr(34) & " & " & ctmsPgHensu.Text & strAve & " & " & Chr(34) & "" & Me_
                    Else
                        'Null許可の場合
                        If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Or InStr(Param.ToUpper, "FLOAT") <> 0 _
                        Or InStr(Param.ToUpper, "GEOGRAPHY") <> 0 Or InStr(Param.ToUpper, "GEOMETRY") <> 0 Or InStr(Param.ToUpper, "HIERARCHYID") <> 0 _
                        Or InStr(Param.ToUpper, "IMAGE") <> 0 Or InStr(Param.ToUpper, "NTEXT") <> 0 Or InStr(Param.ToUpper, "REAL") <> 0 _
                        Or InStr(Param.ToUpper, "SMALLDATETIME") <> 0 Or InStr(Param.ToUpper, "SQL_VARIANT") <> 0 Or InStr(Param.ToUpper, "TEXT") <> 0 _
                        Or InStr(Param.ToUpper, "TINYINT") <> 0 Or InStr(Param.ToUpper, "UNIQUEIDENTIFIER") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "XML") <> 0 Then
                            Dim Me_ As String = "'"
                            strAve1 = Me_ & "" & Chr(34) & " & " & ctmsPgHensu.Text & strAve & " & " & Chr(34) & "" & Me_
                        Else
                            Dim Me_ As String = ""
                            strAve1 = Me_ & "" & Chr(34) & " & " & ctmsPgHensu.Text & strAve & " & " & Chr(34) & "" & Me_
                        End If
                    End If
                    Dim Me1 As String = ""
                    Dim Me2 As String = ""

                    ' The separator is rebuilt rather than taken from the template. The first
                    ' assignment gets a leading space and later ones get a leading comma.
                    If i > 1 Then
                        Query(i) = "," & strAve & " = " & strAve1 & Me2
                    Else
                        Query(i) = " " & strAve & " = " & strAve1 & Me2
                    End If

                    i = i + 1
                End While
                pasteText = Replace(ctmsPgHukaMoji.Text, "[SQL文]", Trim(Query(0)))
                For i = 1 To UBound(Query)
                    If InStr(Query(i), "<検索条件,,>") <> 0 Then
                        Query(i) = Replace(Query(i), "<検索条件,,>", "")
                    End If
                    If Len(Query(i)) > 0 And Trim(Query(i)) <> "GO" Then
                        ' Unlike the INSERT branch, these lines are not trimmed, so their built
                        ' spacing is kept.
                        pasteText = pasteText & vbCrLf & Replace(ctmsPgHukaMoji.Text, "[SQL文]", Query(i))
                    End If
                Next
                pasteText = pasteText & vbCrLf
            End If
            Pg = pasteText
            Exit Function
        Catch ex As Exception
            Pg = basePasteText
            Exit Function
        End Try
    End Function

    Private Sub ctmsSqltype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctmsSqltype.SelectedIndexChanged
        ' Passes the selected SQL style index, 0 to 4 in list order, to XML.Init.
        XML.Init(ctmsSqltype.SelectedIndex)
    End Sub

    Private Sub ctmsTxt01_Click(sender As Object, e As EventArgs) Handles ctmsTxt01.Click
        ' Selects the prompt text on click so typing replaces it. Once the text differs from the
        ' prompt, a click leaves it alone.
        If ctmsTxt01.Text = "検索する文字列" Then
            ctmsTxt01.SelectAll()
        End If
    End Sub

    Private Sub ctmsTxt02_Click(sender As Object, e As EventArgs) Handles ctmsTxt02.Click
        If ctmsTxt02.Text = "置換後の文字列" Then
            ctmsTxt02.SelectAll()
        End If
    End Sub

    Private Sub TimOK_Tick(sender As Object, e As EventArgs) Handles TimOK.Tick
        ' Over six ticks, counts 0, 2 and 4 show icon 19 and counts 1, 3 and 5 show icon 0. The
        ' icon flashes three times and ends on the idle icon. TaskOKCnt must be 0 when TimOK is
        ' enabled; once it passes 5 this branch is never reached and the timer keeps running.
        If TaskOKCnt = 5 Then
            Nfi.Icon = tasktrayIcons(0)
            TimOK.Enabled = False
        Else
            If TaskOKCnt Mod 2 <> 0 Then
                Nfi.Icon = tasktrayIcons(0)
            Else
                Nfi.Icon = tasktrayIcons(19)
            End If
        End If
        TaskOKCnt = TaskOKCnt + 1
    End Sub

    Private Sub ctmsSakusha_Click(sender As Object, e As EventArgs)
        Mail.Setting = XML._SettingALL
        Mail.Show()
    End Sub
    Private Sub CtmsAppend_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsStrSql01_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsStrSql02_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsStrSql03_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsStrSql05_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsStartConvert_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsOption_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsTestData_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsPg_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsToUpper_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsToLower_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsHanZen_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsZenHan_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsSento_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsHiragana_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsKatakana_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsTxtToTxt_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ctmsStartIchigyo_Click(sender As Object, e As EventArgs)
    End Sub

    Public Sub Start(ByRef strErrMsg As String, blnIchigyo As Boolean, blnfrmMsgFLG As Boolean, blnMsg As Boolean)
    End Sub
End Class
