<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SQLConvert
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SQLConvert))
        Me.btnStart = New System.Windows.Forms.Button()
        Me.Ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmsAddStrSel = New System.Windows.Forms.ToolStripComboBox()
        Me.ctmsAppend = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsStrSql01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsStrSql02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsStrSql03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsStrSql04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsStrSql05 = New System.Windows.Forms.ToolStripTextBox()
        Me.ctmsBou01 = New System.Windows.Forms.ToolStripSeparator()
        Me.ctmsTestData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsPg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsPgHensu = New System.Windows.Forms.ToolStripTextBox()
        Me.ctmsPgHukaMoji = New System.Windows.Forms.ToolStripTextBox()
        Me.ctmsBou02 = New System.Windows.Forms.ToolStripSeparator()
        Me.ctmsStrConvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsToUpper = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsToLower = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsHanZen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsZenHan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsKatakana = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsHiragana = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsSento = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ctmsTxtToTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsTxt01 = New System.Windows.Forms.ToolStripTextBox()
        Me.ctmsTxt02 = New System.Windows.Forms.ToolStripTextBox()
        Me.ctmsBou03 = New System.Windows.Forms.ToolStripSeparator()
        Me.ctmsSqltype = New System.Windows.Forms.ToolStripComboBox()
        Me.ctmsStartConvert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsStartIchigyo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsBou04 = New System.Windows.Forms.ToolStripSeparator()
        Me.ctmsTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsSakusha = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tlt = New System.Windows.Forms.ToolTip(Me.components)
        Me.Nfi = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Tim = New System.Windows.Forms.Timer(Me.components)
        Me.TimOK = New System.Windows.Forms.Timer(Me.components)
        Me.Ctms.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.ContextMenuStrip = Me.Ctms
        Me.btnStart.Location = New System.Drawing.Point(47, 45)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "実行"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'Ctms
        '
        Me.Ctms.AccessibleDescription = ""
        Me.Ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmsAddStrSel, Me.ctmsAppend, Me.ctmsStrSql01, Me.ctmsStrSql02, Me.ctmsStrSql03, Me.ctmsStrSql04, Me.ctmsStrSql05, Me.ctmsBou01, Me.ctmsTestData, Me.ctmsPg, Me.ctmsPgHensu, Me.ctmsPgHukaMoji, Me.ctmsBou02, Me.ctmsStrConvert, Me.ctmsBou03, Me.ctmsSqltype, Me.ctmsStartConvert, Me.ctmsStartIchigyo, Me.ctmsBou04, Me.ctmsTask, Me.ctmsOption, Me.ctmsSakusha, Me.ctmsEnd})
        Me.Ctms.Name = "Ctms"
        Me.Ctms.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Ctms.ShowImageMargin = False
        Me.Ctms.Size = New System.Drawing.Size(196, 443)
        '
        'ctmsAddStrSel
        '
        Me.ctmsAddStrSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctmsAddStrSel.DropDownWidth = 150
        Me.ctmsAddStrSel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ctmsAddStrSel.Items.AddRange(New Object() {"↓SQL整形 & 文字付加", "↓文字付加"})
        Me.ctmsAddStrSel.Name = "ctmsAddStrSel"
        Me.ctmsAddStrSel.Size = New System.Drawing.Size(160, 23)
        '
        'ctmsAppend
        '
        Me.ctmsAppend.Name = "ctmsAppend"
        Me.ctmsAppend.Size = New System.Drawing.Size(195, 22)
        Me.ctmsAppend.Text = ".Append(""SQL文 "")"
        '
        'ctmsStrSql01
        '
        Me.ctmsStrSql01.Name = "ctmsStrSql01"
        Me.ctmsStrSql01.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStrSql01.Text = "strSql = strSql && ""SQL文 """
        '
        'ctmsStrSql02
        '
        Me.ctmsStrSql02.Name = "ctmsStrSql02"
        Me.ctmsStrSql02.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStrSql02.Text = "strSql += ""SQL文 """
        '
        'ctmsStrSql03
        '
        Me.ctmsStrSql03.Name = "ctmsStrSql03"
        Me.ctmsStrSql03.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStrSql03.Text = "strSql &&= ""SQL文 """
        '
        'ctmsStrSql04
        '
        Me.ctmsStrSql04.Name = "ctmsStrSql04"
        Me.ctmsStrSql04.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStrSql04.Text = "↓実行"
        '
        'ctmsStrSql05
        '
        Me.ctmsStrSql05.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.ctmsStrSql05.Name = "ctmsStrSql05"
        Me.ctmsStrSql05.Size = New System.Drawing.Size(160, 23)
        Me.ctmsStrSql05.Text = "変数 = 変数 + ""SQL文 """
        '
        'ctmsBou01
        '
        Me.ctmsBou01.Name = "ctmsBou01"
        Me.ctmsBou01.Size = New System.Drawing.Size(192, 6)
        '
        'ctmsTestData
        '
        Me.ctmsTestData.Name = "ctmsTestData"
        Me.ctmsTestData.Size = New System.Drawing.Size(195, 22)
        Me.ctmsTestData.Text = "テストデータ作成"
        '
        'ctmsPg
        '
        Me.ctmsPg.Name = "ctmsPg"
        Me.ctmsPg.Size = New System.Drawing.Size(195, 22)
        Me.ctmsPg.Text = "プログラム作成"
        '
        'ctmsPgHensu
        '
        Me.ctmsPgHensu.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.ctmsPgHensu.Name = "ctmsPgHensu"
        Me.ctmsPgHensu.Size = New System.Drawing.Size(100, 23)
        '
        'ctmsPgHukaMoji
        '
        Me.ctmsPgHukaMoji.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.ctmsPgHukaMoji.Name = "ctmsPgHukaMoji"
        Me.ctmsPgHukaMoji.Size = New System.Drawing.Size(100, 23)
        '
        'ctmsBou02
        '
        Me.ctmsBou02.Name = "ctmsBou02"
        Me.ctmsBou02.Size = New System.Drawing.Size(192, 6)
        '
        'ctmsStrConvert
        '
        Me.ctmsStrConvert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmsToUpper, Me.ctmsToLower, Me.ctmsHanZen, Me.ctmsZenHan, Me.ctmsKatakana, Me.ctmsHiragana, Me.ctmsSento, Me.ToolStripSeparator1, Me.ctmsTxtToTxt, Me.ctmsTxt01, Me.ctmsTxt02})
        Me.ctmsStrConvert.Name = "ctmsStrConvert"
        Me.ctmsStrConvert.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStrConvert.Text = "文字変換"
        '
        'ctmsToUpper
        '
        Me.ctmsToUpper.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsToUpper.Name = "ctmsToUpper"
        Me.ctmsToUpper.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsToUpper.Size = New System.Drawing.Size(324, 20)
        Me.ctmsToUpper.Text = "小文字(abc)         →　大文字(ABC)"
        '
        'ctmsToLower
        '
        Me.ctmsToLower.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsToLower.Name = "ctmsToLower"
        Me.ctmsToLower.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsToLower.Size = New System.Drawing.Size(324, 20)
        Me.ctmsToLower.Text = "大文字(ABC)         →  小文字(abc)"
        '
        'ctmsHanZen
        '
        Me.ctmsHanZen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsHanZen.Name = "ctmsHanZen"
        Me.ctmsHanZen.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsHanZen.Size = New System.Drawing.Size(324, 20)
        Me.ctmsHanZen.Text = "半角(ｶﾅ・ABC)　     →　全角(カナ・ＡＢＣ)"
        '
        'ctmsZenHan
        '
        Me.ctmsZenHan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsZenHan.Name = "ctmsZenHan"
        Me.ctmsZenHan.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsZenHan.Size = New System.Drawing.Size(324, 20)
        Me.ctmsZenHan.Text = "全角(カナ・ＡＢＣ)  →　半角(ｶﾅ・ABC)"
        '
        'ctmsKatakana
        '
        Me.ctmsKatakana.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsKatakana.Name = "ctmsKatakana"
        Me.ctmsKatakana.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsKatakana.Size = New System.Drawing.Size(324, 20)
        Me.ctmsKatakana.Text = "全角ひらがな        →　全角カタカナ"
        '
        'ctmsHiragana
        '
        Me.ctmsHiragana.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsHiragana.Name = "ctmsHiragana"
        Me.ctmsHiragana.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsHiragana.Size = New System.Drawing.Size(324, 20)
        Me.ctmsHiragana.Text = "全角カタカナ　      →　全角ひらがな"
        '
        'ctmsSento
        '
        Me.ctmsSento.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsSento.Name = "ctmsSento"
        Me.ctmsSento.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsSento.Size = New System.Drawing.Size(324, 20)
        Me.ctmsSento.Text = "各単語の先頭だけ大文字に変換"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(321, 6)
        '
        'ctmsTxtToTxt
        '
        Me.ctmsTxtToTxt.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.ctmsTxtToTxt.Name = "ctmsTxtToTxt"
        Me.ctmsTxtToTxt.Padding = New System.Windows.Forms.Padding(0)
        Me.ctmsTxtToTxt.Size = New System.Drawing.Size(324, 20)
        Me.ctmsTxtToTxt.Text = "↓置換 (改行:\n Tab:\t）"
        '
        'ctmsTxt01
        '
        Me.ctmsTxt01.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.ctmsTxt01.Name = "ctmsTxt01"
        Me.ctmsTxt01.Size = New System.Drawing.Size(240, 23)
        Me.ctmsTxt01.Text = "検索する文字列"
        '
        'ctmsTxt02
        '
        Me.ctmsTxt02.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.ctmsTxt02.Name = "ctmsTxt02"
        Me.ctmsTxt02.Size = New System.Drawing.Size(240, 23)
        Me.ctmsTxt02.Text = "置換後の文字列"
        '
        'ctmsBou03
        '
        Me.ctmsBou03.Name = "ctmsBou03"
        Me.ctmsBou03.Size = New System.Drawing.Size(192, 6)
        '
        'ctmsSqltype
        '
        Me.ctmsSqltype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctmsSqltype.DropDownWidth = 150
        Me.ctmsSqltype.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ctmsSqltype.Items.AddRange(New Object() {"↓AND後派", "↓AND前派", "↓AND前＆スペース派", "↓AND前&スペース&AND後改行しない派", "↓AND前派&AND後改行しない派"})
        Me.ctmsSqltype.Name = "ctmsSqltype"
        Me.ctmsSqltype.Size = New System.Drawing.Size(160, 23)
        '
        'ctmsStartConvert
        '
        Me.ctmsStartConvert.Name = "ctmsStartConvert"
        Me.ctmsStartConvert.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStartConvert.Text = "SQL整形(&S)"
        '
        'ctmsStartIchigyo
        '
        Me.ctmsStartIchigyo.Name = "ctmsStartIchigyo"
        Me.ctmsStartIchigyo.Size = New System.Drawing.Size(195, 22)
        Me.ctmsStartIchigyo.Text = "SQL一行(&I)"
        '
        'ctmsBou04
        '
        Me.ctmsBou04.Name = "ctmsBou04"
        Me.ctmsBou04.Size = New System.Drawing.Size(192, 6)
        '
        'ctmsTask
        '
        Me.ctmsTask.Name = "ctmsTask"
        Me.ctmsTask.Size = New System.Drawing.Size(195, 22)
        Me.ctmsTask.Text = "タスクトレイに移動(&M)"
        '
        'ctmsOption
        '
        Me.ctmsOption.Name = "ctmsOption"
        Me.ctmsOption.Size = New System.Drawing.Size(195, 22)
        Me.ctmsOption.Text = "オプション(&T)..."
        '
        'ctmsSakusha
        '
        Me.ctmsSakusha.Name = "ctmsSakusha"
        Me.ctmsSakusha.Size = New System.Drawing.Size(195, 22)
        Me.ctmsSakusha.Text = "作者へ要望・不具合を報告"
        '
        'ctmsEnd
        '
        Me.ctmsEnd.Name = "ctmsEnd"
        Me.ctmsEnd.Size = New System.Drawing.Size(195, 22)
        Me.ctmsEnd.Text = "終了(&X)"
        '
        'Nfi
        '
        Me.Nfi.ContextMenuStrip = Me.Ctms
        Me.Nfi.Icon = CType(resources.GetObject("Nfi.Icon"), System.Drawing.Icon)
        Me.Nfi.Text = "SQLConvert"
        '
        'SQLConvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(172, 134)
        Me.ContextMenuStrip = Me.Ctms
        Me.Controls.Add(Me.btnStart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-100, -100)
        Me.MaximizeBox = False
        Me.Name = "SQLConvert"
        Me.Opacity = 0.8R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "ver.xx"
        Me.TopMost = True
        Me.Ctms.ResumeLayout(False)
        Me.Ctms.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnStart As Button
    Friend WithEvents Ctms As ContextMenuStrip
    Friend WithEvents ctmsAppend As ToolStripMenuItem
    Friend WithEvents ctmsStrSql01 As ToolStripMenuItem
    Friend WithEvents ctmsStrSql02 As ToolStripMenuItem
    Friend WithEvents ctmsStrSql03 As ToolStripMenuItem
    Friend WithEvents Tlt As ToolTip
    Friend WithEvents ctmsStrSql04 As ToolStripMenuItem
    Friend WithEvents ctmsStrSql05 As ToolStripTextBox
    Friend WithEvents Nfi As NotifyIcon
    Friend WithEvents ctmsBou03 As ToolStripSeparator
    Friend WithEvents ctmsTask As ToolStripMenuItem
    Friend WithEvents ctmsStartConvert As ToolStripMenuItem
    Friend WithEvents ctmsBou04 As ToolStripSeparator
    Friend WithEvents ctmsEnd As ToolStripMenuItem
    Friend WithEvents Tim As Timer
    Friend WithEvents ctmsBou01 As ToolStripSeparator
    Friend WithEvents ctmsAddStrSel As ToolStripComboBox
    Friend WithEvents ctmsOption As ToolStripMenuItem
    Friend WithEvents ctmsTestData As ToolStripMenuItem
    Friend WithEvents ctmsPg As ToolStripMenuItem
    Friend WithEvents ctmsPgHensu As ToolStripTextBox
    Friend WithEvents ctmsPgHukaMoji As ToolStripTextBox
    Friend WithEvents ctmsSqltype As ToolStripComboBox
    Friend WithEvents ctmsBou02 As ToolStripSeparator
    Friend WithEvents ctmsStrConvert As ToolStripMenuItem
    Friend WithEvents ctmsToUpper As ToolStripMenuItem
    Friend WithEvents ctmsToLower As ToolStripMenuItem
    Friend WithEvents ctmsHanZen As ToolStripMenuItem
    Friend WithEvents ctmsZenHan As ToolStripMenuItem
    Friend WithEvents ctmsSento As ToolStripMenuItem
    Friend WithEvents ctmsHiragana As ToolStripMenuItem
    Friend WithEvents ctmsKatakana As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ctmsTxtToTxt As ToolStripMenuItem
    Friend WithEvents ctmsTxt01 As ToolStripTextBox
    Friend WithEvents ctmsTxt02 As ToolStripTextBox
    Friend WithEvents TimOK As Timer
    Friend WithEvents ctmsStartIchigyo As ToolStripMenuItem
    Friend WithEvents ctmsSakusha As ToolStripMenuItem
End Class
