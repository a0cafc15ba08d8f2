' Fills the Setting form's controls from values read out of b, chkVisible and several scalar
' fields when the form loads, and offers a reset button that writes fixed defaults into the same
' controls. Load works in order: it first assigns each checkbox, radio pair and text box, then
' enables or disables dependent inputs from those loaded check states, then calls ImageClr and
' ImageShow, and finally focuses OK. The reset handler changes only the controls and never writes
' to b, chkVisible or the scalar fields.
Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each flag in b is compared with the string "1" (or "0" for radio pairs), so an empty or
    ''' unexpected entry falls into the unchecked or the Else branch rather than failing.
    ''' </summary>
    Private Sub Setting_Load(sender As Object, e As EventArgs) Handles Me.Load

        cmbAddStrSel.SelectedIndex = AddStrSelSelectedIndex
        txtStrSql04.Text = StrSql04Text
        txtStrSql05.Text = StrSql05Text
        txtPgHensu.Text = PgHensuText
        txtPgHukaMoji.Text = PgHukaMojiText
        cmbSqltype.SelectedIndex = SqltypeSelectedIndex

        ' Any value other than "0", including an empty string, selects the second radio button.
        If b(9) = "0" Then
            rbtKihon1.Checked = True
            rbtKihon2.Checked = False
        Else
            rbtKihon1.Checked = False
            rbtKihon2.Checked = True
        End If
        txtSpaceSu.Text = b(10)

        ' The b indexes do not follow the order of the fields: window X and Y come from 7 and 8,
        ' size from 0 and 1, and button Y comes before button X (4, then 5).
        txtWindowX.Text = b(7)
        txtWindowY.Text = b(8)
        txtWindowW.Text = b(0)
        txtWindowH.Text = b(1)
        txtBtnW.Text = b(2)
        txtBtnH.Text = b(3)
        txtBtnX.Text = b(5)
        txtBtnY.Text = b(4)
        ' The opacity box shows the complement of b(6), so b(6) = "80" displays "20"; CInt throws
        ' if b(6) is empty or not numeric.
        txtOpacity.Text = (100 - CInt(b(6))).ToString

        ' chkVisible indexes are not in control-number order: checkboxes 15 to 21 take indexes 12
        ' to 18, 13 and 14 take 19 and 20, and 17_02 takes 21.
        chkVisible01.Checked = IIf(chkVisible(0) = "1", True, False)
        chkVisible02.Checked = IIf(chkVisible(1) = "1", True, False)
        chkVisible03.Checked = IIf(chkVisible(2) = "1", True, False)
        chkVisible04.Checked = IIf(chkVisible(3) = "1", True, False)
        chkVisible05.Checked = IIf(chkVisible(4) = "1", True, False)
        chkVisible06.Checked = IIf(chkVisible(5) = "1", True, False)
        chkVisible07.Checked = IIf(chkVisible(6) = "1", True, False)
        chkVisible08.Checked = IIf(chkVisible(7) = "1", True, False)
        chkVisible09.Checked = IIf(chkVisible(8) = "1", True, False)
        chkVisible10.Checked = IIf(chkVisible(9) = "1", True, False)
        chkVisible11.Checked = IIf(chkVisible(10) = "1", True, False)
        chkVisible12.Checked = IIf(chkVisible(11) = "1", True, False)
        chkVisible15.Checked = IIf(chkVisible(12) = "1", True, False)
        chkVisible16.Checked = IIf(chkVisible(13) = "1", True, False)
        chkVisible17.Checked = IIf(chkVisible(14) = "1", True, False)
        chkVisible18.Checked = IIf(chkVisible(15) = "1", True, False)
        chkVisible19.Checked = IIf(chkVisible(16) = "1", True, False)
        chkVisible20.Checked = IIf(chkVisible(17) = "1", True, False)
        chkVisible21.Checked = IIf(chkVisible(18) = "1", True, False)
        chkBichosei.Checked = IIf(b(12) = "1", True, False)
        chkVisible13.Checked = IIf(chkVisible(19) = "1", True, False)
        chkVisible14.Checked = IIf(chkVisible(20) = "1", True, False)
        chkVisible17_02.Checked = IIf(chkVisible(21) = "1", True, False)

        chkInsert.Checked = IIf(b(14) = "1", True, False)
        chkKanma.Checked = IIf(b(15) = "1", True, False)
        chkAs.Checked = IIf(b(16) = "1", True, False)
        chkUpdate.Checked = IIf(b(17) = "1", True, False)

        ' Only "0", "1" and "2" are handled; any other value leaves the three radio buttons and
        ' txtSpaceSu as they already were. The space-count box is editable only with the third
        ' comment style.
        Select Case b(18)
            Case "0"
                rbtComent1.Checked = True
                rbtComent2.Checked = False
                rbtComent3.Checked = False
                txtSpaceSu.Enabled = False
            Case "1"
                rbtComent1.Checked = False
                rbtComent2.Checked = True
                rbtComent3.Checked = False
                txtSpaceSu.Enabled = False
            Case "2"
                rbtComent1.Checked = False
                rbtComent2.Checked = False
                rbtComent3.Checked = True
                txtSpaceSu.Enabled = True
        End Select

        txtBtnShowName1.Text = b(19)
        txtBtnShowName2.Text = b(20)
        ' An empty b(21) maps to index 0; otherwise the string is implicitly converted to an
        ' integer, e.g. "2" selects the third colour, and a non-numeric value throws.
        cmbWinColor.SelectedIndex = IIf(b(21) = "", 0, b(21))

        chkKanryo.Checked = IIf(b(22) = "1", True, False)


        If b(23) = "0" Then
            rbtPt1.Checked = True
            rbtPt2.Checked = False
        Else
            rbtPt1.Checked = False
            rbtPt2.Checked = True
        End If

        chkZenkaku.Checked = IIf(b(24) = "1", True, False)
        txtZenkaku.Text = b(25)
        chkSyoto.Checked = IIf(b(26) = "1", True, False)
        txtSyoto.Text = b(27)

        If b(28) = "0" Then
            rbtYoyakugo1.Checked = True
            rbtYoyakugo2.Checked = False
        Else
            rbtYoyakugo1.Checked = False
            rbtYoyakugo2.Checked = True
        End If
        chkDbl.Checked = IIf(b(29) = "1", True, False)

        ' Enablement runs after the checkbox values are assigned, so it reflects the loaded state;
        ' the separator options are usable only when chkKanma is checked.
        If chkKanma.Checked = True Then
            rbtPt1.Enabled = True
            rbtPt2.Enabled = True
        Else
            rbtPt1.Enabled = False
            rbtPt2.Enabled = False
        End If

        ' Each text box tied to a checkbox is editable only while that checkbox is checked.
        If chkZenkaku.Checked Then
            txtZenkaku.Enabled = True
        Else
            txtZenkaku.Enabled = False
        End If

        If chkSyoto.Checked Then
            txtSyoto.Enabled = True
        Else
            txtSyoto.Enabled = False
        End If


        chkHikakuTakasa.Checked = IIf(b(30) = "1", True, False)
        chkAndOrTakasa.Checked = IIf(b(31) = "1", True, False)
        chkBichosei2.Checked = IIf(b(32) = "1", True, False)
        txtIndexSu.Text = b(33)
        chkMigisoroe.Checked = IIf(b(34) = "1", True, False)
        chkHyoName.Checked = IIf(b(35) = "1", True, False)
        chkYoyakuKaigyo.Checked = IIf(b(36) = "1", True, False)
        chkOnCrlf.Checked = IIf(b(37) = "1", True, False)
        chkKakkoSage.Checked = IIf(b(38) = "1", True, False)
        ' The two bracket options are only usable with chkKakkoSage checked, but which one is
        ' selected is still loaded from b(39) either way, with anything other than "1" choosing
        ' rbtKakkoRen.
        If chkKakkoSage.Checked = True Then
            rbtKakkoALL.Enabled = True
            rbtKakkoRen.Enabled = True
        Else
            rbtKakkoALL.Enabled = False
            rbtKakkoRen.Enabled = False
        End If

        If b(39) = "1" Then
            rbtKakkoALL.Checked = True
            rbtKakkoRen.Checked = False
        Else
            rbtKakkoALL.Checked = False
            rbtKakkoRen.Checked = True
        End If

        chkLngSQL.Checked = IIf(b(40) = "1", True, False)
        If chkLngSQL.Checked = True Then
            txtLngSQL.Enabled = True
        Else
            txtLngSQL.Enabled = False
        End If
        ' The length text is filled even while its box is disabled, so re-enabling the checkbox
        ' shows the stored value.
        txtLngSQL.Text = b(41)

        chkEndTento.Checked = IIf(b(42) = "1", True, False)

        ' Indexes 43 to 52 map one-to-one onto the ten numbered line-break checkboxes; the
        ' eleventh comes from b(60) further down.
        If b(43) = "1" Then
            chkYoyakuKaigyo01.Checked = True
        Else
            chkYoyakuKaigyo01.Checked = False
        End If
        If b(44) = "1" Then
            chkYoyakuKaigyo02.Checked = True
        Else
            chkYoyakuKaigyo02.Checked = False
        End If
        If b(45) = "1" Then
            chkYoyakuKaigyo03.Checked = True
        Else
            chkYoyakuKaigyo03.Checked = False
        End If
        If b(46) = "1" Then
            chkYoyakuKaigyo04.Checked = True
        Else
            chkYoyakuKaigyo04.Checked = False
        End If
        If b(47) = "1" Then
            chkYoyakuKaigyo05.Checked = True
        Else
            chkYoyakuKaigyo05.Checked = False
        End If

        If b(48) = "1" Then
            chkYoyakuKaigyo06.Checked = True
        Else
            chkYoyakuKaigyo06.Checked = False
        End If
        If b(49) = "1" Then
            chkYoyakuKaigyo07.Checked = True
        Else
            chkYoyakuKaigyo07.Checked = False
        End If
        If b(50) = "1" Then
            chkYoyakuKaigyo08.Checked = True
        Else
            chkYoyakuKaigyo08.Checked = False
        End If

        If b(51) = "1" Then
            chkYoyakuKaigyo09.Checked = True
        Else
            chkYoyakuKaigyo09.Checked = False
        End If
        If b(52) = "1" Then
            chkYoyakuKaigyo10.Checked = True
        Else
            chkYoyakuKaigyo10.Checked = False
        End If

        chkOnSpace.Checked = IIf(b(53) = "1", True, False)
        txtOnSpace.Text = b(54)
        ' Reads b(53) directly rather than the checkbox, which gives the same result because the
        ' checkbox was set from that value just above.
        If b(53) = "1" Then
            txtOnSpace.Enabled = True
        Else
            txtOnSpace.Enabled = False
        End If

        ' All five limit boxes are filled from b(55) to b(59) before their enablement is decided,
        ' so a disabled box still shows its stored limit.
        txtMaxAs.Text = b(55)
        txtMaxUpdate.Text = b(56)
        txtMaxHikaku.Text = b(57)
        txtMaxAnd.Text = b(58)
        txtMaxHyo.Text = b(59)

        If b(60) = "1" Then
            chkYoyakuKaigyo11.Checked = True
        Else
            chkYoyakuKaigyo11.Checked = False
        End If

        ' Each limit box is tied to its option checkbox: AS, UPDATE, comparison, AND/OR and table
        ' name in that order.
        If chkAs.Checked Then
            txtMaxAs.Enabled = True
        Else
            txtMaxAs.Enabled = False
        End If

        If chkUpdate.Checked Then
            txtMaxUpdate.Enabled = True
        Else
            txtMaxUpdate.Enabled = False
        End If


        If chkHikakuTakasa.Checked Then
            txtMaxHikaku.Enabled = True
        Else
            txtMaxHikaku.Enabled = False
        End If

        If chkAndOrTakasa.Checked Then
            txtMaxAnd.Enabled = True
        Else
            txtMaxAnd.Enabled = False
        End If

        If chkHyoName.Checked Then
            txtMaxHyo.Enabled = True
        Else
            txtMaxHyo.Enabled = False
        End If

        ' Called only after every control holds its loaded value and enablement.
        ImageClr()
        ImageShow()

        'フォーカスをOKボタンにする
        btnOK.Focus()
        ' Forces the OK button to repaint immediately after taking focus.
        btnOK.Refresh()

    End Sub

    '----------------------------------------------------------------------
    '初期化関連
    '----------------------------------------------------------------------
    Private Sub btnSyokika_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSyokika.Click

        ' Defaults go into the controls only; nothing here updates b, chkVisible or the scalar
        ' fields that Load reads.
        cmbAddStrSel.SelectedIndex = 0
        cmbSqltype.SelectedIndex = 0
        txtStrSql04.Text = "↓実行"
        ' The doubled quotes are VB string escapes, so the box receives the text with single quote
        ' characters.
        txtStrSql05.Text = "変数 = 変数 + ""[SQL文] """
        txtPgHensu.Text = "Values."
        txtPgHukaMoji.Text = ".Append(""[SQL文] "")"
        rbtKihon1.Checked = True
        rbtKihon2.Checked = False
        rbtComent1.Checked = False
        rbtComent2.Checked = False
        rbtComent3.Checked = True
        ' Window, button and space values are written as text, matching what Load copies from b
        ' into these boxes.
        txtSpaceSu.Text = "60"
        txtWindowX.Text = "100"
        txtWindowY.Text = "100"
        txtWindowW.Text = "85"
        txtWindowH.Text = "59"
        txtBtnW.Text = "69"
        txtBtnH.Text = "20"
        txtBtnX.Text = "0"
        txtBtnY.Text = "0"
        ' "20" is the displayed value; under Load's formula it corresponds to a stored b(6) of 80.
        txtOpacity.Text = "20"
        ' Checkboxes are listed here in control-number order, unlike Load, which follows
        ' chkVisible index order.
        chkVisible01.Checked = False
        chkVisible02.Checked = True
        chkVisible03.Checked = True
        chkVisible04.Checked = True
        chkVisible05.Checked = True
        chkVisible06.Checked = True
        chkVisible07.Checked = True
        chkVisible08.Checked = False
        chkVisible09.Checked = False
        chkVisible10.Checked = False
        chkVisible11.Checked = False
        chkVisible12.Checked = False
        chkVisible13.Checked = True
        chkVisible14.Checked = True
        chkVisible15.Checked = True
        chkVisible16.Checked = False
        chkVisible17.Checked = True
        chkVisible18.Checked = True
        chkVisible19.Checked = True
        chkVisible20.Checked = True
        chkVisible21.Checked = True
        chkBichosei.Checked = False
        chkInsert.Checked = False
        chkKanma.Checked = False
        chkUpdate.Checked = False
        chkAs.Checked = False
        txtBtnShowName1.Text = "実行"
        txtBtnShowName2.Text = "処理中"
        cmbWinColor.SelectedIndex = 0
        chkKanryo.Checked = False
        ' The separator and keyword radio pairs reset to their first option, the same choice Load
        ' makes for a stored "0".
        rbtPt1.Checked = True
        rbtPt2.Checked = False
        chkZenkaku.Checked = False
        txtZenkaku.Text = "-- ■□ 全角文字発見 □■"
        chkSyoto.Checked = True
        txtSyoto.Text = "Q"
        rbtYoyakugo1.Checked = True
        rbtYoyakugo2.Checked = False
        chkDbl.Checked = False
        chkHikakuTakasa.Checked = False
        chkAndOrTakasa.Checked = False
        chkBichosei2.Checked = False
        txtIndexSu.Text = "4"
        chkMigisoroe.Checked = False
        chkHyoName.Checked = False
        chkYoyakuKaigyo.Checked = False
        chkOnCrlf.Checked = False
        chkKakkoSage.Checked = False

        chkLngSQL.Checked = False
        txtLngSQL.Text = "80"
        chkEndTento.Checked = True

        '予約語で改行が"チェックあり"の時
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
        End If
        ' Clears the ten numbered line-break options; the eleventh is cleared separately near the
        ' end.
        chkYoyakuKaigyo01.Checked = False
        chkYoyakuKaigyo02.Checked = False
        chkYoyakuKaigyo03.Checked = False
        chkYoyakuKaigyo04.Checked = False
        chkYoyakuKaigyo05.Checked = False
        chkYoyakuKaigyo06.Checked = False
        chkYoyakuKaigyo07.Checked = False
        chkYoyakuKaigyo08.Checked = False
        chkYoyakuKaigyo09.Checked = False
        chkYoyakuKaigyo10.Checked = False

        chkOnSpace.Checked = False
        txtOnSpace.Text = "2"
        ' Disables the space box to match the cleared checkbox, as Load does for an unchecked
        ' b(53).
        If chkOnSpace.Checked = False Then
            txtOnSpace.Enabled = False
        End If

        ' Integer 0 is implicitly converted to the string "0" when assigned to Text.
        txtMaxAs.Text = 0
        txtMaxUpdate.Text = 0
        txtMaxHikaku.Text = 0
        txtMaxAnd.Text = 0
        txtMaxHyo.Text = 0

        ' Reset after the main block: the extra visibility checkbox and the eleventh line-break
        ' option both default to unchecked.
        chkVisible17_02.Checked = False
        chkYoyakuKaigyo11.Checked = False

    End Sub
End Class
