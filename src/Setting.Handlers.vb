' Event handlers of the settings dialog keep dependent controls enabled in step with their
' checkboxes, filter keys in numeric boxes, refresh a live SQL preview and copy control state into
' shared values. BSet is the one path from controls to that state: it flattens them into the b
' array, the chkVisible flags and a few text and index fields, mostly as "0"/"1" strings. OK calls
' BSet directly and closes. 保存 and every preview refresh go through XMLSetting, which runs BSet
' and then maps those values into XML slots. ImageShow loads the saved XML, lays the dialog values
' over it and asks the owning SQLConvert form to reformat txtImage; nearly every option change
' calls it. Clicks on many labels feed one counter in Omake, and a click on Label51 toggles
' btnOmake and lblOmake.
Partial Public Class Setting
    Inherits Form

    ''' <summary>
    ''' Copies the dialog into the shared values before closing, so a caller reading them after
    ''' DialogResult.OK sees this dialog's state. Setting DialogResult already hides a modal dialog,
    ''' and Close also covers a modeless show.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        BSet()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every control into b, chkVisible and the text fields (OK, 保存 and the preview).
    ''' </summary>
    Private Sub BSet()

        ' Text boxes are copied verbatim, even when empty or non-numeric; only b(6) and b(55) to
        ' b(59) are normalised below. XMLSetting calls this method, so every preview refresh and
        ' every 保存 also overwrites b, chkVisible and the text fields. They therefore hold the
        ' dialog's values before OK is pressed, and Cancel does not roll them back.
        b(0) = txtWindowW.Text
        b(1) = txtWindowH.Text
        b(2) = txtBtnW.Text
        b(3) = txtBtnH.Text
        b(4) = txtBtnY.Text
        b(5) = txtBtnX.Text
        ' Stored as the inverse of what the user typed: an entry of 80 is kept as "20". An
        ' empty txtOpacity counts as 0.
        b(6) = (100 - Val(txtOpacity.Text)).ToString
        b(7) = txtWindowX.Text
        b(8) = txtWindowY.Text
        ' Each radio pair is stored as a single flag that is "1" only when its second button is
        ' checked, so "0" stands for the first button. b(23), b(28) and b(39) follow the same
        ' rule.
        b(9) = IIf(rbtKihon2.Checked, "1", "0")
        b(10) = txtSpaceSu.Text
        b(12) = IIf(chkBichosei.Checked, "1", "0")
        ' These fields keep raw indexes and texts rather than b strings; XMLSetting later writes
        ' them to fixed XML slots. A ComboBox's SelectedIndex is -1 when no item is selected.
        AddStrSelSelectedIndex = cmbAddStrSel.SelectedIndex
        StrSql04Text = txtStrSql04.Text
        StrSql05Text = txtStrSql05.Text

        PgHensuText = txtPgHensu.Text
        PgHukaMojiText = txtPgHukaMoji.Text

        SqltypeSelectedIndex = cmbSqltype.SelectedIndex
        ' Positions in chkVisible are not the control numbers. Positions 12 to 18 take
        ' chkVisible15 to chkVisible21, 19 and 20 take chkVisible13 and chkVisible14, and 21 takes
        ' chkVisible17_02. XMLSetting maps each position through XML.VisibleIdx, so reordering
        ' these lines changes which saved entry each checkbox lands in.
        chkVisible(0) = IIf(chkVisible01.Checked, "1", "0")
        chkVisible(1) = IIf(chkVisible02.Checked, "1", "0")
        chkVisible(2) = IIf(chkVisible03.Checked, "1", "0")
        chkVisible(3) = IIf(chkVisible04.Checked, "1", "0")
        chkVisible(4) = IIf(chkVisible05.Checked, "1", "0")
        chkVisible(5) = IIf(chkVisible06.Checked, "1", "0")
        chkVisible(6) = IIf(chkVisible07.Checked, "1", "0")
        chkVisible(7) = IIf(chkVisible08.Checked, "1", "0")
        chkVisible(8) = IIf(chkVisible09.Checked, "1", "0")
        chkVisible(9) = IIf(chkVisible10.Checked, "1", "0")
        chkVisible(10) = IIf(chkVisible11.Checked, "1", "0")
        chkVisible(11) = IIf(chkVisible12.Checked, "1", "0")
        chkVisible(12) = IIf(chkVisible15.Checked, "1", "0")
        chkVisible(13) = IIf(chkVisible16.Checked, "1", "0")
        chkVisible(14) = IIf(chkVisible17.Checked, "1", "0")
        chkVisible(15) = IIf(chkVisible18.Checked, "1", "0")
        chkVisible(16) = IIf(chkVisible19.Checked, "1", "0")
        chkVisible(17) = IIf(chkVisible20.Checked, "1", "0")
        chkVisible(18) = IIf(chkVisible21.Checked, "1", "0")
        chkVisible(19) = IIf(chkVisible13.Checked, "1", "0")
        chkVisible(20) = IIf(chkVisible14.Checked, "1", "0")
        chkVisible(21) = IIf(chkVisible17_02.Checked, "1", "0")


        b(13) = "" 'str01
        b(14) = IIf(chkInsert.Checked, "1", "0")
        b(15) = IIf(chkKanma.Checked, "1", "0")
        b(16) = IIf(chkAs.Checked, "1", "0")
        b(17) = IIf(chkUpdate.Checked, "1", "0")


        ' Select Case True takes the first checked button. If none of the three is checked, b(18)
        ' keeps whatever it held before this call.
        Select Case True
            Case rbtComent1.Checked
                b(18) = "0"
            Case rbtComent2.Checked
                b(18) = "1"
            Case rbtComent3.Checked
                b(18) = "2"
        End Select

        b(19) = txtBtnShowName1.Text
        b(20) = txtBtnShowName2.Text
        ' The Integer index is stored as it is and is -1 when no item is selected.
        b(21) = cmbWinColor.SelectedIndex
        b(22) = IIf(chkKanryo.Checked, "1", "0")
        b(23) = IIf(rbtPt2.Checked, "1", "0")
        b(24) = IIf(chkZenkaku.Checked, "1", "0")
        b(25) = txtZenkaku.Text
        b(26) = IIf(chkSyoto.Checked, "1", "0")
        b(27) = txtSyoto.Text
        b(28) = IIf(rbtYoyakugo2.Checked, "1", "0")
        b(29) = IIf(chkDbl.Checked, "1", "0")
        b(30) = IIf(chkHikakuTakasa.Checked, "1", "0")
        b(31) = IIf(chkAndOrTakasa.Checked, "1", "0")
        b(32) = IIf(chkBichosei2.Checked, "1", "0")
        b(33) = txtIndexSu.Text
        b(34) = IIf(chkMigisoroe.Checked, "1", "0")
        b(35) = IIf(chkHyoName.Checked, "1", "0")
        b(36) = IIf(chkYoyakuKaigyo.Checked, "1", "0")
        b(37) = IIf(chkOnCrlf.Checked, "1", "0")
        b(38) = IIf(chkKakkoSage.Checked, "1", "0")
        b(39) = IIf(rbtKakkoALL.Checked, "1", "0")
        b(40) = IIf(chkLngSQL.Checked, "1", "0")
        b(41) = txtLngSQL.Text
        b(42) = IIf(chkEndTento.Checked, "1", "0")
        b(43) = IIf(chkYoyakuKaigyo01.Checked, "1", "0")
        b(44) = IIf(chkYoyakuKaigyo02.Checked, "1", "0")
        b(45) = IIf(chkYoyakuKaigyo03.Checked, "1", "0")
        b(46) = IIf(chkYoyakuKaigyo04.Checked, "1", "0")
        b(47) = IIf(chkYoyakuKaigyo05.Checked, "1", "0")
        b(48) = IIf(chkYoyakuKaigyo06.Checked, "1", "0")
        b(49) = IIf(chkYoyakuKaigyo07.Checked, "1", "0")
        b(50) = IIf(chkYoyakuKaigyo08.Checked, "1", "0")
        b(51) = IIf(chkYoyakuKaigyo09.Checked, "1", "0")
        b(52) = IIf(chkYoyakuKaigyo10.Checked, "1", "0")
        b(53) = IIf(chkOnSpace.Checked, "1", "0")
        b(54) = txtOnSpace.Text

        ' IsNumeric accepts text such as "-5" or "3.5", and that text is kept verbatim; empty or
        ' non-numeric text becomes "0". The same rule holds for b(56) to b(59).
        If IsNumeric(txtMaxAs.Text) = True Then
            b(55) = txtMaxAs.Text
        Else
            b(55) = "0"
        End If

        If IsNumeric(txtMaxUpdate.Text) = True Then
            b(56) = txtMaxUpdate.Text
        Else
            b(56) = "0"
        End If

        If IsNumeric(txtMaxHikaku.Text) = True Then
            b(57) = txtMaxHikaku.Text
        Else
            b(57) = "0"
        End If

        If IsNumeric(txtMaxAnd.Text) = True Then
            b(58) = txtMaxAnd.Text
        Else
            b(58) = "0"
        End If

        If IsNumeric(txtMaxHyo.Text) = True Then
            b(59) = txtMaxHyo.Text
        Else
            b(59) = "0"
        End If

        ' b(60) takes the eleventh box of the chkYoyakuKaigyo group, while boxes 01 to 10 fill
        ' b(43) to b(52).
        b(60) = IIf(chkYoyakuKaigyo11.Checked, "1", "0")
    End Sub

    ''' <summary>
    ''' Closes without calling BSet and returns DialogResult.No to the caller. Values that an
    ''' earlier preview refresh already copied into b stay as they are.
    ''' </summary>
    Private Sub btnCansel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCansel.Click
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The new XML is not loaded before XMLSetting fills it, so any slot XMLSetting does not
        ' write is saved with whatever a freshly constructed XML holds; ImageShow calls Load first
        ' instead. The dialog stays open and DialogResult is not set.
        Dim xmlData As XML = New XML

        XMLSetting(xmlData)
        xmlData.Save()
        MsgBox("設定を保存しました。", MsgBoxStyle.Information, "確認")

    End Sub

    ''' <summary>
    ''' Rewrites numeric text in plain Long form: pasted " 007" becomes "7", and "2.5" becomes "2"
    ''' because CLng rounds halves to even. Non-numeric text is left alone, and a number beyond the
    ''' Long range makes CLng throw OverflowException. When the text really changes, TextChanged
    ''' fires and the preview refreshes.
    ''' </summary>
    Private Sub txtSpaceSu_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtSpaceSu.LostFocus

        If IsNumeric(txtSpaceSu.Text) = True Then
            sender.Text = CLng(sender.Text)
        End If

    End Sub


    ''' <summary>
    ''' Process.Start with a URL string hands it to the shell, which opens the page in the default
    ''' browser.
    ''' </summary>
    Private Sub btnBar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBar.Click

        Process.Start("http://www.sample-home.example/")

    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click

        Process.Start("http://www.sample-home.example/help.htm")

    End Sub


    ''' <summary>
    ''' Enabling follows the check state only. b(23) still records rbtPt2 while the pair is
    ''' disabled.
    ''' </summary>
    Private Sub chkKanma_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkKanma.CheckedChanged
        If chkKanma.Checked = True Then
            rbtPt1.Enabled = True
            rbtPt2.Enabled = True

        Else
            rbtPt1.Enabled = False
            rbtPt2.Enabled = False
        End If
        ImageShow()
    End Sub

    Private Sub chkZenkaku_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkZenkaku.CheckedChanged

        ' A disabled txtZenkaku keeps its text, and BSet copies it into b(25) either way.
        If chkZenkaku.Checked = True Then
            txtZenkaku.Enabled = True
        Else
            txtZenkaku.Enabled = False
        End If
        ImageShow()

    End Sub

    Private Sub chkSyoto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSyoto.CheckedChanged


        ' This handler only enables txtSyoto and does not call ImageShow. b(27) takes txtSyoto's
        ' text whether or not the box is enabled.
        If chkSyoto.Checked = True Then
            txtSyoto.Enabled = True

        Else
            txtSyoto.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The three rbtComent handlers all test rbtComent3. Checking one button raises CheckedChanged
    ''' on both the button losing the check and the one gaining it, so each switch runs this test
    ''' and ImageShow twice. txtSpaceSu ends up enabled only while rbtComent3 is checked.
    ''' </summary>
    Private Sub rbtComent3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtComent3.CheckedChanged

        If rbtComent3.Checked = True Then
            txtSpaceSu.Enabled = True
        Else
            txtSpaceSu.Enabled = False
        End If

        ImageShow()
    End Sub

    Private Sub rbtComent1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtComent1.CheckedChanged

        If rbtComent3.Checked = True Then
            txtSpaceSu.Enabled = True
        Else
            txtSpaceSu.Enabled = False
        End If

        ImageShow()
    End Sub

    Private Sub rbtComent2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtComent2.CheckedChanged

        If rbtComent3.Checked = True Then
            txtSpaceSu.Enabled = True
        Else
            txtSpaceSu.Enabled = False
        End If

        ImageShow()
    End Sub


    ''' <summary>
    ''' Click is raised before MouseClick, so when a click on Label51 is the tenth one counted by
    ''' Omake, the mark it sets is cleared here at once. The toggle runs on every mouse click on
    ''' Label51, whether or not the mark is showing.
    ''' </summary>
    Private Sub Label51_MouseClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label51.MouseClick
        Label51.Text = ""

        If btnOmake.Visible = True Then
            btnOmake.Visible = False
            lblOmake.Visible = False
        Else
            btnOmake.Visible = True
            lblOmake.Visible = True

        End If

    End Sub

    Private Sub btnOmake_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOmake.Click
        MsgBox("おまけは、なくなりました。。")


    End Sub

    Private Sub Omake()
        ' Every tenth click on a label shows a mark in Label51; clicking it toggles おまけ.
        intClickCnt += 1
        ' Mod 10 is 0 on counts 10, 20, 30 and so on. The count is never reset, so after Label51
        ' is cleared the mark returns only at the next multiple of ten.
        If intClickCnt Mod 10 = 0 Then Label51.Text = "？"
    End Sub

    Private Sub Label51_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label51.Click
        Omake()
    End Sub

    Private Sub Label95_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label95.Click
        Omake()

    End Sub

    Private Sub Label41_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label41.Click
        Omake()

    End Sub

    Private Sub Label37_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label37.Click
        Omake()

    End Sub

    Private Sub Label38_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label38.Click
        Omake()

    End Sub

    Private Sub Label39_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label39.Click
        Omake()

    End Sub

    Private Sub Label40_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label40.Click
        Omake()

    End Sub

    ''' <summary>
    ''' One handler serves Label42 and Label118, so clicks on either add to the same count; Label55
    ''' and Label120 share a handler the same way.
    ''' </summary>
    Private Sub Label42_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label42.Click, Label118.Click
        Omake()

    End Sub

    Private Sub Label43_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label43.Click
        Omake()

    End Sub

    Private Sub Label45_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label45.Click
        Omake()

    End Sub

    Private Sub Label46_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label46.Click
        Omake()

    End Sub

    Private Sub Label47_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label47.Click
        Omake()

    End Sub

    Private Sub Label44_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label44.Click
        Omake()

    End Sub

    Private Sub Label103_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label103.Click
        Omake()

    End Sub

    Private Sub Label104_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label104.Click
        Omake()

    End Sub

    Private Sub Label132_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label132.Click
        Omake()

    End Sub

    Private Sub Label138_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label138.Click
        Omake()

    End Sub

    Private Sub Label106_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label106.Click
        Omake()

    End Sub

    Private Sub Label54_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label54.Click
        Omake()

    End Sub

    Private Sub Label58_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label58.Click
        Omake()

    End Sub

    Private Sub Label57_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label57.Click
        Omake()

    End Sub

    Private Sub Label56_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label56.Click
        Omake()

    End Sub

    Private Sub Label55_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label55.Click, Label120.Click
        Omake()

    End Sub

    Private Sub Label53_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label53.Click
        Omake()

    End Sub

    Private Sub Label52_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label52.Click
        Omake()

    End Sub

    Private Sub Label49_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label49.Click
        Omake()

    End Sub

    Private Sub Label50_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label50.Click
        Omake()

    End Sub

    Private Sub Label48_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label48.Click
        Omake()

    End Sub

    Private Sub Label105_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label105.Click
        Omake()

    End Sub

    Private Sub Label131_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label131.Click
        Omake()

    End Sub

    Private Sub Label137_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label137.Click
        Omake()

    End Sub

    Private Sub lblVer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblVer.Click
        Omake()
    End Sub


    Private Sub lblCopyright_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblCopyright.Click
        Omake()
    End Sub
    Private Sub lblCompanyName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblCompanyName.Click
        Omake()
    End Sub

    Private Sub Label115_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label115.Click
        Omake()
    End Sub

    Private Sub Label116_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label116.Click
        Omake()
    End Sub

    Private Sub Label151_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label151.Click
        Omake()
    End Sub

    Private Sub lblOmake_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblOmake.Click
        Omake()
    End Sub

    Private Sub txtIndexSu_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtIndexSu.LostFocus
        If IsNumeric(txtIndexSu.Text) = True Then
            sender.Text = CLng(sender.Text)
        End If

    End Sub

    ''' <summary>
    ''' SuppressKeyPress also drops the matching KeyPress, so a blocked key never reaches the text.
    ''' The other numeric boxes below use the same filter.
    ''' </summary>
    Private Sub txtSpaceSu_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpaceSu.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtIndexSu_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIndexSu.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub txtWindowX_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWindowX.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtWindowH_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWindowH.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtBtnX_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBtnX.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtBtnH_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBtnH.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtWindowY_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWindowY.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtWindowW_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWindowW.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtBtnY_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBtnY.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtBtnW_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBtnW.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtOpacity_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOpacity.KeyDown
        If KeyChek(e.KeyCode) = True Then
            e.SuppressKeyPress = True
        End If
    End Sub


    ''' <summary>
    ''' Returns True for keys that should be blocked. Allowed keys are keypad digits, arrow keys,
    ''' top-row digits, Backspace and Delete.
    ''' </summary>
    Public Function KeyChek(ByVal KeyCode As Integer) As Boolean
        ' VB's And binds tighter than Or, so the ElseIf reads as (D0 to D9) Or Back Or Delete.
        ' Keys.Left to Keys.Down are adjacent in the Keys enum and cover the four arrows. KeyCode
        ' carries no modifier bits, so Shift with a top-row digit still passes and types its
        ' symbol. Minus, period, Home, End and letters are blocked; Keys.A, for example, returns
        ' True.
        If (KeyCode >= Keys.NumPad0 And KeyCode <= Keys.NumPad9) Or ((KeyCode >= Keys.Left And KeyCode <= Keys.Down)) Then
            Return False
        ElseIf KeyCode >= Keys.D0 And KeyCode <= Keys.D9 Or KeyCode = Keys.Back Or KeyCode = Keys.Delete Then
            'ＢｓとDelキー用
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The rbtKakko pair can be edited only while chkKakkoSage is checked. b(39) still records
    ''' rbtKakkoALL either way.
    ''' </summary>
    Private Sub chkKakkoSage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkKakkoSage.CheckedChanged


        If chkKakkoSage.Checked = True Then
            rbtKakkoALL.Enabled = True
            rbtKakkoRen.Enabled = True
        Else
            rbtKakkoALL.Enabled = False
            rbtKakkoRen.Enabled = False
        End If
        ImageShow()
    End Sub

    Private Sub chkLngSQL_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLngSQL.CheckedChanged

        If chkLngSQL.Checked = True Then
            txtLngSQL.Enabled = True
        Else
            txtLngSQL.Enabled = False
        End If

        ImageShow()
    End Sub

    ''' <summary>
    ''' This toggle works the other way round: checking chkYoyakuKaigyo disables the eleven boxes
    ''' chkYoyakuKaigyo01 to 11, and clearing it enables them. Their check states are untouched, so
    ''' BSet keeps writing b(43) to b(52) and b(60) from them while they are disabled.
    ''' </summary>
    Private Sub chkYoyakuKaigyo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo.CheckedChanged

        If chkYoyakuKaigyo.Checked = True Then
            chkYoyakuKaigyo01.Enabled = False
            chkYoyakuKaigyo02.Enabled = False
            chkYoyakuKaigyo03.Enabled = False
            chkYoyakuKaigyo04.Enabled = False
            chkYoyakuKaigyo05.Enabled = False
            chkYoyakuKaigyo06.Enabled = False
            chkYoyakuKaigyo07.Enabled = False
            chkYoyakuKaigyo08.Enabled = False
            chkYoyakuKaigyo09.Enabled = False
            chkYoyakuKaigyo10.Enabled = False
            chkYoyakuKaigyo11.Enabled = False

        Else
            chkYoyakuKaigyo01.Enabled = True
            chkYoyakuKaigyo02.Enabled = True
            chkYoyakuKaigyo03.Enabled = True
            chkYoyakuKaigyo04.Enabled = True
            chkYoyakuKaigyo05.Enabled = True
            chkYoyakuKaigyo06.Enabled = True
            chkYoyakuKaigyo07.Enabled = True
            chkYoyakuKaigyo08.Enabled = True
            chkYoyakuKaigyo09.Enabled = True
            chkYoyakuKaigyo10.Enabled = True
            chkYoyakuKaigyo11.Enabled = True

        End If
        ImageShow()
    End Sub

    Private Sub chkOnSpace_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkOnSpace.CheckedChanged

        If chkOnSpace.Checked = True Then
            txtOnSpace.Enabled = True

        Else
            txtOnSpace.Enabled = False
        End If

        ImageShow()
    End Sub

    ''' <summary>
    ''' The new index reaches XML.Init through ImageShow, so the preview is reformatted under the
    ''' newly chosen type.
    ''' </summary>
    Private Sub cmbSqltype_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSqltype.SelectedIndexChanged
        ImageShow()
    End Sub

    Private Sub rbtKihon1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtKihon1.CheckedChanged
        ImageShow()
    End Sub

    Private Sub rbtKihon2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtKihon2.CheckedChanged
        ImageShow()
    End Sub

    Private Sub rbtYoyakugo1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtYoyakugo1.CheckedChanged
        ImageShow()
    End Sub

    Private Sub rbtYoyakugo2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtYoyakugo2.CheckedChanged
        ImageShow()
    End Sub

    Private Sub chkInsert_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkInsert.CheckedChanged
        ImageShow()
    End Sub

    Private Sub rbtPt1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtPt1.CheckedChanged
        ImageShow()
    End Sub

    Private Sub rbtPt2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtPt2.CheckedChanged
        ImageShow()
    End Sub

    Private Sub chkDbl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDbl.CheckedChanged
        ImageShow()
    End Sub

    Private Sub chkBichosei_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBichosei.CheckedChanged
        ImageShow()
    End Sub

    Private Sub chkBichosei2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBichosei2.CheckedChanged
        ImageShow()
    End Sub

    Private Sub chkAs_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAs.CheckedChanged

        If chkAs.Checked = True Then
            txtMaxAs.Enabled = True

        Else
            txtMaxAs.Enabled = False
        End If

        ImageShow()

    End Sub

    Private Sub chkUpdate_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUpdate.CheckedChanged

        If chkUpdate.Checked = True Then
            txtMaxUpdate.Enabled = True
        Else
            txtMaxUpdate.Enabled = False
        End If

        ImageShow()

    End Sub

    Private Sub chkHikakuTakasa_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkHikakuTakasa.CheckedChanged
        If chkHikakuTakasa.Checked = True Then
            txtMaxHikaku.Enabled = True

        Else
            txtMaxHikaku.Enabled = False
        End If
        ImageShow()
    End Sub

    Private Sub chkAndOrTakasa_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAndOrTakasa.CheckedChanged

        If chkAndOrTakasa.Checked = True Then
            txtMaxAnd.Enabled = True
        Else
            txtMaxAnd.Enabled = False
        End If

        ImageShow()

    End Sub

    Private Sub chkHyoName_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkHyoName.CheckedChanged

        If chkHyoName.Checked = True Then
            txtMaxHyo.Enabled = True

        Else
            txtMaxHyo.Enabled = False
        End If

        ImageShow()
    End Sub

    Private Sub chkMigisoroe_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMigisoroe.CheckedChanged
        ImageShow()
    End Sub

    Private Sub chkYoyakuKaigyo01_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo01.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo02_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo02.CheckedChanged
        ImageShow()

    End Sub
    Private Sub chkYoyakuKaigyo03_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo03.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo04_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo04.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo05_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo05.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo06_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo06.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo07_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo07.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo08_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo08.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkYoyakuKaigyo09_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo09.CheckedChanged
        ImageShow()

    End Sub

    ''' <summary>
    ''' This handler also serves chkYoyakuKaigyo11, so both boxes refresh the preview through this
    ''' one method.
    ''' </summary>
    Private Sub chkYoyakuKaigyo10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkYoyakuKaigyo10.CheckedChanged, chkYoyakuKaigyo11.CheckedChanged
        ImageShow()

    End Sub

    Private Sub chkOnCrlf_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkOnCrlf.CheckedChanged
        ImageShow()
    End Sub


    Private Sub rbtKakkoALL_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtKakkoALL.CheckedChanged

        ImageShow()

    End Sub

    Private Sub rbtKakkoRen_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtKakkoRen.CheckedChanged
        ImageShow()
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, and these boxes are not key-filtered, so the preview
    ''' is reformatted once per character typed.
    ''' </summary>
    Private Sub txtOnSpace_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtOnSpace.TextChanged
        ImageShow()
    End Sub

    Private Sub txtLngSQL_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtLngSQL.TextChanged
        ImageShow()
    End Sub

    Private Sub txtIndexSu_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtIndexSu.TextChanged
        ImageShow()
    End Sub

    Private Sub txtSpaceSu_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSpaceSu.TextChanged
        ImageShow()
    End Sub

    ''' <summary>
    ''' Filling txtImage with the sample lets ImageShow's empty-text guard pass again, so later
    ''' option changes refresh the preview.
    ''' </summary>
    Private Sub btnImageclr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImageclr.Click
        ImageClr()
    End Sub

    ''' <summary>
    ''' Writes every dialog value into xmlData at its Setting.xml index (all 88 entries).
    ''' </summary>
    Public Sub XMLSetting(xmlData As XML)
        ' BSet runs first so that b, chkVisible and the text fields match the controls at this
        ' moment.
        BSet()
        For i As Integer = 0 To UBound(b)
            ' b index i goes to slot XML.BIdx(i), and a negative slot means that b entry is not
            ' written at all.
            If XML.BIdx(i) >= 0 Then xmlData(XML.BIdx(i)) = b(i)
        Next
        ' Every chkVisible position is written without a check, so XML.VisibleIdx needs a valid
        ' slot for each position from 0 to UBound(chkVisible).
        For i As Integer = 0 To UBound(chkVisible)
            xmlData(XML.VisibleIdx(i)) = chkVisible(i)
        Next
        ' These fixed slots are written after both loops, so they win over any BIdx or VisibleIdx
        ' entry that also points at 9 or 12 to 16. Indexes are stored as text:
        ' SqltypeSelectedIndex 2 becomes "2", and nothing selected becomes "-1".
        xmlData(9) = StrSql05Text
        xmlData(12) = SqltypeSelectedIndex.ToString
        xmlData(13) = AddStrSelSelectedIndex.ToString
        xmlData(14) = StrSql04Text
        xmlData(15) = PgHensuText
        xmlData(16) = PgHukaMojiText
    End Sub

    ''' <summary>
    ''' Puts the sample statement of the preview into txtImage.
    ''' </summary>
    Private Sub ImageClr()
        ' The sample holds a join, a subquery, bracketed AND/OR, aliases with and without AS,
        ' aggregates and a trailing full-width comment, all on one unbroken line.
        txtImage.Text = "select a.id, a.nm as name, count(*) cnt, sum(b.total * 2) as total " &
            "from users a inner join orders b on a.id = b.user_id " &
            "where a.flag = '1' and (b.total >= 100 or b.kind = 'X') " &
            "and a.id in (select c.id from members c where c.nm like 'A%') " &
            "group by a.id, a.nm order by a.id -- 全角のコメント"
    End Sub

    ''' <summary>
    ''' Formats the preview with the values now in the dialog, as SQL整形 does.
    ''' </summary>
    Private Sub ImageShow()
        ' txtImage stays empty until Setting_Load has filled every control.
        If txtImage.Text = "" Then Exit Sub
        ' Saved settings are loaded first and the dialog's values are laid over them through
        ' XMLSetting, so slots the dialog does not cover keep their saved values. Init then gets
        ' the SQL type from cmbSqltype. Any failure, including an Owner that is Nothing or is not
        ' a SQLConvert, is swallowed by the empty Catch and leaves the preview unchanged.
        Try
            Dim xmlData As New XML
            xmlData.Load()
            XMLSetting(xmlData)
            xmlData.Init(cmbSqltype.SelectedIndex)
            ' The current preview text is the input, so each refresh reformats the previous result
            ' rather than the sample; btnImageclr puts the sample back.
            txtImage.Text = CType(Owner, SQLConvert).SqlSeikei(txtImage.Text, xmlData, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnImageShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImageShow.Click
        ImageShow()
    End Sub

    ''' <summary>
    ''' Ctrl+A selects the whole preview.
    ''' </summary>
    Private Sub txtImage_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtImage.KeyDown
        ' SuppressKeyPress keeps the keystroke from reaching the box as a character, since Ctrl+A
        ' otherwise produces a control character.
        If e.Control AndAlso e.KeyCode = Keys.A Then
            txtImage.SelectAll()
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
