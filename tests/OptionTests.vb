''' <summary>オプション: the dialog opened from the menu, as a user works it.</summary>
Public Class OptionTests
    Inherits MainFormTest

    ''' <summary>
    ''' The dialog is looked up again on each call. LastOrDefault picks the most recently opened
    ''' one.
    ''' </summary>
    Private Function Dlg() As Global.SQLConvert.Setting
        Return ModalSteps.OpenForm(Of Global.SQLConvert.Setting)()
    End Function

    <Fact>
    Public Sub OkAppliesToWindowAndFormatting()
        Dim before As String = Nothing
        Dim m As New ModalSteps(
            Sub()
                before = Dlg().txtImage.Text
                Assert.Equal("実行", Dlg().txtBtnShowName1.Text)
                Dlg().txtBtnShowName1.Text = "Go"
                Dlg().chkVisible02.Checked = False
                Dlg().cmbSqltype.SelectedIndex = 3
                Dlg().chkKanma.Checked = True
                ' cleared number boxes count as 0
                Dlg().txtOpacity.Text = ""
                Dlg().txtWindowX.Text = ""
            End Sub,
            Sub()
                ' the preview follows the options
                Assert.NotEqual(before, Dlg().txtImage.Text)
                Assert.Contains("   ,a.nm", Dlg().txtImage.Text)
                Dlg().btnOK.PerformClick()
            End Sub)
        ' This returns only when the dialog closes, either from btnOK or from ModalSteps after a
        ' failed step.
        f.ctmsOption.PerformClick()
        Assert.Null(m.Failure)
        Assert.Equal("Go", f.btnStart.Text)
        Assert.Equal("100", f.XML(6))
        ' The emptied X box puts the window at left 0.
        Assert.Equal(0, f.Left)
        Assert.False(f.ctmsAppend.Available)
        Assert.Equal(3, f.ctmsSqltype.SelectedIndex)
        ' The chkKanma option from the dialog now formats with commas in front: three spaces, then
        ' the comma, lining up with the four-space indent.
        Assert.Equal("SELECT|    a|   ,b|FROM|    t|WHERE|    a = 1|    AND b = 2",
                     Clip("select a, b from t where a = 1 and b = 2", Sub() f.btnStart.PerformClick()).Replace(vbCrLf, "|"))
    End Sub

    <Fact>
    Public Sub CancelChangesNothing()
        ' The settings array is cloned before the dialog opens. Assert.Equal compares arrays
        ' element by element.
        Dim before = f.XML._SettingALL.Clone()
        Dim m As New ModalSteps(
            Sub()
                Dlg().txtBtnShowName1.Text = "Go"
                ' Even a reset to defaults followed by Cancel must leave the settings untouched.
                Dlg().btnSyokika.PerformClick()
                Dlg().btnCansel.PerformClick()
            End Sub)
        f.ctmsOption.PerformClick()
        Assert.Null(m.Failure)
        Assert.Equal(before, f.XML._SettingALL)
        Assert.Equal("実行", f.btnStart.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheDialogValues()
        Dim m As New ModalSteps(
            Sub()
                Dlg().txtIndexSu.Text = "2"
                Dlg().chkAs.Checked = True
                ' Save shows a 確認 box, which the second step closes at 600 ms. Cancel then ends
                ' the dialog at 900 ms.
                Dlg().btnSave.PerformClick()
            End Sub,
            Sub() ModalSteps.CloseBox("確認"),
            Sub() Dlg().btnCansel.PerformClick())
        f.ctmsOption.PerformClick()
        Assert.Null(m.Failure)
        Dim loaded As New Global.SQLConvert.XML
        loaded.Load()
        Assert.Equal(88, loaded._SettingALL.Length)
        Assert.Equal("2", loaded(59))
        Assert.Equal("1", loaded(42))
        Assert.Equal("実行", loaded(45))
        Assert.Equal(f.XML(9), loaded(9))
    End Sub

End Class
