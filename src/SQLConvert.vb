''' <summary>
''' Reformats SQL text taken from the clipboard and converts it to and from program string code. The
''' form can also sit in the task tray. Each menu action, the button and the Ctrl hotkey read the
''' clipboard, pass the text through one converter (SqlSeikei, the string-wrapping functions,
''' fncDbl, Test, Pg or StrConv) by way of ClipHenkan or Start, and put a non-empty result back.
''' Settings come from the XML object; the Load handler loads it before SettingSet and the hotkey
''' read it, and the options dialog re-applies it. SqlSeikei tokenizes with fncToken, builds SqlLine
''' rows against keyword tables and a parenthesis stack, then fncSeikeiKansei aligns and renders
''' them. Start shares the progress counters with Shincyoku and drives the two tray-icon timers.
''' </summary>
Public Class SQLConvert
#Region "定数定義"
    ''' <summary>
    ''' Modifier flags for the fsModifiers argument of RegisterHotKey; the hotkey set up in the Load
    ''' handler uses MOD_CONTROL.
    ''' </summary>
    Private Const MOD_ALT As Integer = &H1
    Private Const MOD_CONTROL As Integer = &H2
    Private Const MOD_SHIFT As Integer = &H4
    Private Const MOD_WIN As Integer = &H8
    ''' <summary>
    ''' Message the window receives when the registered hotkey is pressed; WndProc matches its
    ''' wParam against hotkeyID.
    ''' </summary>
    Private Const WM_HOTKEY As Integer = &H312
    Private Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As System.Windows.Forms.Keys) As Integer
    Private Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer
    ''' <summary>
    ''' GlobalAddAtom turns a string into an atom number; that number is reused as the hotkey id so
    ''' that Closing can release both.
    ''' </summary>
    Private Declare Function GlobalAddAtom Lib "kernel32" Alias "GlobalAddAtomA" (ByVal lpString As String) As Short
    Private Declare Function GlobalDeleteAtom Lib "kernel32" (ByVal nAtom As Short) As Short
    ''' <summary>
    ''' Atom returned by GlobalAddAtom and used as the hotkey id; it stays 0 when the hotkey option
    ''' is off.
    ''' </summary>
    Private hotkeyID As Short

#End Region
    ''' <summary>
    ''' Settings store; its indexer returns strings that SettingSet, Start, SqlSeikei and
    ''' fncSeikeiKansei read through BIdx and VisibleIdx.
    ''' </summary>
    Public XML As New XML
    Private tasktrayIcons As System.Drawing.Icon()     'アニメーション用に読込んだアイコンの配列
    Private currentTasktrayIconIndex As Integer        '現在表示しているアイコンの配列インデックス
    ''' <summary>
    ''' Progress state shared by SqlSeikei, which sets it, and Shincyoku, which advances it:
    ''' intWariai is the number of tokens per percent, intShinchoku the number of tokens handled so
    ''' far.
    ''' </summary>
    Dim intWariai As Integer
    Dim intShinchoku As Integer
    ''' <summary>
    ''' Progress window that Start shows while it works when asked to; Shincyoku writes the
    ''' percentage into its FrmName.
    ''' </summary>
    Dim Syorichu As New Syorichu
    ''' <summary>
    ''' Tick counter for the completion blink; Start resets it to 0 before enabling TimOK.
    ''' </summary>
    Dim TaskOKCnt As Integer

    ''' <summary>
    ''' Context-menu handlers are wired here in code, while the button, timers and several menu
    ''' items use Handles clauses further down.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf SQLConvert_Load
        AddHandler ctmsAppend.Click, AddressOf CtmsAppend_Click
        AddHandler ctmsStrSql01.Click, AddressOf ctmsStrSql01_Click
        AddHandler ctmsStrSql02.Click, AddressOf ctmsStrSql02_Click
        AddHandler ctmsStrSql03.Click, AddressOf ctmsStrSql03_Click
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
        AddHandler ctmsSakusha.Click, AddressOf ctmsSakusha_Click
    End Sub

    ''' <summary>
    ''' XML.Load must run first, because the icon setup, SettingSet, the opacity and the hotkey
    ''' below all read settings.
    ''' </summary>
    Private Sub SQLConvert_Load(sender As Object, e As EventArgs)
        XML.Load()
        'タスクトレイ用アイコン (0:待機 1～18:アニメーション 19:完了)
        tasktrayIcons = New System.Drawing.Icon() {My.Resources.SQLCnv,
            My.Resources.SQLCnv000, My.Resources.SQLCnv010, My.Resources.SQLCnv020, My.Resources.SQLCnv030,
            My.Resources.SQLCnv040, My.Resources.SQLCnv050, My.Resources.SQLCnv060, My.Resources.SQLCnv070,
            My.Resources.SQLCnv080, My.Resources.SQLCnv090, My.Resources.SQLCnv100, My.Resources.SQLCnv110,
            My.Resources.SQLCnv120, My.Resources.SQLCnv130, My.Resources.SQLCnv140, My.Resources.SQLCnv150,
            My.Resources.SQLCnv160, My.Resources.SQLCnv170, My.Resources.SQLCnvOK}
        ' The tray shows the idle icon at index 0 until a conversion starts the animation.
        Nfi.Icon = tasktrayIcons(0)
        SettingSet()
        ' The stored value is a percentage, so 80 gives an opacity of 0.8.
        Me.Opacity = CInt(XML(6)) / 100
        'ショートカットキー (Ctrl + b(27))
        If XML(Global.SQLConvert.XML.BIdx(26)) = "1" AndAlso XML(Global.SQLConvert.XML.BIdx(27)) <> "" Then
            ' The atom string includes the window handle, so each window gets its own id.
            hotkeyID = GlobalAddAtom("SQLConvert" & Me.Handle.ToString)
            ' Asc of the upper-cased first character gives the virtual-key code for letters and
            ' digits, so "b" becomes "B" (66), which is Keys.B; the result is registered with Ctrl
            ' only.
            RegisterHotKey(Me.Handle, hotkeyID, MOD_CONTROL, CType(Asc(XML(Global.SQLConvert.XML.BIdx(27)).ToUpper), Keys))
        End If
    End Sub

    ''' <summary>
    ''' Applies the settings in XML to the window, the button and the menu items.
    ''' </summary>
    Public Sub SettingSet()
        '空欄のボックスは 0
        Me.Size = New Size(CInt(Val(XML(0))), CInt(Val(XML(1))))
        ' Window position uses settings 7 and 8 as X and Y.
        Me.Location = New Point(CInt(Val(XML(7))), CInt(Val(XML(8))))
        btnStart.Size = New Size(CInt(Val(XML(2))), CInt(Val(XML(3))))
        ' The button X comes from setting 5 and the Y from setting 4, in that crossed order.
        btnStart.Location = New Point(CInt(Val(XML(5))), CInt(Val(XML(4))))
        btnStart.Text = XML(Global.SQLConvert.XML.BIdx(19))
        ctmsStrSql05.Text = XML(9)
        ' Changing ctmsSqltype's SelectedIndex below raises its SelectedIndexChanged event, which
        ' calls XML.Init with the new index.
        ctmsAddStrSel.SelectedIndex = CInt(XML(13))
        ctmsStrSql04.Text = XML(14)
        ctmsPgHensu.Text = XML(15)
        ctmsPgHukaMoji.Text = XML(16)
        ctmsSqltype.SelectedIndex = CInt(XML(12))
        ' Position i in this array pairs with VisibleIdx(i) and with chkVisible(i) in the options
        ' dialog (22 entries, 0 to 21), so inserting an item shifts every later visibility flag.
        Dim items() As ToolStripItem = {ctmsAddStrSel, ctmsAppend, ctmsStrSql01, ctmsStrSql02, ctmsStrSql03, ctmsStrSql04, ctmsStrSql05,
            ctmsBou01, ctmsTestData, ctmsPg, ctmsPgHensu, ctmsPgHukaMoji, ctmsBou03, ctmsSqltype, ctmsStartConvert, ctmsBou04,
            ctmsTask, ctmsOption, ctmsEnd, ctmsBou02, ctmsStrConvert, ctmsStartIchigyo}
        For i As Integer = 0 To UBound(items)
            ' An item is shown only when its flag is exactly "1"; any other value hides it.
            items(i).Visible = (XML(Global.SQLConvert.XML.VisibleIdx(i)) = "1")
        Next
    End Sub

    ''' <summary>
    ''' The base WndProc runs first so normal message handling is unchanged. A matching hotkey then
    ''' formats the clipboard with a message box on an empty clipboard and without the progress
    ''' window.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        'ショートカットキーでSQL整形
        If m.Msg = WM_HOTKEY AndAlso CInt(m.WParam) = hotkeyID Then
            Dim wstrErrMsg As String = ""
            Start(wstrErrMsg, False, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Switches between window and tray: the tray icon is visible only while the window is hidden,
    ''' and the menu label changes to offer the opposite action.
    ''' </summary>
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
        ' A double-click on the tray icon only brings the window back; it does nothing while the
        ' window is already visible.
        If Not Me.Visible Then ctmsTask_Click(sender, e)
    End Sub

    Private Sub SQLConvert_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' A command line beginning with /T, in any case, starts the program hidden in the tray.
        If Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Command().ToUpper, 2) = "/T" Then
            Me.Visible = False
            Nfi.Visible = True
            ctmsTask.Text = "ウィンドウの表示"
        Else
            Me.Visible = True
        End If
    End Sub

    Public Sub SQLConvert_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Releases the hotkey and its atom when the window closes, using the id saved when the
        ' form loaded.
        UnregisterHotKey(Me.Handle, Me.hotkeyID)
        GlobalDeleteAtom(Me.hotkeyID)
    End Sub

    ''' <summary>
    ''' Shows a busy tooltip and runs the tray animation around Start. Exceptions are swallowed
    ''' here, so the restore lines after the Try always run.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Dim strNT As String = ""
        strNT = Nfi.Text
        Nfi.Text = "処理中です。" & vbCrLf & "しばらくお待ちください..."
        Tim.Enabled = True
        Try
            Dim wstrErrMsg As String = ""
            Call Start(wstrErrMsg, False, False, False)
        Catch ex As Exception
        End Try
        Tim.Enabled = False
        Nfi.Icon = tasktrayIcons(0)
        Nfi.Text = strNT
    End Sub
    ''' <summary>
    ''' Counts every position where KensakuMoji starts, overlaps included, by sliding a window of
    ''' its length: "aaa" with "aa" gives 2. fncDbl uses it to test for double quotes.
    ''' </summary>
    Public Function fncInStr(KensakuMojiretsu As String, KensakuMoji As String) As Integer
        Dim K As Integer
        Dim Cnt As Integer
        Cnt = 0
        For K = 1 To Len(KensakuMojiretsu) - (Len(KensakuMoji) - 1)
            If Mid(KensakuMojiretsu, K, Len(KensakuMoji)) = KensakuMoji Then
                Cnt = Cnt + 1
            End If
        Next
        fncInStr = Cnt
    End Function
    ''' <summary>
    ''' Called once per token by SqlSeikei; shows the percentage in the title, in the tray tooltip
    ''' and, when blnfrmMsgFLG is set, in the progress window.
    ''' </summary>
    Public Sub Shincyoku(blnfrmMsgFLG As Boolean)
        intShinchoku = intShinchoku + 1
        ' Under 100 tokens, SqlSeikei sets intWariai to 0; forcing it to 1 avoids a division by
        ' zero and makes each token count as one percent.
        If intWariai <= 0 Then intWariai = 1
        ' With 1000 tokens, intWariai is 10, so the 250th call shows 25%. The value is held at 99
        ' so that 100% never appears before the work ends.
        Dim ipnWariai As Integer = CInt(intShinchoku / intWariai)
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
    ''' Pulls the SQL out of program code. On each line the text between each pair of double quotes
    ''' is kept and the rest is dropped, so `.Append("SELECT a ")` becomes `SELECT a `. A doubled
    ''' quote closes and reopens a pair, so `"a""b"` gives `ab`.
    ''' </summary>
    Public Function fncDbl(strSQL As String) As String
        Try
            ' Text without any double quote is returned unchanged.
            If fncInStr(strSQL, ControlChars.Quote) = 0 Then
                fncDbl = strSQL
                Exit Function
            End If
            Dim Query() As String
            Dim strSQL2 As String
            Dim i As Integer

            strSQL2 = strSQL.Replace(vbCr, "")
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
                    ' inyo counts quotes on the current line: the first records where the text
                    ' starts, the second copies the span and resets the count, and an unpaired
                    ' last quote is ignored.
                    If Mid(Query(i), inz, 1) = ControlChars.Quote Then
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
            ' When no line yielded any non-blank text, the input was not quoted code, so the
            ' original is returned.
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
                ' The extracted pieces are joined with CRLF, one output line for each input line,
                ' including empty ones.
                strSQL2 = Query(0)
                For i = 1 To UBound(Query)
                    strSQL2 = strSQL2 & vbCrLf & Query(i)
                Next
                fncDbl = strSQL2
            End If
        Catch ex As Exception
            ' Any failure returns the input untouched.
            fncDbl = strSQL
        End Try
    End Function
    ''' <summary>
    ''' Byte length in Shift_JIS, where full-width characters take 2 bytes: "表a" gives 3. The
    ''' formatter uses it as the display width of a column.
    ''' </summary>
    Public Function LenB(stTarget As String) As Integer
        LenB = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(stTarget).Length
    End Function

    ''' <summary>
    ''' Wraps each line as `.Append("line ")`. "SELECT a" + CRLF + "FROM b" gives two Append lines,
    ''' each ending in CRLF. Null or empty input is returned as it is, and errors return the input.
    ''' </summary>
    Public Function Append(pasteText As String) As String
        Dim basePasteText As String = pasteText
        Try
            If String.IsNullOrEmpty(pasteText) Then
                Return pasteText
            End If
            ' Drops one leading CRLF and makes sure the text ends with CRLF. The split then ends
            ' in an empty element, which the loop leaves out.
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
                ' The space before the closing quote keeps words from running together when the
                ' generated strings are joined.
                pasteText = pasteText & vbCrLf & ".Append(""" + strArray(intPasteTextRow) & " "")"
                System.Windows.Forms.Application.DoEvents()
            Next

            pasteText = pasteText & vbCrLf
            ' Each row was prefixed with CRLF, so the result starts with one; this loop strips
            ' leading CRLF pairs and stops at the first position that is not one.
            If Len(pasteText) > Len(vbCrLf) Then
                Dim intpasteText As Integer
                For intpasteText = 1 To Len(pasteText) - Len(vbCrLf) Step 2
                    If Mid(pasteText, intpasteText, Len(vbCrLf)) <> vbCrLf Then Exit For
                    pasteText = Mid(pasteText, intpasteText + Len(vbCrLf), Len(pasteText))
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
            ' When nothing was produced, the original text is returned.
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
    ''' Same pipeline as Append, but emits a `strSql = ""` header followed by one `strSql = strSql
    ''' &amp; "line "` statement per line.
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
            ' The header line means the result does not start with CRLF, so the strip loop below
            ' exits on its first check.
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
    ''' Same as strSql, but each line is emitted as `strSql += "line "`.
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
    ''' Same as strSql, but each line is emitted as `strSql &amp;= "line "`.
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
    ''' Same normalisation as Append, but each line is put into the user template held in
    ''' ctmsStrSql05.Text and the lines are joined with CRLF.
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
                ' Every "[SQL文]" in the template is replaced by the line: a template
                ' `sb.Append("[SQL文] ")` with "FROM b" gives `sb.Append("FROM b ")`.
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
        Me.Close()
    End Sub

    ''' <summary>
    ''' The index starts at 0, so the first tick shows the idle icon and the index wraps to 18.
    ''' After that it counts down 18, 17 … 1 and wraps again, so the animation uses icons 1 to 18
    ''' and never the completion icon 19.
    ''' </summary>
    Private Sub Tim_Tick(sender As Object, e As EventArgs) Handles Tim.Tick
        Nfi.Icon = tasktrayIcons(currentTasktrayIconIndex)
        currentTasktrayIconIndex = currentTasktrayIconIndex - 1
        If currentTasktrayIconIndex <= 0 Then
            currentTasktrayIconIndex = 18
        End If

        ' Repaints the form while a long synchronous conversion is running.
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Fills a script template that holds `&lt;name, type,&gt;` placeholders with test values.
    ''' INSERT scripts use the lines after VALUES; other scripts use `column = &lt;…&gt;` lines from
    ''' the second line on. Everything up to the first WHERE line is returned, and any failure
    ''' returns the input.
    ''' </summary>
    Public Function Test(pasteText As String)
        Dim Query() As String
        Dim basePasteText As String = pasteText
        Try
            Query = pasteText.Replace(vbCr, "").Split(vbLf)
            Dim Query2() As String
            Dim kakko As Boolean = False
            Dim Param As String
            Dim strRetsu As String
            Dim strAtai As String
            Dim strMae As String
            Dim strAto As String
            Dim i As Integer
            ' i is still 0 here, so only the first line is checked for INSERT.
            If InStr(Query(i).ToUpper, "INSERT") <> 0 Then
                ' Looks for the VALUES line; without one, the input comes back unchanged.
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
                ' Each placeholder line is replaced in turn; the loop ends at the first line
                ' without "<" or at the last line.
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    ' For "(<id, int,>", the split on "<" gives "id, int,>" and its second
                    ' comma-field is " int", the type tested below.
                    Param = Query2(1).Split(",")(1)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim strInyo As String = ""
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                            Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            strInyo = "'"
                            If InStr(Param.ToUpper, "DATETIME2") <> 0 Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Then
                                strAtai = strInyo & DateString.Replace("-", "/") & Space(1) & TimeString & strInyo
                            Else
                                strAtai = strInyo & "0" & strInyo
                            End If
                        Else
                            strInyo = ""
                            strAtai = strInyo & "0" & strInyo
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
                            ' Types without a length that appear in the list are quoted. Any type
                            ' containing DATE, SMALLDATETIME included, gets the current date and
                            ' time, and the rest get '0'. Unlisted types such as int get a bare 0.
                            Dim strInyo As String = "'"
                            If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Then
                                strAtai = strInyo & DateString.Replace("-", "/") & Space(1) & TimeString & strInyo
                            Else
                                strAtai = strInyo & "0" & strInyo
                            End If
                        Else
                            Dim strInyo As String = ""
                            strAtai = strInyo & "0" & strInyo
                        End If
                    End If
                    strMae = ""
                    strAto = ""

                    ' The line is rebuilt from the value: a leading "(" is kept, or else a comma
                    ' is used, and a trailing ")" is kept. "(<id, int,>" becomes "(0", and
                    ' ",<name, nvarchar(50),>)" becomes ",'0')".
                    If Len(Trim(Query(i))) > 0 Then
                        If Microsoft.VisualBasic.Left(Trim(Query(i)), 1) = "(" Then
                            strMae = "("
                        Else
                            strMae = ","
                        End If
                        If Microsoft.VisualBasic.Right(Trim(Query(i)), 1) = ")" Then
                            strAto = ")"
                        End If
                    End If
                    Param = strMae & strAtai & strAto
                    Query(i) = Param
                    i = i + 1
                End While
                ' Output runs from the first line to the first line containing " WHERE ". The
                ' search-condition placeholder is removed from that line, "GO" lines become empty,
                ' and empty lines are skipped.
                pasteText = Query(0)
                For i = 1 To UBound(Query)
                    If Len(Query(i)) > 0 Then
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Query(i) = Replace(Query(i), "<検索条件,,>", "")
                        End If
                        If Trim(Query(i)) = "GO" Then
                            Query(i) = ""
                        End If
                        pasteText = pasteText & vbCrLf & Query(i)
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Exit For
                        End If
                    End If
                Next
            Else
                ' Non-INSERT path: the left side of "=" is kept as written and the placeholder on
                ' the right is replaced by the same type rules.
                i = 1
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    Param = Query2(1).Split(",")(1)
                    ' A line without "=" ends the replacement.
                    Dim strRyohen() As String = Query(i).Split("=")
                    If UBound(strRyohen) = 0 Then
                        Exit While
                    End If
                    strRetsu = strRyohen(0)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim strInyo As String = ""
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                            Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                            Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            strInyo = "'"
                            If InStr(Param.ToUpper, "DATETIME2") <> 0 Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Then
                                strAtai = strInyo & DateString.Replace("-", "/") & Space(1) & TimeString & strInyo
                            Else
                                strAtai = strInyo & "0" & strInyo
                            End If
                        Else
                            strInyo = ""
                            strAtai = strInyo & "0" & strInyo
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
                            Dim strInyo As String = "'"
                            If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Then
                                strAtai = strInyo & DateString.Replace("-", "/") & Space(1) & TimeString & strInyo
                            Else
                                strAtai = strInyo & "0" & strInyo
                            End If
                        Else
                            Dim strInyo As String = ""
                            strAtai = strInyo & "0" & strInyo
                        End If
                    End If
                    strMae = ""
                    strAto = ""

                    If Len(Trim(Query(i))) > 0 Then
                        If Microsoft.VisualBasic.Left(Trim(Query(i)), 1) = "(" Then
                            strMae = "("
                        End If
                        If Microsoft.VisualBasic.Right(Trim(Query(i)), 1) = ")" Then
                            strAto = ")"
                        End If
                    End If
                    Param = strMae & strAtai & strAto
                    ' For example, "SET [name] = <name, nvarchar(50),>" becomes "SET [name]  =
                    ' '0'"; the left side keeps its own trailing space.
                    Query(i) = strRetsu & " = " & Param
                    i = i + 1
                End While
                pasteText = Query(0)
                For i = 1 To UBound(Query)
                    If Len(Query(i)) > 0 Then
                        If InStr(Query(i), " WHERE ") <> 0 Then
                            Query(i) = Replace(Query(i), "<検索条件,,>", "")
                        End If
                        If Trim(Query(i)) = "GO" Then
                            Query(i) = ""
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


    ''' <summary>
    ''' Turns a script template into program code. Each placeholder value becomes `" &amp; {variable
    ''' prefix}{column} &amp; "`, wrapped in single quotes for string-like types, and every line is
    ''' then put into the ctmsPgHukaMoji template. Any failure returns the input.
    ''' </summary>
    Public Function Pg(pasteText As String, KanmaFLG As String)
        Dim basePasteText As String = pasteText
        Dim Query() As String
        Try
            ' Without "[SQL文]" in the template, no line could be wrapped, so the input is
            ' returned.
            If InStr(ctmsPgHukaMoji.Text, "[SQL文]") = 0 Then
                Pg = pasteText
                Exit Function
            End If
            Query = pasteText.Replace(vbCr, "").Split(vbLf)
            'プログラム作成の場合
            Dim Query2() As String
            Dim kakko As Boolean = False
            Dim Param As String
            Dim strRetsu As String
            Dim strAtai As String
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
                ' j walks the column lines from the second line while i walks the value lines, so
                ' the n-th value takes its name from the n-th line after the INSERT line. This
                ' assumes one bracketed column per line on both sides.
                j = 1
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    Param = Query2(1).Split(",")(1)
                    Dim Query3() As String = Query(j).Split("[")
                    ' The column name is the text between the first "[" and the next "]", so
                    ' "([id]" gives "id".
                    strRetsu = Query3(1).Split("]")(0)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim strInyo As String
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                        Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            strInyo = "'"
                        Else
                            strInyo = ""
                        End If
                        ' With variable prefix "row." and column "name", a character type yields
                        ' `'" & row.name & "'` and other types drop the single quotes.
                        strAtai = strInyo & "" & ControlChars.Quote & " & " & ctmsPgHensu.Text & strRetsu & " & " & ControlChars.Quote & "" & strInyo
                    Else
                        'Null許可の場合
                        If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Or InStr(Param.ToUpper, "FLOAT") <> 0 _
                        Or InStr(Param.ToUpper, "GEOGRAPHY") <> 0 Or InStr(Param.ToUpper, "GEOMETRY") <> 0 Or InStr(Param.ToUpper, "HIERARCHYID") <> 0 _
                        Or InStr(Param.ToUpper, "IMAGE") <> 0 Or InStr(Param.ToUpper, "NTEXT") <> 0 Or InStr(Param.ToUpper, "REAL") <> 0 _
                        Or InStr(Param.ToUpper, "SMALLDATETIME") <> 0 Or InStr(Param.ToUpper, "SQL_VARIANT") <> 0 Or InStr(Param.ToUpper, "TEXT") <> 0 _
                        Or InStr(Param.ToUpper, "TINYINT") <> 0 Or InStr(Param.ToUpper, "UNIQUEIDENTIFIER") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "XML") <> 0 Then
                            Dim strInyo As String = "'"
                            strAtai = strInyo & "" & ControlChars.Quote & " & " & ctmsPgHensu.Text & strRetsu & " & " & ControlChars.Quote & "" & strInyo
                        Else
                            Dim strInyo As String = ""
                            strAtai = strInyo & "" & ControlChars.Quote & " & " & ctmsPgHensu.Text & strRetsu & " & " & ControlChars.Quote & "" & strInyo
                        End If
                    End If
                    Dim strMae As String = ""
                    Dim strAto As String = ""

                    If Len(Trim(Query(i))) > 0 Then
                        If Microsoft.VisualBasic.Left(Trim(Query(i)), 1) = "(" Then
                            strMae = "("
                        Else
                            strMae = ","
                        End If
                        If Microsoft.VisualBasic.Right(Trim(Query(i)), 1) = ")" Then
                            strAto = ")"
                        End If
                    End If
                    Param = strMae & strAtai & strAto
                    Query(i) = Param
                    i = i + 1
                    j = j + 1
                End While
                ' Every line, trimmed, is put into the template, and the placeholder text is
                ' removed first. Empty lines and "GO" lines are left out.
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
                ' Non-INSERT path: the column name is taken from the brackets on the left of "="
                ' in the same line.
                i = 1
                While i < UBound(Query)
                    Query2 = Query(i).Split("<")
                    If UBound(Query2) = 0 Then
                        Exit While
                    End If
                    Param = Query2(1).Split(",")(1)
                    Dim strRyohen() As String = Query(i).Split("=")
                    If UBound(strRyohen) = 0 Then
                        Exit While
                    End If
                    Dim Query3() As String = strRyohen(0).Split("]")
                    strRetsu = Query3(0).Split("[")(1)
                    '桁数のあるパラメータの場合
                    If InStr(Param.ToUpper, "(") <> 0 Then
                        Dim strInyo As String
                        '文字型
                        If InStr(Param.ToUpper, "CHAR") <> 0 Or InStr(Param.ToUpper, "DATETIME2") <> 0 _
                        Or InStr(Param.ToUpper, "DATETIMEOFFSET") <> 0 Or InStr(Param.ToUpper, "NCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "NVARCHAR") <> 0 Or InStr(Param.ToUpper, "NVARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "TIME") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 Then
                            strInyo = "'"
                        Else
                            strInyo = ""
                        End If
                        strAtai = strInyo & "" & ControlChars.Quote & " & " & ctmsPgHensu.Text & strRetsu & " & " & ControlChars.Quote & "" & strInyo
                    Else
                        'Null許可の場合
                        If InStr(Param.ToUpper, "DATE") <> 0 Or InStr(Param.ToUpper, "DATETIME") <> 0 Or InStr(Param.ToUpper, "FLOAT") <> 0 _
                        Or InStr(Param.ToUpper, "GEOGRAPHY") <> 0 Or InStr(Param.ToUpper, "GEOMETRY") <> 0 Or InStr(Param.ToUpper, "HIERARCHYID") <> 0 _
                        Or InStr(Param.ToUpper, "IMAGE") <> 0 Or InStr(Param.ToUpper, "NTEXT") <> 0 Or InStr(Param.ToUpper, "REAL") <> 0 _
                        Or InStr(Param.ToUpper, "SMALLDATETIME") <> 0 Or InStr(Param.ToUpper, "SQL_VARIANT") <> 0 Or InStr(Param.ToUpper, "TEXT") <> 0 _
                        Or InStr(Param.ToUpper, "TINYINT") <> 0 Or InStr(Param.ToUpper, "UNIQUEIDENTIFIER") <> 0 Or InStr(Param.ToUpper, "VARCHAR") <> 0 _
                        Or InStr(Param.ToUpper, "XML") <> 0 Then
                            Dim strInyo As String = "'"
                            strAtai = strInyo & "" & ControlChars.Quote & " & " & ctmsPgHensu.Text & strRetsu & " & " & ControlChars.Quote & "" & strInyo
                        Else
                            Dim strInyo As String = ""
                            strAtai = strInyo & "" & ControlChars.Quote & " & " & ctmsPgHensu.Text & strRetsu & " & " & ControlChars.Quote & "" & strInyo
                        End If
                    End If
                    Dim strMae As String = ""
                    Dim strAto As String = ""

                    ' The separator is rebuilt rather than taken from the template. The first
                    ' assignment gets a leading space and keeps the SET in front of its "[";
                    ' later ones get a leading comma.
                    If i > 1 Then
                        Query(i) = "," & strRetsu & " = " & strAtai & strAto
                    Else
                        Query(i) = " " & LTrim(Query3(0).Split("[")(0)) & strRetsu & " = " & strAtai & strAto
                    End If

                    i = i + 1
                End While
                ' Lines after the first are not trimmed here, so the leading space or comma built
                ' above stays inside the template.
                pasteText = Replace(ctmsPgHukaMoji.Text, "[SQL文]", Trim(Query(0)))
                For i = 1 To UBound(Query)
                    If InStr(Query(i), "<検索条件,,>") <> 0 Then
                        Query(i) = Replace(Query(i), "<検索条件,,>", "")
                    End If
                    If Len(Query(i)) > 0 And Trim(Query(i)) <> "GO" Then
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

    ''' <summary>
    ''' Re-initialises the settings object for the chosen SQL type; SettingSet also triggers this
    ''' when it changes the index.
    ''' </summary>
    Private Sub ctmsSqltype_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctmsSqltype.SelectedIndexChanged
        XML.Init(ctmsSqltype.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Clicking a box that still shows its placeholder selects it all, so typing replaces it.
    ''' </summary>
    Private Sub ctmsTxt01_Click(sender As Object, e As EventArgs) Handles ctmsTxt01.Click
        If ctmsTxt01.Text = "検索する文字列" Then
            ctmsTxt01.SelectAll()
        End If
    End Sub

    Private Sub ctmsTxt02_Click(sender As Object, e As EventArgs) Handles ctmsTxt02.Click
        If ctmsTxt02.Text = "置換後の文字列" Then
            ctmsTxt02.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Starting from 0, even ticks show the completion icon and odd ticks the idle icon. On tick 5
    ''' the timer shows the idle icon and stops, so the completion icon flashes three times.
    ''' </summary>
    Private Sub TimOK_Tick(sender As Object, e As EventArgs) Handles TimOK.Tick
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
        ' The mail form gets the complete settings text before it is shown.
        Mail.Setting = XML._SettingALL
        Mail.Show()
    End Sub
    ''' <summary>
    ''' Puts fnc of the clipboard text back on the clipboard; a clipboard without text is left alone.
    ''' </summary>
    Private Sub ClipHenkan(fnc As Func(Of String, String))
        If Not Clipboard.ContainsText() Then Exit Sub
        Dim strKekka As String = fnc(Clipboard.GetText())
        If strKekka <> "" Then Clipboard.SetText(strKekka)
    End Sub

    ''' <summary>
    ''' 文字付加: ctmsAddStrSel 0 formats the SQL first (as SQL整形), 1 only adds the strings.
    ''' </summary>
    Private Sub MojiFuka(fnc As Func(Of String, String))
        ClipHenkan(Function(strText)
                       If ctmsAddStrSel.SelectedIndex = 0 Then
                           ' With setting 29 on, quoted program code is unwrapped back into SQL
                           ' before it is formatted.
                           If XML(Global.SQLConvert.XML.BIdx(29)) = "1" Then strText = fncDbl(strText)
                           ' Formatting here runs without progress or tray animation, unlike
                           ' Start.
                           strText = SqlSeikei(strText, XML, False)
                       End If
                       Return fnc(strText)
                   End Function)
    End Sub

    Private Sub CtmsAppend_Click(sender As Object, e As EventArgs)
        MojiFuka(Function(strText) Append(strText))
    End Sub

    Private Sub ctmsStrSql01_Click(sender As Object, e As EventArgs)
        MojiFuka(Function(strText) strSql(strText))
    End Sub

    Private Sub ctmsStrSql02_Click(sender As Object, e As EventArgs)
        MojiFuka(Function(strText) strSql2(strText))
    End Sub

    Private Sub ctmsStrSql03_Click(sender As Object, e As EventArgs)
        MojiFuka(Function(strText) strSql3(strText))
    End Sub

    Private Sub ctmsStrSql05_Click(sender As Object, e As EventArgs)
        '文字列は ctmsStrSql05 のテンプレート
        MojiFuka(Function(strText) strSql4(strText))
    End Sub

    ''' <summary>
    ''' When the window is hidden, the progress window is shown instead.
    ''' </summary>
    Private Sub ctmsStartConvert_Click(sender As Object, e As EventArgs)
        Dim wstrErrMsg As String = ""
        'タスクトレイからは処理中画面を表示
        Start(wstrErrMsg, False, Not Me.Visible, False)
    End Sub

    ''' <summary>
    ''' Copies the settings into the dialog and writes them back only when it returns OK; the dialog
    ''' is disposed in both cases.
    ''' </summary>
    Private Sub ctmsOption_Click(sender As Object, e As EventArgs)
        Dim frm As New Setting
        ReDim frm.b(60)
        ReDim frm.chkVisible(21)
        For i As Integer = 0 To 60
            ' Setting numbers whose BIdx is negative have no stored value and are passed as empty
            ' strings.
            frm.b(i) = If(Global.SQLConvert.XML.BIdx(i) >= 0, XML(Global.SQLConvert.XML.BIdx(i)), "")
        Next
        For i As Integer = 0 To 21
            frm.chkVisible(i) = XML(Global.SQLConvert.XML.VisibleIdx(i))
        Next
        frm.StrSql05Text = XML(9)
        frm.SqltypeSelectedIndex = CInt(XML(12))
        frm.AddStrSelSelectedIndex = CInt(XML(13))
        frm.StrSql04Text = XML(14)
        frm.PgHensuText = XML(15)
        frm.PgHukaMojiText = XML(16)
        'OK の時だけ反映 (透明度とショートカットキーは保存して再起動後)
        If frm.ShowDialog(Me) = DialogResult.OK Then
            ' After the write-back, XML.Init runs with the chosen SQL type and SettingSet
            ' re-applies sizes, texts and visibility.
            frm.XMLSetting(XML)
            XML.Init(frm.SqltypeSelectedIndex)
            SettingSet()
        End If
        frm.Dispose()
    End Sub

    Private Sub ctmsTestData_Click(sender As Object, e As EventArgs)
        ClipHenkan(Function(strText) Test(strText))
    End Sub

    Private Sub ctmsPg_Click(sender As Object, e As EventArgs)
        ' Passes the stored setting 15 to Pg as KanmaFLG.
        ClipHenkan(Function(strText) Pg(strText, XML(Global.SQLConvert.XML.BIdx(15))))
    End Sub

    ''' <summary>
    ''' 文字変換: StrConv of the clipboard text with the Japanese locale (half/full width, kana).
    ''' </summary>
    Private Sub MojiHenkan(mode As VbStrConv)
        ClipHenkan(Function(strText) StrConv(strText, mode, &H411))
    End Sub

    Private Sub ctmsToUpper_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.Uppercase)
    End Sub

    Private Sub ctmsToLower_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.Lowercase)
    End Sub

    Private Sub ctmsHanZen_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.Wide)
    End Sub

    Private Sub ctmsZenHan_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.Narrow)
    End Sub

    Private Sub ctmsSento_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.ProperCase)
    End Sub

    Private Sub ctmsHiragana_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.Hiragana)
    End Sub

    Private Sub ctmsKatakana_Click(sender As Object, e As EventArgs)
        MojiHenkan(VbStrConv.Katakana)
    End Sub

    Private Sub ctmsTxtToTxt_Click(sender As Object, e As EventArgs)
        '検索文字が空・入力前は何もしない。\n は改行、\t はタブ
        If ctmsTxt01.Text = "" OrElse ctmsTxt01.Text = "検索する文字列" Then Exit Sub
        ' Lets the boxes hold escapes: searching ", " and replacing it with ",\n" breaks the text
        ' after each comma.
        Dim Esc As Func(Of String, String) = Function(str) str.Replace("\n", vbCrLf).Replace("\t", vbTab)
        ' A replacement box that still holds its placeholder counts as empty, so matches are
        ' deleted.
        Dim strAto As String = If(ctmsTxt02.Text = "置換後の文字列", "", ctmsTxt02.Text)
        ClipHenkan(Function(strText) strText.Replace(Esc(ctmsTxt01.Text), Esc(strAto)))
    End Sub

    ''' <summary>
    ''' Same as SQL整形, but the whole statement is put on one line.
    ''' </summary>
    Private Sub ctmsStartIchigyo_Click(sender As Object, e As EventArgs)
        Dim wstrErrMsg As String = ""
        'タスクトレイからは処理中画面を表示
        Start(wstrErrMsg, True, Not Me.Visible, False)
    End Sub

    ''' <summary>
    ''' Formats the SQL on the clipboard (one line when blnIchigyo) and puts the result back. An
    ''' empty clipboard leaves it as it is and says so in strErrMsg (in a box when blnMsg).
    ''' </summary>
    Public Sub Start(ByRef strErrMsg As String, blnIchigyo As Boolean, blnfrmMsgFLG As Boolean, blnMsg As Boolean)
        ' Shorthand for reading the numbered setting i through BIdx.
        Dim B As Func(Of Integer, String) = Function(i) XML(Global.SQLConvert.XML.BIdx(i))
        If Not Clipboard.ContainsText() Then
            strErrMsg = "クリップボードにテキストがありません。"
            If blnMsg Then MsgBox(strErrMsg, MsgBoxStyle.Exclamation, "SQLConvert")
            Exit Sub
        End If
        Dim strSQL As String = Clipboard.GetText()
        Dim strTitle As String = Me.Text
        Dim strNT As String = Nfi.Text
        Dim colBtn As Color = btnStart.BackColor
        Dim colFrm As Color = Me.BackColor
        '処理中の色 (0:変更なし 1:黒 2:白 3:赤 4:黄 5:青 6:緑)
        Dim colSyori() As Color = {Color.Empty, Color.Black, Color.White, Color.Red, Color.Yellow, Color.Blue, Color.Green}
        btnStart.Text = B(20)
        ' Val gives 0 for non-numeric text, so 0 and out-of-range values leave both colours
        ' unchanged.
        Dim intColor As Integer = CInt(Val(B(21)))
        If intColor > 0 AndAlso intColor <= UBound(colSyori) Then
            btnStart.BackColor = colSyori(intColor)
            Me.BackColor = colSyori(intColor)
        End If
        ' The animation timer only ticks while SqlSeikei calls DoEvents, because the work runs on
        ' the UI thread.
        Tim.Enabled = True
        If blnfrmMsgFLG Then Syorichu.Show()
        Try
            If B(29) = "1" Then strSQL = fncDbl(strSQL)
            Dim strKekka As String = SqlSeikei(strSQL, XML, blnIchigyo, True, blnfrmMsgFLG)
            ' An empty result leaves the clipboard as it was.
            If strKekka <> "" Then Clipboard.SetText(strKekka)
        Finally
            Syorichu.Hide()
            Tim.Enabled = False
            Nfi.Icon = tasktrayIcons(0)
            Nfi.Text = strNT
            Me.Text = strTitle
            btnStart.Text = B(19)
            btnStart.BackColor = colBtn
            Me.BackColor = colFrm
        End Try
        '完了をアイコンの点滅で知らせる
        If B(42) = "1" Then
            ' TimOK_Tick counts from 0 to 5 to produce the blink.
            TaskOKCnt = 0
            TimOK.Enabled = True
        End If
    End Sub
#Region "SQL整形"
    ''' <summary>
    ''' One lexical unit produced by fncToken.
    ''' </summary>
    Private Class SqlToken
        Public Kind As Char        'W:語 S:'文字列' Q:"名前"/[名前] C:コメント P:( ) , ; O:演算子
        Public Text As String
        Public Sp As Boolean       '前に空白・改行があった
        Public Nl As Boolean       '行頭 (前に改行があった)
    End Class

    ''' <summary>
    ''' One output row: Indent is in columns, Text holds the SQL, and Comment is printed after it.
    ''' Sect is the clause keyword in force when the row was made, or "--" for a comment-only row.
    ''' Blk is the parenthesis block number. CommaEnd marks rows ending in a breaking comma.
    ''' </summary>
    Private Class SqlLine
        Public Indent As Integer
        Public Text As String = ""
        Public Comment As String = ""
        Public Sect As String = ""
        Public Blk As Integer
        Public CommaEnd As Boolean
    End Class

    ''' <summary>
    ''' One open parenthesis. For a block (Kind 3), it saves the indent of the line holding "(" and
    ''' the outer base, clause and block number, so the matching ")" can restore them.
    ''' </summary>
    Private Class SqlKakko
        Public Kind As Integer     '0:式 1:関数 2:関数(中で改行しない) 3:ブロック
        Public OpenIndent As Integer
        Public Base As Integer
        Public Sect As String
        Public Blk As Integer
    End Class

    ''' <summary>
    ''' Splits SQL into words, literals, quoted names, comments, punctuation and operators.
    ''' </summary>
    Private Function fncToken(strSQL As String) As List(Of SqlToken)
        Dim lst As New List(Of SqlToken)
        Dim i As Integer = 0
        Dim n As Integer = strSQL.Length
        Dim blnSp As Boolean = False
        ' Starts as True so that the first token counts as a line start.
        Dim blnNl As Boolean = True
        While i < n
            Dim c As Char = strSQL(i)
            Dim j As Integer = i + 1
            Dim k As Char
            If c = vbCr OrElse c = vbLf Then
                blnSp = True
                blnNl = True
                i += 1
                Continue While
            ElseIf Char.IsWhiteSpace(c) Then
                blnSp = True
                i += 1
                Continue While
            ElseIf c = "-"c AndAlso j < n AndAlso strSQL(j) = "-"c Then
                ' A "--" comment ends before the line break, which the next pass then handles.
                k = "C"c
                j = strSQL.IndexOfAny({ControlChars.Cr, ControlChars.Lf}, i)
                If j < 0 Then j = n
            ElseIf c = "/"c AndAlso j < n AndAlso strSQL(j) = "*"c Then
                k = "C"c
                j = strSQL.IndexOf("*/", i + 2)
                j = If(j < 0, n, j + 2)
            ElseIf c = "'"c OrElse c = """"c OrElse c = "["c Then
                Dim e As Char = If(c = "["c, "]"c, c)
                k = If(c = "'"c, "S"c, "Q"c)
                Do
                    j = strSQL.IndexOf(e, j)
                    If j < 0 Then
                        j = n
                        Exit Do
                    End If
                    j += 1
                    '' は文字列の続き
                    If j < n AndAlso strSQL(j) = e AndAlso c <> "["c Then j += 1 Else Exit Do
                Loop
            ElseIf "(),;".IndexOf(c) >= 0 Then
                k = "P"c
            ElseIf "=<>!+-*/%|^&~:".IndexOf(c) >= 0 Then
                k = "O"c
                ' Two characters join only when the first is one of <>!|: and the second one of
                ' =<>!|:, giving "<=", "<>", "!=", "||" or "::"; "+=" stays as "+" and "=".
                If j < n AndAlso "=<>!|:".IndexOf(strSQL(j)) >= 0 AndAlso "<>!|:".IndexOf(c) >= 0 Then j += 1
            Else
                k = "W"c
                While j < n AndAlso Not Char.IsWhiteSpace(strSQL(j)) AndAlso
                    ("(),;'""[=<>!+-*/%|^&~:".IndexOf(strSQL(j)) < 0 OrElse (strSQL(j) = "*"c AndAlso strSQL(j - 1) = "."c))
                    j += 1
                End While
            End If
            lst.Add(New SqlToken With {.Kind = k, .Text = strSQL.Substring(i, j - i), .Sp = blnSp, .Nl = blnNl})
            blnSp = False
            blnNl = False
            i = j
        End While
        Return lst
    End Function

    ''' <summary>
    ''' Keyword table (Ato or Mae) as word lists with their widths, longest first.
    ''' </summary>
    Private Function fncKeyTbl(x As XML, blnAto As Boolean) As List(Of KeyValuePair(Of String(), Integer))
        Dim lst As New List(Of KeyValuePair(Of String(), Integer))
        For i As Integer = 0 To If(blnAto, x._AtoCount, x._MaeCount)
            Dim strKey As String = If(blnAto, x._Ato(i), x._Mae(i))
            Dim wds() As String = fncToken(strKey).Select(Function(t) t.Text.ToUpper).ToArray
            If wds.Length > 0 Then lst.Add(New KeyValuePair(Of String(), Integer)(wds, If(blnAto, x._AtoSpace(i), x._MaeSpace(i))))
        Next
        Return lst.OrderByDescending(Function(p) p.Key.Length).ToList
    End Function

    ''' <summary>
    ''' Longest entry of tbl starting at token i; Nothing when none. Only the words of an entry are
    ''' matched ("END" of " END,"): punctuation after them is looked at, not taken.
    ''' </summary>
    Private Function fncKeyMatch(tbl As List(Of KeyValuePair(Of String(), Integer)), tk As List(Of SqlToken), i As Integer) As Object
        For Each p In tbl
            ' Entries that are a bare "(" or ")" are skipped, because SqlSeikei reads their widths
            ' separately as kakkoAto and kakkoMae.
            If p.Key.Length = 1 AndAlso "(".Equals(p.Key(0)) OrElse p.Key.Length = 1 AndAlso ")".Equals(p.Key(0)) Then Continue For
            If i + p.Key.Length > tk.Count Then Continue For
            Dim blnOK As Boolean = True
            For j As Integer = 0 To p.Key.Length - 1
                ' A comment between words breaks a multi-word match. The result is a boxed
                ' KeyValuePair, which callers convert back with CType.
                If tk(i + j).Kind = "C"c OrElse Not tk(i + j).Text.ToUpper.Equals(p.Key(j)) Then
                    blnOK = False
                    Exit For
                End If
            Next
            If blnOK Then Return p
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Formats SQL with the settings and keyword tables of x (one line when blnIchigyo). Start
    ''' passes blnStart so that the progress and the tray animation move while it works.
    ''' </summary>
    Public Function SqlSeikei(strSQL As String, x As XML, blnIchigyo As Boolean, Optional blnStart As Boolean = False, Optional blnfrmMsgFLG As Boolean = False) As String
        Dim B As Func(Of Integer, String) = Function(i) x(Global.SQLConvert.XML.BIdx(i))
        Dim tk As List(Of SqlToken) = fncToken(strSQL)
        If blnStart Then
            intShinchoku = 0
            ' Progress is per token: 250 tokens give an intWariai of 2.
            intWariai = tk.Count \ 100
        End If

        'SQL一行：コメントを除き、空白・改行は1つの空白に
        If blnIchigyo Then
            Dim sb As New System.Text.StringBuilder
            Dim blnSp As Boolean = False
            For Each t In tk
                If t.Kind = "C"c Then
                    blnSp = True
                    Continue For
                End If
                ' A removed comment still leaves a space, so "a -- x" + CRLF + "FROM b" gives "a
                ' FROM b".
                If sb.Length > 0 AndAlso (t.Sp OrElse blnSp) Then sb.Append(" ")
                sb.Append(t.Text)
                blnSp = False
            Next
            Return sb.ToString
        End If

        ' unit is the number of columns in one indent level, and it is at least 1.
        Dim unit As Integer = CInt(Val(B(33)))
        If unit < 1 Then unit = 1
        Dim strMode As String = B(18)
        Dim tblAto = fncKeyTbl(x, True)
        Dim tblMae = fncKeyTbl(x, False)
        ' Width used after a block-opening "(" (4 unless the table says otherwise) and before a
        ' block-closing ")" (0); the last table entry wins.
        Dim kakkoAto As Integer = 4
        Dim kakkoMae As Integer = 0
        For i As Integer = 0 To x._AtoCount
            If x._Ato(i) = "(" Then kakkoAto = x._AtoSpace(i)
        Next
        For i As Integer = 0 To x._MaeCount
            If x._Mae(i) = ")" Then kakkoMae = x._MaeSpace(i)
        Next
        ' All words of every keyword entry; used to tell a keyword from a value next to an
        ' operator and to skip keywords in FROM/JOIN alignment.
        Dim keyWords As New HashSet(Of String)(tblAto.Concat(tblMae).SelectMany(Function(p) p.Key))
        Dim yoyakugo As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 0 To x._ToUpperCount
            yoyakugo.Add(Trim(x._ToUpper(i)))
        Next
        Dim tokusyu03 As New List(Of String)
        For i As Integer = 0 To x._TokusyuCount03
            tokusyu03.Add(Trim(x._Tokusyu03(i)).ToUpper)
        Next
        '予約語の後で改行しない (b(43)～b(52), b(60))
        Dim noKaigyo As New Dictionary(Of String, Integer) From {{"SELECT", 43}, {"FROM", 44}, {"WHERE", 45}, {"GROUP BY", 46},
            {"ORDER BY", 47}, {"UPDATE", 48}, {"MERGE", 49}, {"SET", 50}, {"HAVING", 51}, {"JOIN", 52}, {"ON", 60}}
        ' Converts a table width into columns in whole levels: with unit 4, widths 3 to 6 give 4,
        ' 7 to 10 give 8, and 0 to 2 give 0.
        Dim Lvl As Func(Of Integer, Integer) = Function(w) ((w + 1) \ 4) * unit

        '表示する文字 (予約語を大文字に)
        Dim txt(tk.Count - 1) As String
        For i As Integer = 0 To tk.Count - 1
            txt(i) = tk(i).Text
            ' Words are upper-cased when setting 28 is on or when they are in the upper-case list,
            ' compared without regard to case.
            If tk(i).Kind = "W"c AndAlso (B(28) = "1" OrElse yoyakugo.Contains(tk(i).Text)) Then txt(i) = tk(i).Text.ToUpper
        Next
        '二項演算子か (前後が値)
        Dim Nikou As Func(Of Integer, Boolean) =
            Function(i) i > 0 AndAlso i < tk.Count - 1 AndAlso
                ("WSQ".IndexOf(tk(i - 1).Kind) >= 0 AndAlso Not keyWords.Contains(tk(i - 1).Text.ToUpper) OrElse tk(i - 1).Text = ")") AndAlso
                ("WSQ".IndexOf(tk(i + 1).Kind) >= 0 AndAlso Not keyWords.Contains(tk(i + 1).Text.ToUpper) OrElse tk(i + 1).Text = "(")
        ' Binary arithmetic (setting 12) and comparison (setting 32) operators get spaces on both
        ' sides when they are emitted.
        Dim Enzan As Func(Of Integer, Boolean) =
            Function(i) tk(i).Kind = "O"c AndAlso Nikou(i) AndAlso
                (B(12) = "1" AndAlso {"+", "-", "*", "/", "%"}.Contains(tk(i).Text) OrElse
                 B(32) = "1" AndAlso {"=", "<", ">", "<=", ">=", "!=", "<>"}.Contains(tk(i).Text))

        ' Formatting state. A break is only requested by setting blnBreak and pend, and the next
        ' emitted token opens the line. base is the indent of the current block and sect the
        ' clause keyword. blk and nBlk number the blocks, and listOf maps a block to its
        ' INTO/VALUES clause. skip and atoPend handle multi-word keywords.
        Dim lines As New List(Of SqlLine)
        Dim cur As SqlLine = Nothing
        Dim blnBreak As Boolean = True
        Dim pend As Integer = 0
        Dim stk As New List(Of SqlKakko)
        Dim base As Integer = 0
        Dim sect As String = ""
        Dim blk As Integer = 0
        Dim nBlk As Integer = 0
        Dim listOf As New Dictionary(Of Integer, String)
        Dim blnBetween As Boolean = False
        Dim iPrev As Integer = -1
        Dim skip As Integer = 0
        Dim atoPend As Integer = -1

        Dim AddTok As Action(Of Integer) =
            Sub(i)
                If blnBreak OrElse cur Is Nothing Then
                    ' A new row records the sect and blk in force at that moment; the alignment
                    ' passes group rows by these values later.
                    cur = New SqlLine With {.Indent = pend, .Sect = sect, .Blk = blk, .Text = txt(i)}
                    lines.Add(cur)
                    blnBreak = False
                Else
                    Dim blnSp As Boolean = tk(i).Sp
                    ' No space before , ; or ), and none after (. A space always follows a comma
                    ' and surrounds spaced operators. Otherwise the original spacing is kept.
                    If ",;)".Contains(tk(i).Text) OrElse tk(iPrev).Text = "(" Then
                        blnSp = False
                    ElseIf tk(iPrev).Text = "," OrElse Enzan(i) OrElse Enzan(iPrev) Then
                        blnSp = True
                    End If
                    cur.Text &= If(blnSp, " ", "") & txt(i)
                End If
                iPrev = i
            End Sub
        ' Only marks that the next token starts a new line at indent ind; calling it twice keeps
        ' the last indent.
        Dim Kaigyo As Action(Of Integer) =
            Sub(ind)
                blnBreak = True
                pend = ind
            End Sub

        For i As Integer = 0 To tk.Count - 1
            Dim t As SqlToken = tk(i)
            If blnStart Then
                If B(22) = "1" Then Shincyoku(blnfrmMsgFLG)
                System.Windows.Forms.Application.DoEvents()
            End If

            '括弧の中の状態 (3:自由 0:式の括弧 1:関数 2:改行しない)
            Dim ctx As Integer = 3
            For j As Integer = stk.Count - 1 To 0 Step -1
                If stk(j).Kind = 3 Then Exit For
                If stk(j).Kind = 1 OrElse ctx = 3 Then ctx = stk(j).Kind
            Next
            If stk.Exists(Function(p) p.Kind = 2) Then ctx = 2

            'コメント
            If t.Kind = "C"c Then
                If strMode = "0" Then
                    If i + 1 < tk.Count Then tk(i + 1).Sp = True
                ElseIf strMode = "2" AndAlso Not t.Nl AndAlso cur IsNot Nothing Then
                    '後ろのコメントは b(10) 桁目へ。次の SQL は次の行
                    cur.Comment &= If(cur.Comment = "", "", " ") & t.Text
                    ' When a comma follows, no break is made: the comma joins the line text and
                    ' the stored comment is printed after it, so "a, -- x" stays valid.
                    If Not blnBreak AndAlso Not (i + 1 < tk.Count AndAlso tk(i + 1).Text = ",") Then Kaigyo(cur.Indent)
                Else
                    ' A comment on its own row takes the pending indent when a break is due, or
                    ' else the indent of the current row.
                    Dim ind As Integer = If(blnBreak OrElse cur Is Nothing, pend, cur.Indent)
                    cur = New SqlLine With {.Indent = ind, .Sect = "--", .Blk = blk, .Comment = t.Text}
                    lines.Add(cur)
                    Kaigyo(ind)
                End If
                Continue For
            End If

            ' Remaining words of a multi-word keyword are appended as they are; the break after it
            ' waits for the last word.
            If skip > 0 Then
                '複数語の予約語の続き
                AddTok(i)
                skip -= 1
                If skip = 0 AndAlso atoPend >= 0 Then Kaigyo(atoPend)
                Continue For
            End If

            If t.Text = "(" Then
                Dim kind As Integer = 0
                ' strNext is the token after "(", used both to spot a subquery and to match
                ' function entries like " COUNT(".
                Dim strNext As String = If(i + 1 < tk.Count, tk(i + 1).Text.ToUpper, "")
                Dim idx As Integer = If(iPrev >= 0, fncTokusyu01(x, tk(iPrev), strNext), -1)
                Dim blnSubQuery As Boolean = (strNext = "SELECT" OrElse strNext = "WITH")
                If ctx = 2 Then
                    kind = 2
                ElseIf blnSubQuery Then
                    kind = 3
                ElseIf idx >= 0 Then
                    ' A listed function gets no-break handling when its Tokusyu02 flag is 1,
                    ' otherwise function handling, where commas do not break.
                    kind = If(CInt(x._Tokusyu02(idx)) = 1, 2, 1)
                ElseIf ctx = 3 AndAlso tokusyu03.Contains(sect) Then
                    kind = 3
                    listOf(nBlk + 1) = sect
                ElseIf ctx <> 1 AndAlso B(38) = "1" AndAlso (B(39) = "1" OrElse strNext = "(" OrElse iPrev >= 0 AndAlso tk(iPrev).Text = "(") Then
                    kind = 3
                End If
                AddTok(i)
                If kind = 3 Then
                    ' The "(" stays at the end of the current row, and the block content starts on
                    ' the next row one Lvl(kakkoAto) deeper.
                    stk.Add(New SqlKakko With {.Kind = 3, .OpenIndent = cur.Indent, .Base = base, .Sect = sect, .Blk = blk})
                    'サブクエリは1段下げた位置から、一覧・式は括弧の行から
                    base = cur.Indent + If(blnSubQuery, Lvl(kakkoAto), 0)
                    sect = ""
                    nBlk += 1
                    blk = nBlk
                    Kaigyo(cur.Indent + Lvl(kakkoAto))
                Else
                    stk.Add(New SqlKakko With {.Kind = kind})
                End If
                Continue For
            End If
            ' A closing block breaks before ")" at the opener's indent plus Lvl(kakkoMae), which
            ' is 0 by default, so ")" lines up with the row holding "(". A ")" with an empty stack
            ' is simply appended.
            If t.Text = ")" AndAlso stk.Count > 0 Then
                Dim p As SqlKakko = stk(stk.Count - 1)
                stk.RemoveAt(stk.Count - 1)
                If p.Kind = 3 Then
                    base = p.Base
                    sect = p.Sect
                    blk = p.Blk
                    Kaigyo(p.OpenIndent + Lvl(kakkoMae))
                End If
                AddTok(i)
                Continue For
            End If

            ' Inside function or no-break parentheses, and for literals, names and operators,
            ' tokens are appended without any keyword handling.
            If ctx = 1 OrElse ctx = 2 OrElse t.Kind = "S"c OrElse t.Kind = "Q"c OrElse t.Kind = "O"c Then
                AddTok(i)
                Continue For
            End If

            '予約語 (関数名は除く)
            Dim mae As Object = fncKeyMatch(tblMae, tk, i)
            Dim ato As Object = fncKeyMatch(tblAto, tk, i)
            Dim u As String = t.Text.ToUpper
            ' A word followed by "(" that matches a function entry loses its keyword status.
            If i + 1 < tk.Count AndAlso tk(i + 1).Text = "(" AndAlso fncTokusyu01(x, t, If(i + 2 < tk.Count, tk(i + 2).Text.ToUpper, "")) >= 0 Then
                mae = Nothing
                ato = Nothing
            End If
            ' The AND that completes BETWEEN … AND is not treated as a keyword, so the range stays
            ' on one line.
            If u = "BETWEEN" Then blnBetween = True
            If u = "AND" AndAlso blnBetween Then
                blnBetween = False
                mae = Nothing
                ato = Nothing
            End If
            ' Inside expression parentheses a comma does not break after itself.
            If u = "," AndAlso ctx = 0 Then ato = Nothing
            Dim nWd As Integer = 1
            Dim strKey As String = u
            For Each p In {mae, ato}
                If p IsNot Nothing Then
                    ' Single "," or ";" words do not count toward nWd, so an entry "END ,"
                    ' consumes only END and the comma is handled as its own token.
                    Dim wds() As String = CType(p, KeyValuePair(Of String(), Integer)).Key.Where(Function(w) Not ",;".Contains(w) OrElse w.Length > 1).ToArray
                    If wds.Length > nWd Then
                        nWd = wds.Length
                        strKey = String.Join(" ", wds)
                    End If
                End If
            Next
            ' Every "… JOIN" form counts as JOIN for its clause and for the no-break settings.
            If strKey.EndsWith(" JOIN") Then strKey = "JOIN"
            ' A SELECT directly after ")" at block level starts at the block base.
            If u = "SELECT" AndAlso iPrev >= 0 AndAlso tk(iPrev).Text = ")" AndAlso ctx = 3 AndAlso cur IsNot Nothing Then
                'WITH の後の SELECT
                Kaigyo(base)
            ElseIf u = "ON" AndAlso B(37) = "1" AndAlso cur IsNot Nothing Then
                Kaigyo(cur.Indent)
            ElseIf mae IsNot Nothing AndAlso cur IsNot Nothing Then
                ' A break-before keyword starts a row at base plus its table width in levels.
                Kaigyo(base + Lvl(CType(mae, KeyValuePair(Of String(), Integer)).Value))
            End If
            ' Connectives do not change sect, so AND/OR/WHEN rows stay in their WHERE, ON or CASE
            ' clause for alignment.
            If (mae IsNot Nothing OrElse ato IsNot Nothing) AndAlso Not {"AND", "OR", "THEN", "ELSE", "WHEN", "END", ",", ";"}.Contains(strKey) Then
                sect = strKey
            End If
            If u = ";" Then sect = ""
            For Each e In tokusyu03
                ' A Tokusyu03 entry also sets sect when it matches this word, or this word and the
                ' next, whether or not a keyword table matched.
                If i + 1 < tk.Count AndAlso (u & " " & tk(i + 1).Text.ToUpper).StartsWith(e) AndAlso e.StartsWith(u) Then sect = e
            Next
            AddTok(i)
            atoPend = -1
            If ato IsNot Nothing Then
                Dim w As Integer = CType(ato, KeyValuePair(Of String(), Integer)).Value
                ' The listed keywords stay on the same line as their first operand when setting 36
                ' (all of them) or their own setting is "1".
                If noKaigyo.ContainsKey(strKey) AndAlso (B(36) = "1" OrElse B(noKaigyo(strKey)) = "1") Then
                    '改行しない。b(34) 予約語を右寄せ
                    If B(34) = "1" AndAlso unit >= 6 AndAlso B(9) <> "1" AndAlso cur.Text = txt(i) AndAlso nWd = 1 AndAlso LenB(strKey) + 1 <= Lvl(w) Then
                        ' Right-aligns a keyword alone at the start of its row. With unit 8 and
                        ' width 8, FROM (4 bytes) is indented base+3, so the text after it starts
                        ' at base+8.
                        cur.Indent = base + Lvl(w) - LenB(strKey) - 1
                    End If
                Else
                    ' The break after the keyword lands at base plus its width in levels. For ON,
                    ' setting 53 adds setting 54 further levels.
                    atoPend = base + Lvl(w)
                    If strKey = "ON" AndAlso B(53) = "1" Then atoPend += CInt(Val(B(54))) * unit
                    ' Only commas that actually break are marked, so the comma-first pass moves
                    ' those alone.
                    If u = "," Then cur.CommaEnd = True
                End If
            End If
            ' For a multi-word keyword, the pending break is applied after its last word has been
            ' consumed.
            skip = nWd - 1
            If skip = 0 AndAlso atoPend >= 0 Then Kaigyo(atoPend)
        Next

        Return fncSeikeiKansei(lines, x, listOf, keyWords, unit)
    End Function

    ''' <summary>
    ''' Index of the Tokusyu01 entry that makes the "(" after word prev a call, or -1.
    ''' </summary>
    Private Function fncTokusyu01(x As XML, prev As SqlToken, strNext As String) As Integer
        If prev.Kind <> "W"c AndAlso prev.Text <> "(" Then Return -1
        Dim u As String = If(prev.Kind = "W"c, prev.Text.ToUpper, "")
        Dim cands() As String = {" " & u & "(" & strNext, " " & u & " (" & strNext, "(" & strNext}
        For i As Integer = 0 To x._TokusyuCount01
            Dim e As String = x._Tokusyu01(i)
            If e = "" OrElse e = "(" Then Continue For
            For Each c In cands
                If c.StartsWith(e) AndAlso (u <> "" OrElse c = cands(2)) Then Return i
            Next
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Position in s of the first of words outside literals and parentheses, or -1.
    ''' </summary>
    Private Function fncTopPos(s As String, words() As String) As Integer
        Dim depth As Integer = 0
        Dim q As Char = Nothing
        For i As Integer = 0 To s.Length - 1
            Dim c As Char = s(i)
            If q <> Nothing Then
                If c = q Then q = Nothing
            ElseIf c = "'"c OrElse c = """"c Then
                q = c
            ElseIf c = "("c Then
                depth += 1
            ElseIf c = ")"c Then
                depth -= 1
            ElseIf depth = 0 Then
                For Each w In words
                    ' "=" inside "<=", ">=" or "!=" and "<" or ">" inside "<=", "<>" or ">=" are
                    ' not matches. Leading spaces of the word are skipped in the result, so " AS "
                    ' in "a AS x" gives 2.
                    If String.Compare(s, i, w, 0, w.Length, True) = 0 AndAlso
                        Not (w = "=" AndAlso i > 0 AndAlso "<>!".IndexOf(s(i - 1)) >= 0) AndAlso
                        Not ((w = "<" OrElse w = ">") AndAlso i + 1 < s.Length AndAlso "=>".IndexOf(s(i + 1)) >= 0) Then Return i + w.Length - w.TrimStart.Length
                Next
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Finishes the formatted lines: INSERT column comments, commas in front, alignments, long
    ''' lines, the full-width mark, then the text with indents and comment column.
    ''' </summary>
    Private Function fncSeikeiKansei(lines As List(Of SqlLine), x As XML, listOf As Dictionary(Of Integer, String), keyWords As HashSet(Of String), unit As Integer) As String
        Dim B As Func(Of Integer, String) = Function(i) x(Global.SQLConvert.XML.BIdx(i))
        Dim Haba As Func(Of String, Integer) = Function(s) LenB(s.Replace(vbTab, Space(unit)))
        ' Removes rows that hold neither SQL nor a comment.
        lines.RemoveAll(Function(ln) ln.Text = "" AndAlso ln.Comment = "")

        'b(14) INSERT：値の行に列名のコメント
        If B(14) = "1" Then
            Dim cols As New List(Of String)
            Dim blkNow As Integer = -1
            Dim n As Integer = 0
            For Each ln In lines
                If ln.Sect = "--" OrElse Not listOf.ContainsKey(ln.Blk) Then Continue For
                If ln.Blk <> blkNow Then
                    blkNow = ln.Blk
                    n = 0
                    If listOf(ln.Blk) = "INTO" Then cols.Clear()
                End If
                If listOf(ln.Blk) = "INTO" Then
                    ' INTO rows supply column names, trailing comma removed. The n-th row of a
                    ' VALUES block then gets "-- name" from the n-th column, unless it already has
                    ' a comment.
                    cols.Add(Trim(ln.Text.TrimEnd(","c)))
                ElseIf listOf(ln.Blk) = "VALUES" AndAlso n < cols.Count AndAlso ln.Comment = "" Then
                    ln.Comment = "-- " & cols(n)
                End If
                n += 1
            Next
        End If

        'b(15) カンマを前に (b(23) 0:パターン1 1:パターン2)
        If B(15) = "1" Then
            For i As Integer = 0 To lines.Count - 2
                ' Moves the comma of each breaking row onto the next row that is not a comment
                ' row.
                If Not (lines(i).CommaEnd AndAlso lines(i).Text.EndsWith(",")) Then Continue For
                Dim j As Integer = i + 1
                While j < lines.Count - 1 AndAlso lines(j).Sect = "--"
                    j += 1
                End While
                lines(i).Text = lines(i).Text.Substring(0, lines(i).Text.Length - 1)
                If B(23) = "1" Then
                    lines(j).Text = ", " & lines(j).Text
                Else
                    ' Pattern 1 moves the row one column left so its text keeps its position;
                    ' pattern 2 adds ", " and keeps the indent.
                    If lines(j).Indent > 0 Then lines(j).Indent -= 1
                    lines(j).Text = "," & lines(j).Text
                End If
            Next
        End If

        '高さ揃え
        Dim Soroe As Action(Of String(), Func(Of String, Integer), Integer) =
            Sub(fam, fnd, cap)
                Dim i As Integer = 0
                While i < lines.Count
                    If Not fam.Contains(lines(i).Sect) Then
                        i += 1
                        Continue While
                    End If
                    Dim j As Integer = i
                    While j < lines.Count AndAlso lines(j).Blk = lines(i).Blk AndAlso (fam.Contains(lines(j).Sect) OrElse lines(j).Sect = "--")
                        j += 1
                    End While
                    Dim pos As New Dictionary(Of Integer, Integer)
                    For k As Integer = i To j - 1
                        Dim p As Integer = If(lines(k).Sect = "--", -1, fnd(lines(k).Text))
                        If p >= 0 Then pos(k) = p
                    Next
                    Dim mx As Integer = 0
                    For Each k In pos.Keys
                        mx = Math.Max(mx, lines(k).Indent + Haba(lines(k).Text.Substring(0, pos(k))))
                    Next
                    For Each k In pos.Keys
                        Dim pad As Integer = mx - lines(k).Indent - Haba(lines(k).Text.Substring(0, pos(k)))
                        ' A positive cap limits the padding, so a row needing more than the cap
                        ' stays out of line.
                        If cap > 0 Then pad = Math.Min(pad, cap)
                        lines(k).Text = lines(k).Text.Insert(pos(k), Space(pad))
                    Next
                    i = j
                End While
            End Sub
        Dim Joken() As String = {"WHERE", "ON", "HAVING"}
        If B(16) = "1" Then Soroe({"SELECT"}, Function(s) fncTopPos(s, {" AS "}), CInt(Val(B(55))))
        If B(17) = "1" Then Soroe({"SET"}, Function(s) fncTopPos(s, {"="}), CInt(Val(B(56))))
        ' WHERE, ON and HAVING rows line up at their first top-level comparison operator or " IS
        ' ".
        If B(30) = "1" Then Soroe(Joken, Function(s) fncTopPos(s, {"<=", ">=", "<>", "!=", "=", "<", ">", " IS "}), CInt(Val(B(57))))
        If B(31) = "1" AndAlso x._ANDFlg(0) = 1 Then
            ' Rows ending in AND or OR pad before that word, so the connectives line up at the
            ' right.
            Soroe(Joken, Function(s) If(s.ToUpper.EndsWith(" AND") OrElse s.ToUpper.EndsWith(" OR"), s.TrimEnd.LastIndexOf(" "), -1), CInt(Val(B(58))))
        End If
        If B(35) = "1" Then
            Soroe({"FROM", "JOIN"}, Function(s)
                                        ' In FROM and JOIN rows the gap between the first two
                                        ' tokens is padded so that aliases line up, unless the
                                        ' first token is a keyword.
                                        Dim m = System.Text.RegularExpressions.Regex.Match(s, "^([^\s(),]+)(\s+)[^\s(),]+")
                                        If Not m.Success OrElse keyWords.Contains(m.Groups(1).Value.ToUpper) Then Return -1
                                        Return m.Groups(2).Index
                                    End Function, CInt(Val(B(59))))
        End If

        'b(40) 長い行は b(41) 桁の手前の空白で改行
        Dim nMax As Integer = CInt(Val(B(41)))
        If B(40) = "1" AndAlso nMax > 0 Then
            For i As Integer = 0 To lines.Count - 1
                Dim ln As SqlLine = lines(i)
                ' Comment rows and rows within the limit are left alone.
                If ln.Sect = "--" OrElse ln.Indent + Haba(ln.Text) <= nMax Then Continue For
                Dim k As Integer = -1
                Dim q As Char = Nothing
                ' Finds the last space outside quotes that still lies before the limit column.
                For p As Integer = 1 To ln.Text.Length - 1
                    If q <> Nothing Then
                        If ln.Text(p) = q Then q = Nothing
                    ElseIf ln.Text(p) = "'"c OrElse ln.Text(p) = """"c Then
                        q = ln.Text(p)
                    ElseIf ln.Text(p) = " "c AndAlso ln.Indent + Haba(ln.Text.Substring(0, p)) < nMax Then
                        k = p
                    End If
                Next
                ' No usable space, or only blank text before it, leaves the row whole.
                If k <= 0 OrElse Trim(ln.Text.Substring(0, k)) = "" Then Continue For
                ' The remainder goes to a new row one level deeper and takes the comment with it.
                lines.Insert(i + 1, New SqlLine With {.Indent = ln.Indent + unit, .Text = ln.Text.Substring(k).Trim, .Comment = ln.Comment, .Sect = ln.Sect, .Blk = ln.Blk})
                ln.Text = ln.Text.Substring(0, k).TrimEnd
                ln.Comment = ""
            Next
        End If

        'b(24) 全角文字のある行に b(25) を付加
        If B(24) = "1" AndAlso B(25) <> "" Then
            For Each ln In lines
                ' A difference between byte length and character length means a full-width
                ' character is present; the mark is added once.
                If LenB(ln.Text & ln.Comment) <> Len(ln.Text & ln.Comment) AndAlso Not ln.Comment.Contains(B(25)) Then
                    ln.Comment = Trim(ln.Comment & " " & B(25))
                End If
            Next
        End If

        Dim col As Integer = CInt(Val(B(10)))
        Dim rows As New List(Of String)
        For Each ln In lines
            ' With tabs, indent 10 at unit 4 becomes two tabs and two spaces.
            Dim s As String = If(B(9) = "1", New String(vbTab, ln.Indent \ unit) & Space(ln.Indent Mod unit), Space(ln.Indent)) & ln.Text
            If ln.Comment <> "" Then
                If ln.Text = "" Then
                    s &= ln.Comment
                ElseIf B(18) = "2" AndAlso Haba(s) < col - 1 Then
                    s &= Space(col - 1 - Haba(s)) & ln.Comment
                Else
                    s &= " " & ln.Comment
                End If
            End If
            ' Trailing whitespace is removed from every row, and the rows are joined with CRLF,
            ' with no final line break.
            rows.Add(s.TrimEnd)
        Next
        Return String.Join(vbCrLf, rows)
    End Function
#End Region
End Class
