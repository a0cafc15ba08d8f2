Partial Class Setting
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmbAddStrSel = New System.Windows.Forms.ComboBox
        Me.chkVisible01 = New System.Windows.Forms.CheckBox
        Me.chkVisible02 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkVisible03 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label148 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.chkVisible14 = New System.Windows.Forms.CheckBox
        Me.chkVisible13 = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbSqltype = New System.Windows.Forms.ComboBox
        Me.txtStrSql04 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPgHukaMoji = New System.Windows.Forms.TextBox
        Me.txtPgHensu = New System.Windows.Forms.TextBox
        Me.txtStrSql05 = New System.Windows.Forms.TextBox
        Me.chkVisible21 = New System.Windows.Forms.CheckBox
        Me.chkVisible20 = New System.Windows.Forms.CheckBox
        Me.chkVisible19 = New System.Windows.Forms.CheckBox
        Me.chkVisible16 = New System.Windows.Forms.CheckBox
        Me.chkVisible17_02 = New System.Windows.Forms.CheckBox
        Me.chkVisible17 = New System.Windows.Forms.CheckBox
        Me.chkVisible18 = New System.Windows.Forms.CheckBox
        Me.chkVisible15 = New System.Windows.Forms.CheckBox
        Me.chkVisible12 = New System.Windows.Forms.CheckBox
        Me.chkVisible11 = New System.Windows.Forms.CheckBox
        Me.chkVisible10 = New System.Windows.Forms.CheckBox
        Me.chkVisible09 = New System.Windows.Forms.CheckBox
        Me.chkVisible08 = New System.Windows.Forms.CheckBox
        Me.chkVisible07 = New System.Windows.Forms.CheckBox
        Me.chkVisible06 = New System.Windows.Forms.CheckBox
        Me.chkVisible05 = New System.Windows.Forms.CheckBox
        Me.chkVisible04 = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCansel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnSyokika = New System.Windows.Forms.Button
        Me.grpYotakugo = New System.Windows.Forms.GroupBox
        Me.rbtYoyakugo2 = New System.Windows.Forms.RadioButton
        Me.rbtYoyakugo1 = New System.Windows.Forms.RadioButton
        Me.chkZenkaku = New System.Windows.Forms.CheckBox
        Me.rbtPt2 = New System.Windows.Forms.RadioButton
        Me.rbtPt1 = New System.Windows.Forms.RadioButton
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.chkAs = New System.Windows.Forms.CheckBox
        Me.chkKanma = New System.Windows.Forms.CheckBox
        Me.chkInsert = New System.Windows.Forms.CheckBox
        Me.chkBichosei = New System.Windows.Forms.CheckBox
        Me.txtSpaceSu = New System.Windows.Forms.TextBox
        Me.TabCnt = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMaxHyo = New System.Windows.Forms.TextBox
        Me.txtMaxAnd = New System.Windows.Forms.TextBox
        Me.txtMaxHikaku = New System.Windows.Forms.TextBox
        Me.txtMaxUpdate = New System.Windows.Forms.TextBox
        Me.txtMaxAs = New System.Windows.Forms.TextBox
        Me.Label124 = New System.Windows.Forms.Label
        Me.txtZenkaku = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.chkMigisoroe = New System.Windows.Forms.CheckBox
        Me.chkHyoName = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtIndexSu = New System.Windows.Forms.TextBox
        Me.rbtKihon2 = New System.Windows.Forms.RadioButton
        Me.rbtKihon1 = New System.Windows.Forms.RadioButton
        Me.grpKomento = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label178 = New System.Windows.Forms.Label
        Me.rbtComent1 = New System.Windows.Forms.RadioButton
        Me.rbtComent2 = New System.Windows.Forms.RadioButton
        Me.rbtComent3 = New System.Windows.Forms.RadioButton
        Me.chkAndOrTakasa = New System.Windows.Forms.CheckBox
        Me.chkBichosei2 = New System.Windows.Forms.CheckBox
        Me.chkHikakuTakasa = New System.Windows.Forms.CheckBox
        Me.chkDbl = New System.Windows.Forms.CheckBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtOnSpace = New System.Windows.Forms.TextBox
        Me.chkOnSpace = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkYoyakuKaigyo11 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo10 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo06 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo08 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo07 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo09 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo05 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo01 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo04 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo02 = New System.Windows.Forms.CheckBox
        Me.chkYoyakuKaigyo03 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtLngSQL = New System.Windows.Forms.TextBox
        Me.rbtKakkoRen = New System.Windows.Forms.RadioButton
        Me.rbtKakkoALL = New System.Windows.Forms.RadioButton
        Me.chkLngSQL = New System.Windows.Forms.CheckBox
        Me.chkKakkoSage = New System.Windows.Forms.CheckBox
        Me.chkOnCrlf = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkEndTento = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.chkSyoto = New System.Windows.Forms.CheckBox
        Me.txtSyoto = New System.Windows.Forms.TextBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkKanryo = New System.Windows.Forms.CheckBox
        Me.txtBtnShowName2 = New System.Windows.Forms.TextBox
        Me.Label173 = New System.Windows.Forms.Label
        Me.txtBtnShowName1 = New System.Windows.Forms.TextBox
        Me.Label172 = New System.Windows.Forms.Label
        Me.cmbWinColor = New System.Windows.Forms.ComboBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtOpacity = New System.Windows.Forms.TextBox
        Me.txtWindowW = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtBtnW = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtBtnY = New System.Windows.Forms.TextBox
        Me.txtWindowY = New System.Windows.Forms.TextBox
        Me.txtWindowH = New System.Windows.Forms.TextBox
        Me.txtBtnH = New System.Windows.Forms.TextBox
        Me.txtBtnX = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtWindowX = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnOmake = New System.Windows.Forms.Button
        Me.lblOmake = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label162 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.btnBar = New System.Windows.Forms.Button
        Me.txtMsg = New System.Windows.Forms.TextBox
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.lblVer = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtImage = New System.Windows.Forms.TextBox
        Me.btnImageclr = New System.Windows.Forms.Button
        Me.btnImageShow = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grpYotakugo.SuspendLayout()
        Me.TabCnt.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grpKomento.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbAddStrSel
        '
        Me.cmbAddStrSel.AutoCompleteCustomSource.AddRange(New String() {"↓SQL整形 & 文字付加", "↓文字付加"})
        Me.cmbAddStrSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAddStrSel.FormattingEnabled = True
        Me.cmbAddStrSel.Items.AddRange(New Object() {"↓SQL整形 & 文字付加", "↓文字付加のみ"})
        Me.cmbAddStrSel.Location = New System.Drawing.Point(51, 36)
        Me.cmbAddStrSel.Name = "cmbAddStrSel"
        Me.cmbAddStrSel.Size = New System.Drawing.Size(228, 20)
        Me.cmbAddStrSel.TabIndex = 22
        '
        'chkVisible01
        '
        Me.chkVisible01.AutoSize = True
        Me.chkVisible01.Location = New System.Drawing.Point(24, 40)
        Me.chkVisible01.Name = "chkVisible01"
        Me.chkVisible01.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible01.TabIndex = 1
        Me.chkVisible01.TabStop = False
        Me.chkVisible01.UseVisualStyleBackColor = True
        '
        'chkVisible02
        '
        Me.chkVisible02.AutoSize = True
        Me.chkVisible02.Checked = True
        Me.chkVisible02.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible02.Location = New System.Drawing.Point(24, 60)
        Me.chkVisible02.Name = "chkVisible02"
        Me.chkVisible02.Size = New System.Drawing.Size(129, 16)
        Me.chkVisible02.TabIndex = 2
        Me.chkVisible02.TabStop = False
        Me.chkVisible02.Text = "　.Append(""SQL文 "")"
        Me.chkVisible02.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "表示/非表示"
        '
        'chkVisible03
        '
        Me.chkVisible03.AutoSize = True
        Me.chkVisible03.Checked = True
        Me.chkVisible03.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible03.Location = New System.Drawing.Point(24, 80)
        Me.chkVisible03.Name = "chkVisible03"
        Me.chkVisible03.Size = New System.Drawing.Size(170, 16)
        Me.chkVisible03.TabIndex = 3
        Me.chkVisible03.TabStop = False
        Me.chkVisible03.Text = "　strSql = strSql && ""SQL文 """
        Me.chkVisible03.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(51, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(350, 1)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Label8"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label117)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label143)
        Me.GroupBox1.Controls.Add(Me.Label153)
        Me.GroupBox1.Controls.Add(Me.Label142)
        Me.GroupBox1.Controls.Add(Me.Label152)
        Me.GroupBox1.Controls.Add(Me.Label150)
        Me.GroupBox1.Controls.Add(Me.Label149)
        Me.GroupBox1.Controls.Add(Me.Label148)
        Me.GroupBox1.Controls.Add(Me.Label147)
        Me.GroupBox1.Controls.Add(Me.Label146)
        Me.GroupBox1.Controls.Add(Me.Label145)
        Me.GroupBox1.Controls.Add(Me.Label144)
        Me.GroupBox1.Controls.Add(Me.Label121)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label140)
        Me.GroupBox1.Controls.Add(Me.Label141)
        Me.GroupBox1.Controls.Add(Me.chkVisible14)
        Me.GroupBox1.Controls.Add(Me.chkVisible13)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbSqltype)
        Me.GroupBox1.Controls.Add(Me.txtStrSql04)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtPgHukaMoji)
        Me.GroupBox1.Controls.Add(Me.txtPgHensu)
        Me.GroupBox1.Controls.Add(Me.txtStrSql05)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbAddStrSel)
        Me.GroupBox1.Controls.Add(Me.chkVisible01)
        Me.GroupBox1.Controls.Add(Me.chkVisible02)
        Me.GroupBox1.Controls.Add(Me.chkVisible21)
        Me.GroupBox1.Controls.Add(Me.chkVisible20)
        Me.GroupBox1.Controls.Add(Me.chkVisible19)
        Me.GroupBox1.Controls.Add(Me.chkVisible16)
        Me.GroupBox1.Controls.Add(Me.chkVisible17_02)
        Me.GroupBox1.Controls.Add(Me.chkVisible17)
        Me.GroupBox1.Controls.Add(Me.chkVisible18)
        Me.GroupBox1.Controls.Add(Me.chkVisible15)
        Me.GroupBox1.Controls.Add(Me.chkVisible12)
        Me.GroupBox1.Controls.Add(Me.chkVisible11)
        Me.GroupBox1.Controls.Add(Me.chkVisible10)
        Me.GroupBox1.Controls.Add(Me.chkVisible09)
        Me.GroupBox1.Controls.Add(Me.chkVisible08)
        Me.GroupBox1.Controls.Add(Me.chkVisible07)
        Me.GroupBox1.Controls.Add(Me.chkVisible06)
        Me.GroupBox1.Controls.Add(Me.chkVisible05)
        Me.GroupBox1.Controls.Add(Me.chkVisible04)
        Me.GroupBox1.Controls.Add(Me.chkVisible03)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(458, 512)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "右クリックした時のメニュー設定"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(24, 469)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(165, 16)
        Me.CheckBox1.TabIndex = 36
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "　作者へ要望・不具合を報告"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(310, 385)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(127, 15)
        Me.Label117.TabIndex = 35
        Me.Label117.Text = "SQLを１行にする"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(310, 364)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 15)
        Me.Label35.TabIndex = 35
        Me.Label35.Text = "SQL整形を実行する"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(310, 341)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 15)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "SQL整形基本ルール"
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(339, 273)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(28, 14)
        Me.Label143.TabIndex = 9
        Me.Label143.Text = "↓"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(332, 21)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(29, 12)
        Me.Label153.TabIndex = 34
        Me.Label153.Text = "説明"
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(339, 200)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(28, 11)
        Me.Label142.TabIndex = 9
        Me.Label142.Text = "↑"
        '
        'Label152
        '
        Me.Label152.Location = New System.Drawing.Point(286, 301)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(129, 15)
        Me.Label152.TabIndex = 33
        Me.Label152.Text = "・・・ 文字変換機能"
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(346, 202)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(1, 20)
        Me.Label150.TabIndex = 32
        Me.Label150.Text = "Label147"
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(346, 239)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(1, 38)
        Me.Label149.TabIndex = 32
        Me.Label149.Text = "Label147"
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(346, 109)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(1, 60)
        Me.Label148.TabIndex = 32
        Me.Label148.Text = "Label147"
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(346, 46)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(1, 40)
        Me.Label147.TabIndex = 32
        Me.Label147.Text = "Label147"
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(304, 92)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(97, 32)
        Me.Label146.TabIndex = 31
        Me.Label146.Text = "文字列付加機能"
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(339, 169)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(28, 14)
        Me.Label145.TabIndex = 30
        Me.Label145.Text = "↓"
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(339, 35)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(28, 14)
        Me.Label144.TabIndex = 29
        Me.Label144.Text = "↑"
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(51, 287)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(350, 1)
        Me.Label121.TabIndex = 27
        Me.Label121.Text = "Label121"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(286, 385)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 15)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "・・・"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(286, 364)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 15)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "・・・"
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(286, 341)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(33, 15)
        Me.Label140.TabIndex = 8
        Me.Label140.Text = "・・・"
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(286, 225)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(166, 29)
        Me.Label141.TabIndex = 8
        Me.Label141.Text = "SQLServerユーザー向け機能"
        '
        'chkVisible14
        '
        Me.chkVisible14.AutoSize = True
        Me.chkVisible14.Checked = True
        Me.chkVisible14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible14.Location = New System.Drawing.Point(24, 300)
        Me.chkVisible14.Name = "chkVisible14"
        Me.chkVisible14.Size = New System.Drawing.Size(80, 16)
        Me.chkVisible14.TabIndex = 14
        Me.chkVisible14.TabStop = False
        Me.chkVisible14.Text = "　文字変換"
        Me.chkVisible14.UseVisualStyleBackColor = True
        '
        'chkVisible13
        '
        Me.chkVisible13.AutoSize = True
        Me.chkVisible13.Location = New System.Drawing.Point(24, 280)
        Me.chkVisible13.Name = "chkVisible13"
        Me.chkVisible13.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible13.TabIndex = 13
        Me.chkVisible13.TabStop = False
        Me.chkVisible13.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(137, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "初期値"
        '
        'cmbSqltype
        '
        Me.cmbSqltype.AutoCompleteCustomSource.AddRange(New String() {"↓SQL整形 & 文字付加", "↓文字付加"})
        Me.cmbSqltype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSqltype.FormattingEnabled = True
        Me.cmbSqltype.Items.AddRange(New Object() {"↓AND後派", "↓AND前派", "↓AND前&スペース派", "↓AND前&スペース&AND後改行しない派", "↓AND前&AND後改行しない派"})
        Me.cmbSqltype.Location = New System.Drawing.Point(51, 337)
        Me.cmbSqltype.Name = "cmbSqltype"
        Me.cmbSqltype.Size = New System.Drawing.Size(228, 20)
        Me.cmbSqltype.TabIndex = 27
        '
        'txtStrSql04
        '
        Me.txtStrSql04.Location = New System.Drawing.Point(49, 137)
        Me.txtStrSql04.Name = "txtStrSql04"
        Me.txtStrSql04.Size = New System.Drawing.Size(230, 19)
        Me.txtStrSql04.TabIndex = 23
        Me.txtStrSql04.Text = "↓実行"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(51, 411)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(350, 1)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Label7"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(51, 327)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(350, 1)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Label7"
        '
        'txtPgHukaMoji
        '
        Me.txtPgHukaMoji.Location = New System.Drawing.Point(51, 257)
        Me.txtPgHukaMoji.Name = "txtPgHukaMoji"
        Me.txtPgHukaMoji.Size = New System.Drawing.Size(228, 19)
        Me.txtPgHukaMoji.TabIndex = 26
        Me.txtPgHukaMoji.Text = ".Append(""[SQL文] "")"
        '
        'txtPgHensu
        '
        Me.txtPgHensu.Location = New System.Drawing.Point(52, 237)
        Me.txtPgHensu.Name = "txtPgHensu"
        Me.txtPgHensu.Size = New System.Drawing.Size(228, 19)
        Me.txtPgHensu.TabIndex = 25
        Me.txtPgHensu.Text = "Values."
        '
        'txtStrSql05
        '
        Me.txtStrSql05.Location = New System.Drawing.Point(49, 157)
        Me.txtStrSql05.Name = "txtStrSql05"
        Me.txtStrSql05.Size = New System.Drawing.Size(230, 19)
        Me.txtStrSql05.TabIndex = 24
        Me.txtStrSql05.Text = "変数 = 変数 + ""[SQL文] """
        '
        'chkVisible21
        '
        Me.chkVisible21.AutoSize = True
        Me.chkVisible21.Checked = True
        Me.chkVisible21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible21.Enabled = False
        Me.chkVisible21.Location = New System.Drawing.Point(24, 491)
        Me.chkVisible21.Name = "chkVisible21"
        Me.chkVisible21.Size = New System.Drawing.Size(71, 16)
        Me.chkVisible21.TabIndex = 21
        Me.chkVisible21.TabStop = False
        Me.chkVisible21.Text = "　終了(&X)"
        Me.chkVisible21.UseVisualStyleBackColor = True
        '
        'chkVisible20
        '
        Me.chkVisible20.AutoSize = True
        Me.chkVisible20.Checked = True
        Me.chkVisible20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible20.Enabled = False
        Me.chkVisible20.Location = New System.Drawing.Point(24, 447)
        Me.chkVisible20.Name = "chkVisible20"
        Me.chkVisible20.Size = New System.Drawing.Size(96, 16)
        Me.chkVisible20.TabIndex = 20
        Me.chkVisible20.TabStop = False
        Me.chkVisible20.Text = "　オプション(&T)..."
        Me.chkVisible20.UseVisualStyleBackColor = True
        '
        'chkVisible19
        '
        Me.chkVisible19.AutoSize = True
        Me.chkVisible19.Checked = True
        Me.chkVisible19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible19.Location = New System.Drawing.Point(24, 425)
        Me.chkVisible19.Name = "chkVisible19"
        Me.chkVisible19.Size = New System.Drawing.Size(116, 16)
        Me.chkVisible19.TabIndex = 19
        Me.chkVisible19.TabStop = False
        Me.chkVisible19.Text = "　タスクトレイに移動"
        Me.chkVisible19.UseVisualStyleBackColor = True
        '
        'chkVisible16
        '
        Me.chkVisible16.AutoSize = True
        Me.chkVisible16.Location = New System.Drawing.Point(24, 342)
        Me.chkVisible16.Name = "chkVisible16"
        Me.chkVisible16.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible16.TabIndex = 16
        Me.chkVisible16.TabStop = False
        Me.chkVisible16.UseVisualStyleBackColor = True
        '
        'chkVisible17_02
        '
        Me.chkVisible17_02.AutoSize = True
        Me.chkVisible17_02.Location = New System.Drawing.Point(24, 384)
        Me.chkVisible17_02.Name = "chkVisible17_02"
        Me.chkVisible17_02.Size = New System.Drawing.Size(73, 16)
        Me.chkVisible17_02.TabIndex = 17
        Me.chkVisible17_02.TabStop = False
        Me.chkVisible17_02.Text = "　SQL１行"
        Me.chkVisible17_02.UseVisualStyleBackColor = True
        '
        'chkVisible17
        '
        Me.chkVisible17.AutoSize = True
        Me.chkVisible17.Checked = True
        Me.chkVisible17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible17.Location = New System.Drawing.Point(24, 363)
        Me.chkVisible17.Name = "chkVisible17"
        Me.chkVisible17.Size = New System.Drawing.Size(77, 16)
        Me.chkVisible17.TabIndex = 17
        Me.chkVisible17.TabStop = False
        Me.chkVisible17.Text = "　SQL整形"
        Me.chkVisible17.UseVisualStyleBackColor = True
        '
        'chkVisible18
        '
        Me.chkVisible18.AutoSize = True
        Me.chkVisible18.Checked = True
        Me.chkVisible18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible18.Location = New System.Drawing.Point(24, 405)
        Me.chkVisible18.Name = "chkVisible18"
        Me.chkVisible18.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible18.TabIndex = 18
        Me.chkVisible18.TabStop = False
        Me.chkVisible18.UseVisualStyleBackColor = True
        '
        'chkVisible15
        '
        Me.chkVisible15.AutoSize = True
        Me.chkVisible15.Checked = True
        Me.chkVisible15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible15.Location = New System.Drawing.Point(24, 321)
        Me.chkVisible15.Name = "chkVisible15"
        Me.chkVisible15.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible15.TabIndex = 15
        Me.chkVisible15.TabStop = False
        Me.chkVisible15.UseVisualStyleBackColor = True
        '
        'chkVisible12
        '
        Me.chkVisible12.AutoSize = True
        Me.chkVisible12.Location = New System.Drawing.Point(24, 260)
        Me.chkVisible12.Name = "chkVisible12"
        Me.chkVisible12.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible12.TabIndex = 12
        Me.chkVisible12.TabStop = False
        Me.chkVisible12.UseVisualStyleBackColor = True
        '
        'chkVisible11
        '
        Me.chkVisible11.AutoSize = True
        Me.chkVisible11.Location = New System.Drawing.Point(24, 240)
        Me.chkVisible11.Name = "chkVisible11"
        Me.chkVisible11.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible11.TabIndex = 11
        Me.chkVisible11.TabStop = False
        Me.chkVisible11.UseVisualStyleBackColor = True
        '
        'chkVisible10
        '
        Me.chkVisible10.AutoSize = True
        Me.chkVisible10.Location = New System.Drawing.Point(24, 220)
        Me.chkVisible10.Name = "chkVisible10"
        Me.chkVisible10.Size = New System.Drawing.Size(101, 16)
        Me.chkVisible10.TabIndex = 10
        Me.chkVisible10.TabStop = False
        Me.chkVisible10.Text = "　プログラム作成"
        Me.chkVisible10.UseVisualStyleBackColor = True
        '
        'chkVisible09
        '
        Me.chkVisible09.AutoSize = True
        Me.chkVisible09.Location = New System.Drawing.Point(24, 200)
        Me.chkVisible09.Name = "chkVisible09"
        Me.chkVisible09.Size = New System.Drawing.Size(110, 16)
        Me.chkVisible09.TabIndex = 9
        Me.chkVisible09.TabStop = False
        Me.chkVisible09.Text = "　テストデータ作成"
        Me.chkVisible09.UseVisualStyleBackColor = True
        '
        'chkVisible08
        '
        Me.chkVisible08.AutoSize = True
        Me.chkVisible08.Checked = True
        Me.chkVisible08.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible08.Location = New System.Drawing.Point(24, 180)
        Me.chkVisible08.Name = "chkVisible08"
        Me.chkVisible08.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible08.TabIndex = 8
        Me.chkVisible08.TabStop = False
        Me.chkVisible08.UseVisualStyleBackColor = True
        '
        'chkVisible07
        '
        Me.chkVisible07.AutoSize = True
        Me.chkVisible07.Checked = True
        Me.chkVisible07.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible07.Location = New System.Drawing.Point(24, 160)
        Me.chkVisible07.Name = "chkVisible07"
        Me.chkVisible07.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible07.TabIndex = 7
        Me.chkVisible07.TabStop = False
        Me.chkVisible07.UseVisualStyleBackColor = True
        '
        'chkVisible06
        '
        Me.chkVisible06.AutoSize = True
        Me.chkVisible06.Checked = True
        Me.chkVisible06.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible06.Location = New System.Drawing.Point(24, 140)
        Me.chkVisible06.Name = "chkVisible06"
        Me.chkVisible06.Size = New System.Drawing.Size(15, 14)
        Me.chkVisible06.TabIndex = 6
        Me.chkVisible06.TabStop = False
        Me.chkVisible06.UseVisualStyleBackColor = True
        '
        'chkVisible05
        '
        Me.chkVisible05.AutoSize = True
        Me.chkVisible05.Checked = True
        Me.chkVisible05.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible05.Location = New System.Drawing.Point(24, 120)
        Me.chkVisible05.Name = "chkVisible05"
        Me.chkVisible05.Size = New System.Drawing.Size(132, 16)
        Me.chkVisible05.TabIndex = 5
        Me.chkVisible05.TabStop = False
        Me.chkVisible05.Text = "　strSql &&= ""SQL文 """
        Me.chkVisible05.UseVisualStyleBackColor = True
        '
        'chkVisible04
        '
        Me.chkVisible04.AutoSize = True
        Me.chkVisible04.Checked = True
        Me.chkVisible04.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisible04.Location = New System.Drawing.Point(24, 100)
        Me.chkVisible04.Name = "chkVisible04"
        Me.chkVisible04.Size = New System.Drawing.Size(131, 16)
        Me.chkVisible04.TabIndex = 4
        Me.chkVisible04.TabStop = False
        Me.chkVisible04.Text = "　strSql += ""SQL文 """
        Me.chkVisible04.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(393, 554)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(83, 21)
        Me.btnSave.TabIndex = 31
        Me.btnSave.Text = "保存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCansel
        '
        Me.btnCansel.Location = New System.Drawing.Point(215, 554)
        Me.btnCansel.Name = "btnCansel"
        Me.btnCansel.Size = New System.Drawing.Size(83, 21)
        Me.btnCansel.TabIndex = 29
        Me.btnCansel.Text = "ｷｬﾝｾﾙ"
        Me.btnCansel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(127, 554)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(83, 21)
        Me.btnOK.TabIndex = 28
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnSyokika
        '
        Me.btnSyokika.Location = New System.Drawing.Point(304, 554)
        Me.btnSyokika.Name = "btnSyokika"
        Me.btnSyokika.Size = New System.Drawing.Size(83, 21)
        Me.btnSyokika.TabIndex = 30
        Me.btnSyokika.Text = "初期化"
        Me.btnSyokika.UseVisualStyleBackColor = True
        '
        'grpYotakugo
        '
        Me.grpYotakugo.Controls.Add(Me.rbtYoyakugo2)
        Me.grpYotakugo.Controls.Add(Me.rbtYoyakugo1)
        Me.grpYotakugo.Location = New System.Drawing.Point(3, 52)
        Me.grpYotakugo.Margin = New System.Windows.Forms.Padding(0)
        Me.grpYotakugo.Name = "grpYotakugo"
        Me.grpYotakugo.Padding = New System.Windows.Forms.Padding(0)
        Me.grpYotakugo.Size = New System.Drawing.Size(460, 38)
        Me.grpYotakugo.TabIndex = 2
        Me.grpYotakugo.TabStop = False
        Me.grpYotakugo.Text = "予約語"
        '
        'rbtYoyakugo2
        '
        Me.rbtYoyakugo2.AutoSize = True
        Me.rbtYoyakugo2.Location = New System.Drawing.Point(161, 13)
        Me.rbtYoyakugo2.Name = "rbtYoyakugo2"
        Me.rbtYoyakugo2.Size = New System.Drawing.Size(156, 16)
        Me.rbtYoyakugo2.TabIndex = 36
        Me.rbtYoyakugo2.TabStop = True
        Me.rbtYoyakugo2.Text = "全ての文字を大文字に変換"
        Me.rbtYoyakugo2.UseVisualStyleBackColor = True
        '
        'rbtYoyakugo1
        '
        Me.rbtYoyakugo1.AutoSize = True
        Me.rbtYoyakugo1.Location = New System.Drawing.Point(9, 13)
        Me.rbtYoyakugo1.Name = "rbtYoyakugo1"
        Me.rbtYoyakugo1.Size = New System.Drawing.Size(92, 16)
        Me.rbtYoyakugo1.TabIndex = 35
        Me.rbtYoyakugo1.TabStop = True
        Me.rbtYoyakugo1.Text = "大文字に変換"
        Me.rbtYoyakugo1.UseVisualStyleBackColor = True
        '
        'chkZenkaku
        '
        Me.chkZenkaku.AutoSize = True
        Me.chkZenkaku.Location = New System.Drawing.Point(12, 467)
        Me.chkZenkaku.Name = "chkZenkaku"
        Me.chkZenkaku.Size = New System.Drawing.Size(139, 16)
        Me.chkZenkaku.TabIndex = 55
        Me.chkZenkaku.TabStop = False
        Me.chkZenkaku.Text = "全角文字チェックを行う。"
        Me.chkZenkaku.UseVisualStyleBackColor = True
        '
        'rbtPt2
        '
        Me.rbtPt2.AutoSize = True
        Me.rbtPt2.Location = New System.Drawing.Point(293, 18)
        Me.rbtPt2.Name = "rbtPt2"
        Me.rbtPt2.Size = New System.Drawing.Size(66, 16)
        Me.rbtPt2.TabIndex = 44
        Me.rbtPt2.TabStop = True
        Me.rbtPt2.Text = "パターン2"
        Me.rbtPt2.UseVisualStyleBackColor = True
        '
        'rbtPt1
        '
        Me.rbtPt1.AutoSize = True
        Me.rbtPt1.Location = New System.Drawing.Point(217, 18)
        Me.rbtPt1.Name = "rbtPt1"
        Me.rbtPt1.Size = New System.Drawing.Size(70, 16)
        Me.rbtPt1.TabIndex = 43
        Me.rbtPt1.TabStop = True
        Me.rbtPt1.Text = "パターン1 "
        Me.rbtPt1.UseVisualStyleBackColor = True
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Location = New System.Drawing.Point(12, 357)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(234, 16)
        Me.chkUpdate.TabIndex = 49
        Me.chkUpdate.TabStop = False
        Me.chkUpdate.Text = "UPDATE文の""=""で高さを揃える。最大追加"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'chkAs
        '
        Me.chkAs.AutoSize = True
        Me.chkAs.Location = New System.Drawing.Point(12, 335)
        Me.chkAs.Name = "chkAs"
        Me.chkAs.Size = New System.Drawing.Size(176, 16)
        Me.chkAs.TabIndex = 48
        Me.chkAs.TabStop = False
        Me.chkAs.Text = "AS句で高さを揃える。最大追加"
        Me.chkAs.UseVisualStyleBackColor = True
        '
        'chkKanma
        '
        Me.chkKanma.AutoSize = True
        Me.chkKanma.Location = New System.Drawing.Point(9, 19)
        Me.chkKanma.Name = "chkKanma"
        Me.chkKanma.Size = New System.Drawing.Size(188, 16)
        Me.chkKanma.TabIndex = 42
        Me.chkKanma.TabStop = False
        Me.chkKanma.Text = "カンマの位置を項目名の前にする。"
        Me.chkKanma.UseVisualStyleBackColor = True
        '
        'chkInsert
        '
        Me.chkInsert.AutoSize = True
        Me.chkInsert.Location = New System.Drawing.Point(9, 74)
        Me.chkInsert.Name = "chkInsert"
        Me.chkInsert.Size = New System.Drawing.Size(202, 16)
        Me.chkInsert.TabIndex = 41
        Me.chkInsert.TabStop = False
        Me.chkInsert.Text = "INSERT文にコメントを自動付加する。"
        Me.chkInsert.UseVisualStyleBackColor = True
        '
        'chkBichosei
        '
        Me.chkBichosei.AutoSize = True
        Me.chkBichosei.Location = New System.Drawing.Point(12, 291)
        Me.chkBichosei.Name = "chkBichosei"
        Me.chkBichosei.Size = New System.Drawing.Size(319, 16)
        Me.chkBichosei.TabIndex = 46
        Me.chkBichosei.TabStop = False
        Me.chkBichosei.Text = "算術演算子(+,-,*,/,%)で半角スペースを入れて微調整を行う。 "
        Me.chkBichosei.UseVisualStyleBackColor = True
        '
        'txtSpaceSu
        '
        Me.txtSpaceSu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSpaceSu.Location = New System.Drawing.Point(130, 34)
        Me.txtSpaceSu.MaxLength = 4
        Me.txtSpaceSu.Name = "txtSpaceSu"
        Me.txtSpaceSu.Size = New System.Drawing.Size(37, 19)
        Me.txtSpaceSu.TabIndex = 39
        Me.txtSpaceSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabCnt
        '
        Me.TabCnt.Controls.Add(Me.TabPage1)
        Me.TabCnt.Controls.Add(Me.TabPage2)
        Me.TabCnt.Controls.Add(Me.TabPage5)
        Me.TabCnt.Controls.Add(Me.TabPage3)
        Me.TabCnt.Controls.Add(Me.TabPage4)
        Me.TabCnt.Location = New System.Drawing.Point(6, 3)
        Me.TabCnt.Name = "TabCnt"
        Me.TabCnt.SelectedIndex = 0
        Me.TabCnt.Size = New System.Drawing.Size(474, 550)
        Me.TabCnt.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(466, 524)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "コンテキストメニュー"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtMaxHyo)
        Me.TabPage2.Controls.Add(Me.txtMaxAnd)
        Me.TabPage2.Controls.Add(Me.txtMaxHikaku)
        Me.TabPage2.Controls.Add(Me.txtMaxUpdate)
        Me.TabPage2.Controls.Add(Me.txtMaxAs)
        Me.TabPage2.Controls.Add(Me.Label124)
        Me.TabPage2.Controls.Add(Me.txtZenkaku)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label119)
        Me.TabPage2.Controls.Add(Me.chkMigisoroe)
        Me.TabPage2.Controls.Add(Me.chkZenkaku)
        Me.TabPage2.Controls.Add(Me.chkHyoName)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.grpKomento)
        Me.TabPage2.Controls.Add(Me.chkAndOrTakasa)
        Me.TabPage2.Controls.Add(Me.chkBichosei2)
        Me.TabPage2.Controls.Add(Me.chkHikakuTakasa)
        Me.TabPage2.Controls.Add(Me.grpYotakugo)
        Me.TabPage2.Controls.Add(Me.chkDbl)
        Me.TabPage2.Controls.Add(Me.chkBichosei)
        Me.TabPage2.Controls.Add(Me.chkAs)
        Me.TabPage2.Controls.Add(Me.chkUpdate)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(466, 524)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "詳細1"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(243, 424)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(189, 15)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "桁(0：最大桁に合わせる)"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(309, 402)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(142, 16)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "桁(0：最大桁に合わせる)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(339, 380)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 15)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "桁(0：最大桁に合わせる)"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(271, 358)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(161, 16)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "桁(0：最大桁に合わせる)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(211, 336)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(205, 15)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "桁(0：最大桁に合わせる)"
        '
        'txtMaxHyo
        '
        Me.txtMaxHyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxHyo.Location = New System.Drawing.Point(217, 421)
        Me.txtMaxHyo.MaxLength = 4
        Me.txtMaxHyo.Name = "txtMaxHyo"
        Me.txtMaxHyo.Size = New System.Drawing.Size(25, 19)
        Me.txtMaxHyo.TabIndex = 63
        Me.txtMaxHyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxAnd
        '
        Me.txtMaxAnd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxAnd.Location = New System.Drawing.Point(283, 399)
        Me.txtMaxAnd.MaxLength = 4
        Me.txtMaxAnd.Name = "txtMaxAnd"
        Me.txtMaxAnd.Size = New System.Drawing.Size(25, 19)
        Me.txtMaxAnd.TabIndex = 63
        Me.txtMaxAnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxHikaku
        '
        Me.txtMaxHikaku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxHikaku.Location = New System.Drawing.Point(313, 377)
        Me.txtMaxHikaku.MaxLength = 4
        Me.txtMaxHikaku.Name = "txtMaxHikaku"
        Me.txtMaxHikaku.Size = New System.Drawing.Size(25, 19)
        Me.txtMaxHikaku.TabIndex = 63
        Me.txtMaxHikaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxUpdate
        '
        Me.txtMaxUpdate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxUpdate.Location = New System.Drawing.Point(245, 355)
        Me.txtMaxUpdate.MaxLength = 4
        Me.txtMaxUpdate.Name = "txtMaxUpdate"
        Me.txtMaxUpdate.Size = New System.Drawing.Size(25, 19)
        Me.txtMaxUpdate.TabIndex = 63
        Me.txtMaxUpdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxAs
        '
        Me.txtMaxAs.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxAs.Location = New System.Drawing.Point(185, 333)
        Me.txtMaxAs.MaxLength = 4
        Me.txtMaxAs.Name = "txtMaxAs"
        Me.txtMaxAs.Size = New System.Drawing.Size(25, 19)
        Me.txtMaxAs.TabIndex = 63
        Me.txtMaxAs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(337, 468)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(67, 16)
        Me.Label124.TabIndex = 54
        Me.Label124.Text = "を追加する。"
        '
        'txtZenkaku
        '
        Me.txtZenkaku.Location = New System.Drawing.Point(224, 465)
        Me.txtZenkaku.MaxLength = 100
        Me.txtZenkaku.Name = "txtZenkaku"
        Me.txtZenkaku.Size = New System.Drawing.Size(107, 19)
        Me.txtZenkaku.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(186, 446)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(218, 17)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "※インデント数が6以上の場合に有効です。"
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(155, 468)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(81, 18)
        Me.Label119.TabIndex = 53
        Me.Label119.Text = "発見した行に"
        '
        'chkMigisoroe
        '
        Me.chkMigisoroe.AutoSize = True
        Me.chkMigisoroe.Location = New System.Drawing.Point(12, 445)
        Me.chkMigisoroe.Name = "chkMigisoroe"
        Me.chkMigisoroe.Size = New System.Drawing.Size(172, 16)
        Me.chkMigisoroe.TabIndex = 54
        Me.chkMigisoroe.TabStop = False
        Me.chkMigisoroe.Text = "一部の予約語を右揃えにする。"
        Me.chkMigisoroe.UseVisualStyleBackColor = True
        '
        'chkHyoName
        '
        Me.chkHyoName.AutoSize = True
        Me.chkHyoName.Location = New System.Drawing.Point(12, 423)
        Me.chkHyoName.Name = "chkHyoName"
        Me.chkHyoName.Size = New System.Drawing.Size(207, 16)
        Me.chkHyoName.TabIndex = 52
        Me.chkHyoName.TabStop = False
        Me.chkHyoName.Text = "表名の別名の高さを揃える。最大追加"
        Me.chkHyoName.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkKanma)
        Me.GroupBox7.Controls.Add(Me.rbtPt1)
        Me.GroupBox7.Controls.Add(Me.rbtPt2)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 218)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Size = New System.Drawing.Size(460, 40)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "カンマ"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.txtIndexSu)
        Me.GroupBox5.Controls.Add(Me.rbtKihon2)
        Me.GroupBox5.Controls.Add(Me.rbtKihon1)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 9)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Size = New System.Drawing.Size(460, 38)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "基本"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(297, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 14)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "インデント数"
        '
        'txtIndexSu
        '
        Me.txtIndexSu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIndexSu.Location = New System.Drawing.Point(364, 12)
        Me.txtIndexSu.MaxLength = 4
        Me.txtIndexSu.Name = "txtIndexSu"
        Me.txtIndexSu.Size = New System.Drawing.Size(37, 19)
        Me.txtIndexSu.TabIndex = 34
        Me.txtIndexSu.Text = "4"
        Me.txtIndexSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbtKihon2
        '
        Me.rbtKihon2.AutoSize = True
        Me.rbtKihon2.Location = New System.Drawing.Point(161, 13)
        Me.rbtKihon2.Name = "rbtKihon2"
        Me.rbtKihon2.Size = New System.Drawing.Size(115, 16)
        Me.rbtKihon2.TabIndex = 33
        Me.rbtKihon2.TabStop = True
        Me.rbtKihon2.Text = "TABにて整形する。"
        Me.rbtKihon2.UseVisualStyleBackColor = True
        '
        'rbtKihon1
        '
        Me.rbtKihon1.AutoSize = True
        Me.rbtKihon1.Location = New System.Drawing.Point(9, 13)
        Me.rbtKihon1.Name = "rbtKihon1"
        Me.rbtKihon1.Size = New System.Drawing.Size(150, 16)
        Me.rbtKihon1.TabIndex = 32
        Me.rbtKihon1.TabStop = True
        Me.rbtKihon1.Text = "半角ｽﾍﾟｰｽにて整形する。"
        Me.rbtKihon1.UseVisualStyleBackColor = True
        '
        'grpKomento
        '
        Me.grpKomento.Controls.Add(Me.chkInsert)
        Me.grpKomento.Controls.Add(Me.Label4)
        Me.grpKomento.Controls.Add(Me.Label16)
        Me.grpKomento.Controls.Add(Me.Label178)
        Me.grpKomento.Controls.Add(Me.rbtComent1)
        Me.grpKomento.Controls.Add(Me.txtSpaceSu)
        Me.grpKomento.Controls.Add(Me.rbtComent2)
        Me.grpKomento.Controls.Add(Me.rbtComent3)
        Me.grpKomento.Location = New System.Drawing.Point(3, 96)
        Me.grpKomento.Margin = New System.Windows.Forms.Padding(0)
        Me.grpKomento.Name = "grpKomento"
        Me.grpKomento.Padding = New System.Windows.Forms.Padding(0)
        Me.grpKomento.Size = New System.Drawing.Size(460, 116)
        Me.grpKomento.TabIndex = 3
        Me.grpKomento.TabStop = False
        Me.grpKomento.Text = "コメント"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(183, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(218, 23)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "（SQL文に続けて書いたコメントのみが揃う。）"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(274, 13)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "※TABにて整形する場合は、コメントが正しく揃いません。"
        '
        'Label178
        '
        Me.Label178.Location = New System.Drawing.Point(169, 37)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(27, 13)
        Me.Label178.TabIndex = 49
        Me.Label178.Text = "桁"
        '
        'rbtComent1
        '
        Me.rbtComent1.AutoSize = True
        Me.rbtComent1.Location = New System.Drawing.Point(9, 15)
        Me.rbtComent1.Name = "rbtComent1"
        Me.rbtComent1.Size = New System.Drawing.Size(95, 16)
        Me.rbtComent1.TabIndex = 37
        Me.rbtComent1.TabStop = True
        Me.rbtComent1.Text = "全て削除する。"
        Me.rbtComent1.UseVisualStyleBackColor = True
        '
        'rbtComent2
        '
        Me.rbtComent2.AutoSize = True
        Me.rbtComent2.Location = New System.Drawing.Point(9, 55)
        Me.rbtComent2.Name = "rbtComent2"
        Me.rbtComent2.Size = New System.Drawing.Size(181, 16)
        Me.rbtComent2.TabIndex = 40
        Me.rbtComent2.TabStop = True
        Me.rbtComent2.Text = "SQL文の間にコメントをセットする。"
        Me.rbtComent2.UseVisualStyleBackColor = True
        '
        'rbtComent3
        '
        Me.rbtComent3.AutoSize = True
        Me.rbtComent3.Location = New System.Drawing.Point(9, 35)
        Me.rbtComent3.Name = "rbtComent3"
        Me.rbtComent3.Size = New System.Drawing.Size(125, 16)
        Me.rbtComent3.TabIndex = 38
        Me.rbtComent3.TabStop = True
        Me.rbtComent3.Text = "指定した桁で揃える。"
        Me.rbtComent3.UseVisualStyleBackColor = True
        '
        'chkAndOrTakasa
        '
        Me.chkAndOrTakasa.AutoSize = True
        Me.chkAndOrTakasa.Location = New System.Drawing.Point(12, 401)
        Me.chkAndOrTakasa.Name = "chkAndOrTakasa"
        Me.chkAndOrTakasa.Size = New System.Drawing.Size(272, 16)
        Me.chkAndOrTakasa.TabIndex = 51
        Me.chkAndOrTakasa.TabStop = False
        Me.chkAndOrTakasa.Text = "AND,ORの高さを揃える。（AND後派のみ）最大追加"
        Me.chkAndOrTakasa.UseVisualStyleBackColor = True
        '
        'chkBichosei2
        '
        Me.chkBichosei2.AutoSize = True
        Me.chkBichosei2.Location = New System.Drawing.Point(12, 313)
        Me.chkBichosei2.Name = "chkBichosei2"
        Me.chkBichosei2.Size = New System.Drawing.Size(356, 16)
        Me.chkBichosei2.TabIndex = 47
        Me.chkBichosei2.TabStop = False
        Me.chkBichosei2.Text = "比較演算子(=,<,>,<=,>=,!=,<>)で半角スペースを入れて微調整を行う。 "
        Me.chkBichosei2.UseVisualStyleBackColor = True
        '
        'chkHikakuTakasa
        '
        Me.chkHikakuTakasa.AutoSize = True
        Me.chkHikakuTakasa.Location = New System.Drawing.Point(12, 379)
        Me.chkHikakuTakasa.Name = "chkHikakuTakasa"
        Me.chkHikakuTakasa.Size = New System.Drawing.Size(304, 16)
        Me.chkHikakuTakasa.TabIndex = 50
        Me.chkHikakuTakasa.TabStop = False
        Me.chkHikakuTakasa.Text = "比較演算子(=,<,>,<=,>=,!=,<>,IS)で高さを揃える。最大追加"
        Me.chkHikakuTakasa.UseVisualStyleBackColor = True
        '
        'chkDbl
        '
        Me.chkDbl.AutoSize = True
        Me.chkDbl.Location = New System.Drawing.Point(12, 269)
        Me.chkDbl.Name = "chkDbl"
        Me.chkDbl.Size = New System.Drawing.Size(326, 16)
        Me.chkDbl.TabIndex = 45
        Me.chkDbl.TabStop = False
        Me.chkDbl.Text = "ダブルコーテイションで囲まれている文字をSQL文として認識する。"
        Me.chkDbl.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.txtOnSpace)
        Me.TabPage5.Controls.Add(Me.chkOnSpace)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.Label5)
        Me.TabPage5.Controls.Add(Me.txtLngSQL)
        Me.TabPage5.Controls.Add(Me.rbtKakkoRen)
        Me.TabPage5.Controls.Add(Me.rbtKakkoALL)
        Me.TabPage5.Controls.Add(Me.chkLngSQL)
        Me.TabPage5.Controls.Add(Me.chkKakkoSage)
        Me.TabPage5.Controls.Add(Me.chkOnCrlf)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(466, 524)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "詳細2"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(179, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 14)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "インデント数"
        '
        'txtOnSpace
        '
        Me.txtOnSpace.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOnSpace.Location = New System.Drawing.Point(246, 170)
        Me.txtOnSpace.MaxLength = 4
        Me.txtOnSpace.Name = "txtOnSpace"
        Me.txtOnSpace.Size = New System.Drawing.Size(37, 19)
        Me.txtOnSpace.TabIndex = 62
        Me.txtOnSpace.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkOnSpace
        '
        Me.chkOnSpace.AutoSize = True
        Me.chkOnSpace.Location = New System.Drawing.Point(15, 172)
        Me.chkOnSpace.Name = "chkOnSpace"
        Me.chkOnSpace.Size = New System.Drawing.Size(165, 16)
        Me.chkOnSpace.TabIndex = 61
        Me.chkOnSpace.TabStop = False
        Me.chkOnSpace.Text = "ONの後でSQLを一段下げる。"
        Me.chkOnSpace.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo11)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo10)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo06)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo08)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo07)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo09)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo05)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo01)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo04)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo02)
        Me.GroupBox6.Controls.Add(Me.chkYoyakuKaigyo03)
        Me.GroupBox6.Location = New System.Drawing.Point(4, 9)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Size = New System.Drawing.Size(457, 107)
        Me.GroupBox6.TabIndex = 60
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "特定予約語の後改行をやめる。"
        '
        'chkYoyakuKaigyo11
        '
        Me.chkYoyakuKaigyo11.AutoSize = True
        Me.chkYoyakuKaigyo11.Location = New System.Drawing.Point(12, 81)
        Me.chkYoyakuKaigyo11.Name = "chkYoyakuKaigyo11"
        Me.chkYoyakuKaigyo11.Size = New System.Drawing.Size(40, 16)
        Me.chkYoyakuKaigyo11.TabIndex = 69
        Me.chkYoyakuKaigyo11.TabStop = False
        Me.chkYoyakuKaigyo11.Text = "ON"
        Me.chkYoyakuKaigyo11.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo10
        '
        Me.chkYoyakuKaigyo10.AutoSize = True
        Me.chkYoyakuKaigyo10.Location = New System.Drawing.Point(312, 59)
        Me.chkYoyakuKaigyo10.Name = "chkYoyakuKaigyo10"
        Me.chkYoyakuKaigyo10.Size = New System.Drawing.Size(50, 16)
        Me.chkYoyakuKaigyo10.TabIndex = 69
        Me.chkYoyakuKaigyo10.TabStop = False
        Me.chkYoyakuKaigyo10.Text = "JOIN"
        Me.chkYoyakuKaigyo10.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo
        '
        Me.chkYoyakuKaigyo.AutoSize = True
        Me.chkYoyakuKaigyo.Location = New System.Drawing.Point(12, 15)
        Me.chkYoyakuKaigyo.Name = "chkYoyakuKaigyo"
        Me.chkYoyakuKaigyo.Size = New System.Drawing.Size(45, 16)
        Me.chkYoyakuKaigyo.TabIndex = 68
        Me.chkYoyakuKaigyo.TabStop = False
        Me.chkYoyakuKaigyo.Text = "全て"
        Me.chkYoyakuKaigyo.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo06
        '
        Me.chkYoyakuKaigyo06.AutoSize = True
        Me.chkYoyakuKaigyo06.Location = New System.Drawing.Point(12, 59)
        Me.chkYoyakuKaigyo06.Name = "chkYoyakuKaigyo06"
        Me.chkYoyakuKaigyo06.Size = New System.Drawing.Size(69, 16)
        Me.chkYoyakuKaigyo06.TabIndex = 67
        Me.chkYoyakuKaigyo06.TabStop = False
        Me.chkYoyakuKaigyo06.Text = "UPDATE"
        Me.chkYoyakuKaigyo06.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo08
        '
        Me.chkYoyakuKaigyo08.AutoSize = True
        Me.chkYoyakuKaigyo08.Location = New System.Drawing.Point(155, 59)
        Me.chkYoyakuKaigyo08.Name = "chkYoyakuKaigyo08"
        Me.chkYoyakuKaigyo08.Size = New System.Drawing.Size(45, 16)
        Me.chkYoyakuKaigyo08.TabIndex = 67
        Me.chkYoyakuKaigyo08.TabStop = False
        Me.chkYoyakuKaigyo08.Text = "SET"
        Me.chkYoyakuKaigyo08.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo07
        '
        Me.chkYoyakuKaigyo07.AutoSize = True
        Me.chkYoyakuKaigyo07.Location = New System.Drawing.Point(84, 59)
        Me.chkYoyakuKaigyo07.Name = "chkYoyakuKaigyo07"
        Me.chkYoyakuKaigyo07.Size = New System.Drawing.Size(63, 16)
        Me.chkYoyakuKaigyo07.TabIndex = 66
        Me.chkYoyakuKaigyo07.TabStop = False
        Me.chkYoyakuKaigyo07.Text = "MERGE"
        Me.chkYoyakuKaigyo07.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo09
        '
        Me.chkYoyakuKaigyo09.AutoSize = True
        Me.chkYoyakuKaigyo09.Location = New System.Drawing.Point(224, 59)
        Me.chkYoyakuKaigyo09.Name = "chkYoyakuKaigyo09"
        Me.chkYoyakuKaigyo09.Size = New System.Drawing.Size(67, 16)
        Me.chkYoyakuKaigyo09.TabIndex = 65
        Me.chkYoyakuKaigyo09.TabStop = False
        Me.chkYoyakuKaigyo09.Text = "HAVING"
        Me.chkYoyakuKaigyo09.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo05
        '
        Me.chkYoyakuKaigyo05.AutoSize = True
        Me.chkYoyakuKaigyo05.Location = New System.Drawing.Point(312, 37)
        Me.chkYoyakuKaigyo05.Name = "chkYoyakuKaigyo05"
        Me.chkYoyakuKaigyo05.Size = New System.Drawing.Size(82, 16)
        Me.chkYoyakuKaigyo05.TabIndex = 64
        Me.chkYoyakuKaigyo05.TabStop = False
        Me.chkYoyakuKaigyo05.Text = "ORDER BY"
        Me.chkYoyakuKaigyo05.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo01
        '
        Me.chkYoyakuKaigyo01.AutoSize = True
        Me.chkYoyakuKaigyo01.Location = New System.Drawing.Point(12, 37)
        Me.chkYoyakuKaigyo01.Name = "chkYoyakuKaigyo01"
        Me.chkYoyakuKaigyo01.Size = New System.Drawing.Size(66, 16)
        Me.chkYoyakuKaigyo01.TabIndex = 63
        Me.chkYoyakuKaigyo01.TabStop = False
        Me.chkYoyakuKaigyo01.Text = "SELECT"
        Me.chkYoyakuKaigyo01.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo04
        '
        Me.chkYoyakuKaigyo04.AutoSize = True
        Me.chkYoyakuKaigyo04.Location = New System.Drawing.Point(224, 37)
        Me.chkYoyakuKaigyo04.Name = "chkYoyakuKaigyo04"
        Me.chkYoyakuKaigyo04.Size = New System.Drawing.Size(82, 16)
        Me.chkYoyakuKaigyo04.TabIndex = 62
        Me.chkYoyakuKaigyo04.TabStop = False
        Me.chkYoyakuKaigyo04.Text = "GROUP BY"
        Me.chkYoyakuKaigyo04.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo02
        '
        Me.chkYoyakuKaigyo02.AutoSize = True
        Me.chkYoyakuKaigyo02.Location = New System.Drawing.Point(84, 37)
        Me.chkYoyakuKaigyo02.Name = "chkYoyakuKaigyo02"
        Me.chkYoyakuKaigyo02.Size = New System.Drawing.Size(56, 16)
        Me.chkYoyakuKaigyo02.TabIndex = 61
        Me.chkYoyakuKaigyo02.TabStop = False
        Me.chkYoyakuKaigyo02.Text = "FROM"
        Me.chkYoyakuKaigyo02.UseVisualStyleBackColor = True
        '
        'chkYoyakuKaigyo03
        '
        Me.chkYoyakuKaigyo03.AutoSize = True
        Me.chkYoyakuKaigyo03.Location = New System.Drawing.Point(155, 37)
        Me.chkYoyakuKaigyo03.Name = "chkYoyakuKaigyo03"
        Me.chkYoyakuKaigyo03.Size = New System.Drawing.Size(63, 16)
        Me.chkYoyakuKaigyo03.TabIndex = 60
        Me.chkYoyakuKaigyo03.TabStop = False
        Me.chkYoyakuKaigyo03.Text = "WHERE"
        Me.chkYoyakuKaigyo03.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(224, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 15)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "桁以上"
        '
        'txtLngSQL
        '
        Me.txtLngSQL.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtLngSQL.Location = New System.Drawing.Point(181, 192)
        Me.txtLngSQL.MaxLength = 4
        Me.txtLngSQL.Name = "txtLngSQL"
        Me.txtLngSQL.Size = New System.Drawing.Size(37, 19)
        Me.txtLngSQL.TabIndex = 56
        Me.txtLngSQL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbtKakkoRen
        '
        Me.rbtKakkoRen.AutoSize = True
        Me.rbtKakkoRen.Location = New System.Drawing.Point(282, 149)
        Me.rbtKakkoRen.Name = "rbtKakkoRen"
        Me.rbtKakkoRen.Size = New System.Drawing.Size(68, 16)
        Me.rbtKakkoRen.TabIndex = 55
        Me.rbtKakkoRen.TabStop = True
        Me.rbtKakkoRen.Text = "連続のみ"
        Me.rbtKakkoRen.UseVisualStyleBackColor = True
        '
        'rbtKakkoALL
        '
        Me.rbtKakkoALL.AutoSize = True
        Me.rbtKakkoALL.Checked = True
        Me.rbtKakkoALL.Location = New System.Drawing.Point(232, 149)
        Me.rbtKakkoALL.Name = "rbtKakkoALL"
        Me.rbtKakkoALL.Size = New System.Drawing.Size(44, 16)
        Me.rbtKakkoALL.TabIndex = 54
        Me.rbtKakkoALL.TabStop = True
        Me.rbtKakkoALL.Text = "全て"
        Me.rbtKakkoALL.UseVisualStyleBackColor = True
        '
        'chkLngSQL
        '
        Me.chkLngSQL.AutoSize = True
        Me.chkLngSQL.Location = New System.Drawing.Point(15, 194)
        Me.chkLngSQL.Name = "chkLngSQL"
        Me.chkLngSQL.Size = New System.Drawing.Size(160, 16)
        Me.chkLngSQL.TabIndex = 49
        Me.chkLngSQL.TabStop = False
        Me.chkLngSQL.Text = "長い行は、適度に改行する。"
        Me.chkLngSQL.UseVisualStyleBackColor = True
        '
        'chkKakkoSage
        '
        Me.chkKakkoSage.AutoSize = True
        Me.chkKakkoSage.Location = New System.Drawing.Point(15, 150)
        Me.chkKakkoSage.Name = "chkKakkoSage"
        Me.chkKakkoSage.Size = New System.Drawing.Size(211, 16)
        Me.chkKakkoSage.TabIndex = 48
        Me.chkKakkoSage.TabStop = False
        Me.chkKakkoSage.Text = "括弧で囲まれているSQLを一段下げる。"
        Me.chkKakkoSage.UseVisualStyleBackColor = True
        '
        'chkOnCrlf
        '
        Me.chkOnCrlf.AutoSize = True
        Me.chkOnCrlf.Location = New System.Drawing.Point(15, 128)
        Me.chkOnCrlf.Name = "chkOnCrlf"
        Me.chkOnCrlf.Size = New System.Drawing.Size(123, 16)
        Me.chkOnCrlf.TabIndex = 47
        Me.chkOnCrlf.TabStop = False
        Me.chkOnCrlf.Text = "ONの前で改行する。"
        Me.chkOnCrlf.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(466, 524)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "詳細3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkEndTento)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 346)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 46)
        Me.GroupBox2.TabIndex = 50
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "タスク"
        '
        'chkEndTento
        '
        Me.chkEndTento.AutoSize = True
        Me.chkEndTento.Location = New System.Drawing.Point(8, 18)
        Me.chkEndTento.Name = "chkEndTento"
        Me.chkEndTento.Size = New System.Drawing.Size(196, 16)
        Me.chkEndTento.TabIndex = 49
        Me.chkEndTento.TabStop = False
        Me.chkEndTento.Text = "処理完了時にアイコンを点灯させる。"
        Me.chkEndTento.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label180)
        Me.GroupBox4.Controls.Add(Me.chkSyoto)
        Me.GroupBox4.Controls.Add(Me.txtSyoto)
        Me.GroupBox4.Controls.Add(Me.Label176)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(454, 85)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ショートカット"
        '
        'Label180
        '
        Me.Label180.Location = New System.Drawing.Point(27, 60)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(386, 18)
        Me.Label180.TabIndex = 61
        Me.Label180.Text = "※「保存」してアプリケーションを再起動後に反映されます。"
        '
        'chkSyoto
        '
        Me.chkSyoto.AutoSize = True
        Me.chkSyoto.Location = New System.Drawing.Point(8, 18)
        Me.chkSyoto.Name = "chkSyoto"
        Me.chkSyoto.Size = New System.Drawing.Size(370, 16)
        Me.chkSyoto.TabIndex = 57
        Me.chkSyoto.TabStop = False
        Me.chkSyoto.Text = "SQL整形にショートカットキーを割り当てる。(A～Z又は、0～9が設定可能)"
        Me.chkSyoto.UseVisualStyleBackColor = True
        '
        'txtSyoto
        '
        Me.txtSyoto.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSyoto.Location = New System.Drawing.Point(69, 36)
        Me.txtSyoto.MaxLength = 1
        Me.txtSyoto.Name = "txtSyoto"
        Me.txtSyoto.Size = New System.Drawing.Size(31, 19)
        Me.txtSyoto.TabIndex = 58
        Me.txtSyoto.Text = "Q"
        '
        'Label176
        '
        Me.Label176.Location = New System.Drawing.Point(35, 39)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(43, 20)
        Me.Label176.TabIndex = 18
        Me.Label176.Text = "Ctrl + "
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkKanryo)
        Me.GroupBox3.Controls.Add(Me.txtBtnShowName2)
        Me.GroupBox3.Controls.Add(Me.Label173)
        Me.GroupBox3.Controls.Add(Me.txtBtnShowName1)
        Me.GroupBox3.Controls.Add(Me.Label172)
        Me.GroupBox3.Controls.Add(Me.cmbWinColor)
        Me.GroupBox3.Controls.Add(Me.Label171)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.txtOpacity)
        Me.GroupBox3.Controls.Add(Me.txtWindowW)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.txtBtnW)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txtBtnY)
        Me.GroupBox3.Controls.Add(Me.txtWindowY)
        Me.GroupBox3.Controls.Add(Me.txtWindowH)
        Me.GroupBox3.Controls.Add(Me.txtBtnH)
        Me.GroupBox3.Controls.Add(Me.txtBtnX)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.txtWindowX)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 99)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(454, 241)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ウィンドウ設定"
        '
        'chkKanryo
        '
        Me.chkKanryo.AutoSize = True
        Me.chkKanryo.Location = New System.Drawing.Point(8, 215)
        Me.chkKanryo.Name = "chkKanryo"
        Me.chkKanryo.Size = New System.Drawing.Size(247, 16)
        Me.chkKanryo.TabIndex = 71
        Me.chkKanryo.TabStop = False
        Me.chkKanryo.Text = "タイトル欄にSQL整形完了割合(%)を表示する。"
        Me.chkKanryo.UseVisualStyleBackColor = True
        '
        'txtBtnShowName2
        '
        Me.txtBtnShowName2.Location = New System.Drawing.Point(212, 164)
        Me.txtBtnShowName2.MaxLength = 100
        Me.txtBtnShowName2.Name = "txtBtnShowName2"
        Me.txtBtnShowName2.Size = New System.Drawing.Size(131, 19)
        Me.txtBtnShowName2.TabIndex = 69
        Me.txtBtnShowName2.Text = "処理中"
        '
        'Label173
        '
        Me.Label173.Location = New System.Drawing.Point(17, 167)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(202, 17)
        Me.Label173.TabIndex = 57
        Me.Label173.Text = "処理中のボタン文字"
        '
        'txtBtnShowName1
        '
        Me.txtBtnShowName1.Location = New System.Drawing.Point(212, 142)
        Me.txtBtnShowName1.MaxLength = 100
        Me.txtBtnShowName1.Name = "txtBtnShowName1"
        Me.txtBtnShowName1.Size = New System.Drawing.Size(131, 19)
        Me.txtBtnShowName1.TabIndex = 68
        Me.txtBtnShowName1.Text = "実行"
        '
        'Label172
        '
        Me.Label172.Location = New System.Drawing.Point(17, 145)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(202, 17)
        Me.Label172.TabIndex = 55
        Me.Label172.Text = "処理開始ボタンの文字"
        '
        'cmbWinColor
        '
        Me.cmbWinColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWinColor.FormattingEnabled = True
        Me.cmbWinColor.Items.AddRange(New Object() {"変更無し", "黒", "白", "赤", "黄色", "青", "緑"})
        Me.cmbWinColor.Location = New System.Drawing.Point(212, 186)
        Me.cmbWinColor.Name = "cmbWinColor"
        Me.cmbWinColor.Size = New System.Drawing.Size(79, 20)
        Me.cmbWinColor.TabIndex = 70
        '
        'Label171
        '
        Me.Label171.Location = New System.Drawing.Point(17, 189)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(202, 17)
        Me.Label171.TabIndex = 21
        Me.Label171.Text = "処理中のボタン・ウィンドウの背景色"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(17, 113)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(386, 18)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "※透明度の設定は、「保存」してアプリケーションを再起動後に反映されます。"
        '
        'txtOpacity
        '
        Me.txtOpacity.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtOpacity.Location = New System.Drawing.Point(68, 90)
        Me.txtOpacity.MaxLength = 2
        Me.txtOpacity.Name = "txtOpacity"
        Me.txtOpacity.Size = New System.Drawing.Size(37, 19)
        Me.txtOpacity.TabIndex = 67
        Me.txtOpacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWindowW
        '
        Me.txtWindowW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWindowW.Location = New System.Drawing.Point(123, 55)
        Me.txtWindowW.MaxLength = 4
        Me.txtWindowW.Name = "txtWindowW"
        Me.txtWindowW.Size = New System.Drawing.Size(37, 19)
        Me.txtWindowW.TabIndex = 64
        Me.txtWindowW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(109, 93)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 20)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "%"
        '
        'txtBtnW
        '
        Me.txtBtnW.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBtnW.Location = New System.Drawing.Point(288, 54)
        Me.txtBtnW.MaxLength = 4
        Me.txtBtnW.Name = "txtBtnW"
        Me.txtBtnW.Size = New System.Drawing.Size(37, 19)
        Me.txtBtnW.TabIndex = 66
        Me.txtBtnW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(17, 93)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 14)
        Me.Label32.TabIndex = 18
        Me.Label32.Text = "透明度："
        '
        'txtBtnY
        '
        Me.txtBtnY.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBtnY.Location = New System.Drawing.Point(201, 54)
        Me.txtBtnY.MaxLength = 4
        Me.txtBtnY.Name = "txtBtnY"
        Me.txtBtnY.Size = New System.Drawing.Size(37, 19)
        Me.txtBtnY.TabIndex = 65
        Me.txtBtnY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWindowY
        '
        Me.txtWindowY.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWindowY.Location = New System.Drawing.Point(33, 55)
        Me.txtWindowY.MaxLength = 4
        Me.txtWindowY.Name = "txtWindowY"
        Me.txtWindowY.Size = New System.Drawing.Size(37, 19)
        Me.txtWindowY.TabIndex = 63
        Me.txtWindowY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWindowH
        '
        Me.txtWindowH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWindowH.Location = New System.Drawing.Point(123, 32)
        Me.txtWindowH.MaxLength = 4
        Me.txtWindowH.Name = "txtWindowH"
        Me.txtWindowH.Size = New System.Drawing.Size(37, 19)
        Me.txtWindowH.TabIndex = 60
        Me.txtWindowH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBtnH
        '
        Me.txtBtnH.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBtnH.Location = New System.Drawing.Point(288, 31)
        Me.txtBtnH.MaxLength = 4
        Me.txtBtnH.Name = "txtBtnH"
        Me.txtBtnH.Size = New System.Drawing.Size(37, 19)
        Me.txtBtnH.TabIndex = 62
        Me.txtBtnH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBtnX
        '
        Me.txtBtnX.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBtnX.Location = New System.Drawing.Point(201, 31)
        Me.txtBtnX.MaxLength = 4
        Me.txtBtnX.Name = "txtBtnX"
        Me.txtBtnX.Size = New System.Drawing.Size(37, 19)
        Me.txtBtnX.TabIndex = 61
        Me.txtBtnX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(102, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 20)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "幅："
        '
        'txtWindowX
        '
        Me.txtWindowX.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWindowX.Location = New System.Drawing.Point(33, 32)
        Me.txtWindowX.MaxLength = 4
        Me.txtWindowX.Name = "txtWindowX"
        Me.txtWindowX.Size = New System.Drawing.Size(37, 19)
        Me.txtWindowX.TabIndex = 59
        Me.txtWindowX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(267, 58)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 20)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "幅："
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(186, 58)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 20)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "Y："
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(95, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 20)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "高さ："
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(259, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 20)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "高さ："
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(185, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 20)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "X："
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(17, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 20)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Y："
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(17, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 20)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "X："
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(17, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 14)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "起動位置"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(90, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(84, 28)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "ウィンドウサイズ"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(256, 15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 19)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "ボタン大きさ"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(184, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 19)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "ボタン位置"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnOmake)
        Me.TabPage4.Controls.Add(Me.lblOmake)
        Me.TabPage4.Controls.Add(Me.Label166)
        Me.TabPage4.Controls.Add(Me.Label167)
        Me.TabPage4.Controls.Add(Me.Label168)
        Me.TabPage4.Controls.Add(Me.Label154)
        Me.TabPage4.Controls.Add(Me.Label155)
        Me.TabPage4.Controls.Add(Me.Label156)
        Me.TabPage4.Controls.Add(Me.Label157)
        Me.TabPage4.Controls.Add(Me.Label158)
        Me.TabPage4.Controls.Add(Me.Label159)
        Me.TabPage4.Controls.Add(Me.Label160)
        Me.TabPage4.Controls.Add(Me.Label161)
        Me.TabPage4.Controls.Add(Me.Label162)
        Me.TabPage4.Controls.Add(Me.Label139)
        Me.TabPage4.Controls.Add(Me.Label163)
        Me.TabPage4.Controls.Add(Me.Label164)
        Me.TabPage4.Controls.Add(Me.Label165)
        Me.TabPage4.Controls.Add(Me.Label151)
        Me.TabPage4.Controls.Add(Me.btnHelp)
        Me.TabPage4.Controls.Add(Me.Label133)
        Me.TabPage4.Controls.Add(Me.Label134)
        Me.TabPage4.Controls.Add(Me.Label135)
        Me.TabPage4.Controls.Add(Me.Label136)
        Me.TabPage4.Controls.Add(Me.Label137)
        Me.TabPage4.Controls.Add(Me.Label138)
        Me.TabPage4.Controls.Add(Me.Label127)
        Me.TabPage4.Controls.Add(Me.Label128)
        Me.TabPage4.Controls.Add(Me.Label129)
        Me.TabPage4.Controls.Add(Me.Label130)
        Me.TabPage4.Controls.Add(Me.Label131)
        Me.TabPage4.Controls.Add(Me.Label132)
        Me.TabPage4.Controls.Add(Me.lblCopyright)
        Me.TabPage4.Controls.Add(Me.Label116)
        Me.TabPage4.Controls.Add(Me.btnBar)
        Me.TabPage4.Controls.Add(Me.txtMsg)
        Me.TabPage4.Controls.Add(Me.lblCompanyName)
        Me.TabPage4.Controls.Add(Me.lblVer)
        Me.TabPage4.Controls.Add(Me.Label115)
        Me.TabPage4.Controls.Add(Me.Label114)
        Me.TabPage4.Controls.Add(Me.Label113)
        Me.TabPage4.Controls.Add(Me.Label112)
        Me.TabPage4.Controls.Add(Me.Label111)
        Me.TabPage4.Controls.Add(Me.Label110)
        Me.TabPage4.Controls.Add(Me.Label109)
        Me.TabPage4.Controls.Add(Me.Label108)
        Me.TabPage4.Controls.Add(Me.Label107)
        Me.TabPage4.Controls.Add(Me.Label106)
        Me.TabPage4.Controls.Add(Me.Label105)
        Me.TabPage4.Controls.Add(Me.Label104)
        Me.TabPage4.Controls.Add(Me.Label103)
        Me.TabPage4.Controls.Add(Me.Label92)
        Me.TabPage4.Controls.Add(Me.Label93)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.Label96)
        Me.TabPage4.Controls.Add(Me.Label97)
        Me.TabPage4.Controls.Add(Me.Label98)
        Me.TabPage4.Controls.Add(Me.Label126)
        Me.TabPage4.Controls.Add(Me.Label99)
        Me.TabPage4.Controls.Add(Me.Label100)
        Me.TabPage4.Controls.Add(Me.Label101)
        Me.TabPage4.Controls.Add(Me.Label102)
        Me.TabPage4.Controls.Add(Me.Label81)
        Me.TabPage4.Controls.Add(Me.Label82)
        Me.TabPage4.Controls.Add(Me.Label83)
        Me.TabPage4.Controls.Add(Me.Label84)
        Me.TabPage4.Controls.Add(Me.Label85)
        Me.TabPage4.Controls.Add(Me.Label125)
        Me.TabPage4.Controls.Add(Me.Label86)
        Me.TabPage4.Controls.Add(Me.Label87)
        Me.TabPage4.Controls.Add(Me.Label88)
        Me.TabPage4.Controls.Add(Me.Label89)
        Me.TabPage4.Controls.Add(Me.Label90)
        Me.TabPage4.Controls.Add(Me.Label91)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Controls.Add(Me.Label76)
        Me.TabPage4.Controls.Add(Me.Label123)
        Me.TabPage4.Controls.Add(Me.Label77)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.Label80)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label122)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.Label120)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Controls.Add(Me.Label45)
        Me.TabPage4.Controls.Add(Me.Label46)
        Me.TabPage4.Controls.Add(Me.Label47)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label118)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(466, 524)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "バージョン情報"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnOmake
        '
        Me.btnOmake.Location = New System.Drawing.Point(126, 270)
        Me.btnOmake.Name = "btnOmake"
        Me.btnOmake.Size = New System.Drawing.Size(247, 23)
        Me.btnOmake.TabIndex = 75
        Me.btnOmake.UseVisualStyleBackColor = True
        Me.btnOmake.Visible = False
        '
        'lblOmake
        '
        Me.lblOmake.AutoSize = True
        Me.lblOmake.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblOmake.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOmake.Location = New System.Drawing.Point(71, 275)
        Me.lblOmake.Name = "lblOmake"
        Me.lblOmake.Size = New System.Drawing.Size(41, 12)
        Me.lblOmake.TabIndex = 227
        Me.lblOmake.Text = "おまけ"
        Me.lblOmake.Visible = False
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label166.Location = New System.Drawing.Point(398, 128)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(68, 34)
        Me.Label166.TabIndex = 226
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label167.Location = New System.Drawing.Point(398, 94)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(68, 34)
        Me.Label167.TabIndex = 225
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label168.Location = New System.Drawing.Point(398, 60)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(68, 34)
        Me.Label168.TabIndex = 224
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label154.Location = New System.Drawing.Point(398, 467)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(68, 34)
        Me.Label154.TabIndex = 223
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label155.Location = New System.Drawing.Point(398, 434)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(68, 34)
        Me.Label155.TabIndex = 222
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label156.Location = New System.Drawing.Point(398, 400)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(68, 34)
        Me.Label156.TabIndex = 221
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label157.Location = New System.Drawing.Point(398, 366)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(68, 34)
        Me.Label157.TabIndex = 220
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.White
        Me.Label158.Location = New System.Drawing.Point(398, 332)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(68, 34)
        Me.Label158.TabIndex = 219
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label159.Location = New System.Drawing.Point(398, 230)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(68, 34)
        Me.Label159.TabIndex = 218
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label160.Location = New System.Drawing.Point(398, 264)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(68, 34)
        Me.Label160.TabIndex = 217
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label161.Location = New System.Drawing.Point(398, 298)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(68, 34)
        Me.Label161.TabIndex = 216
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(398, 196)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(68, 34)
        Me.Label162.TabIndex = 215
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(398, 501)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(68, 34)
        Me.Label139.TabIndex = 214
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label163.Location = New System.Drawing.Point(398, 162)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(68, 34)
        Me.Label163.TabIndex = 214
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.White
        Me.Label164.Location = New System.Drawing.Point(398, -8)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(68, 34)
        Me.Label164.TabIndex = 213
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label165.Location = New System.Drawing.Point(398, 26)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(68, 34)
        Me.Label165.TabIndex = 212
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label151.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.Location = New System.Drawing.Point(71, 243)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(42, 12)
        Me.Label151.TabIndex = 211
        Me.Label151.Text = "ヘルプ"
        Me.Label151.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(126, 238)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(247, 23)
        Me.btnHelp.TabIndex = 74
        Me.btnHelp.Text = "http://www.sample-author.example/help.htm"
        Me.btnHelp.UseVisualStyleBackColor = True
        Me.btnHelp.Visible = False
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(330, 467)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(68, 34)
        Me.Label133.TabIndex = 209
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(262, 467)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(68, 34)
        Me.Label134.TabIndex = 208
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(194, 467)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(68, 34)
        Me.Label135.TabIndex = 207
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(126, 467)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(68, 34)
        Me.Label136.TabIndex = 206
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(60, 467)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(68, 34)
        Me.Label137.TabIndex = 205
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(-8, 467)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(68, 34)
        Me.Label138.TabIndex = 204
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(330, 434)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(68, 34)
        Me.Label127.TabIndex = 203
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(262, 434)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(68, 34)
        Me.Label128.TabIndex = 202
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(194, 434)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(68, 34)
        Me.Label129.TabIndex = 201
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(126, 434)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(68, 34)
        Me.Label130.TabIndex = 200
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(60, 434)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(68, 34)
        Me.Label131.TabIndex = 199
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(-8, 434)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(68, 34)
        Me.Label132.TabIndex = 198
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCopyright.Font = New System.Drawing.Font("Century", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCopyright.Location = New System.Drawing.Point(80, 40)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(132, 15)
        Me.lblCopyright.TabIndex = 197
        Me.lblCopyright.Text = "Copyright (C) 2007-2021"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label116.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(71, 210)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(52, 12)
        Me.Label116.TabIndex = 196
        Me.Label116.Text = "サポート"
        Me.Label116.Visible = False
        '
        'btnBar
        '
        Me.btnBar.Location = New System.Drawing.Point(126, 205)
        Me.btnBar.Name = "btnBar"
        Me.btnBar.Size = New System.Drawing.Size(247, 23)
        Me.btnBar.TabIndex = 73
        Me.btnBar.Text = "http://www.sample-author.example/"
        Me.btnBar.UseVisualStyleBackColor = True
        Me.btnBar.Visible = False
        '
        'txtMsg
        '
        Me.txtMsg.BackColor = System.Drawing.Color.White
        Me.txtMsg.Location = New System.Drawing.Point(80, 97)
        Me.txtMsg.Multiline = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.ReadOnly = True
        Me.txtMsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMsg.Size = New System.Drawing.Size(297, 79)
        Me.txtMsg.TabIndex = 72
        Me.txtMsg.Text = "著作権、その他" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                         "・このソフトウェアはフリーウェアですが著作権は作者が" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                         "  保持します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・このソフトウェ" & _
                         "アによるいかなる損害に対しても作者は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  保障致しません。"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCompanyName.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCompanyName.Location = New System.Drawing.Point(229, 40)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(71, 16)
        Me.lblCompanyName.TabIndex = 113
        Me.lblCompanyName.Text = "SampleWorks@"
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblVer.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblVer.Location = New System.Drawing.Point(77, 56)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(303, 25)
        Me.lblVer.TabIndex = 114
        Me.lblVer.Text = "SQL Convert System 1.0.x.x"
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(72, 33)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(315, 56)
        Me.Label115.TabIndex = 118
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(126, 400)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(68, 34)
        Me.Label114.TabIndex = 193
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(126, 366)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(68, 34)
        Me.Label113.TabIndex = 192
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(194, 400)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(68, 34)
        Me.Label112.TabIndex = 191
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(262, 400)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(68, 34)
        Me.Label111.TabIndex = 190
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(262, 366)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(68, 34)
        Me.Label110.TabIndex = 189
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(330, 400)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(68, 34)
        Me.Label109.TabIndex = 188
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(330, -8)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(68, 34)
        Me.Label108.TabIndex = 187
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(194, -8)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(68, 34)
        Me.Label107.TabIndex = 186
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(59, -8)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(68, 34)
        Me.Label106.TabIndex = 185
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(60, 400)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(68, 34)
        Me.Label105.TabIndex = 184
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(-8, 400)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(68, 34)
        Me.Label104.TabIndex = 183
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(-8, 366)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(68, 34)
        Me.Label103.TabIndex = 182
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(330, 366)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(68, 34)
        Me.Label92.TabIndex = 181
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(330, 264)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(68, 34)
        Me.Label93.TabIndex = 180
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(330, 298)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(68, 34)
        Me.Label94.TabIndex = 179
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(330, 332)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(68, 34)
        Me.Label95.TabIndex = 178
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(330, 230)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(68, 34)
        Me.Label96.TabIndex = 177
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(330, 196)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(68, 34)
        Me.Label97.TabIndex = 176
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(330, 26)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(68, 34)
        Me.Label98.TabIndex = 175
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(330, 501)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(68, 34)
        Me.Label126.TabIndex = 174
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(330, 162)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(68, 34)
        Me.Label99.TabIndex = 174
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(330, 128)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(68, 34)
        Me.Label100.TabIndex = 173
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(330, 94)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(68, 34)
        Me.Label101.TabIndex = 172
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(330, 60)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(68, 34)
        Me.Label102.TabIndex = 171
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(262, 332)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(68, 34)
        Me.Label81.TabIndex = 170
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(262, 230)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(68, 34)
        Me.Label82.TabIndex = 169
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(262, 264)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(68, 34)
        Me.Label83.TabIndex = 168
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(262, 298)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(68, 34)
        Me.Label84.TabIndex = 167
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(262, 196)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(68, 34)
        Me.Label85.TabIndex = 166
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(262, 501)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(68, 34)
        Me.Label125.TabIndex = 165
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(262, 162)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(68, 34)
        Me.Label86.TabIndex = 165
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(262, -8)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(68, 34)
        Me.Label87.TabIndex = 164
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(262, 128)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(68, 34)
        Me.Label88.TabIndex = 163
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(262, 94)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(68, 34)
        Me.Label89.TabIndex = 162
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(262, 60)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(68, 34)
        Me.Label90.TabIndex = 161
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(262, 26)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(68, 34)
        Me.Label91.TabIndex = 160
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(194, 366)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(68, 34)
        Me.Label70.TabIndex = 159
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(194, 264)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(68, 34)
        Me.Label71.TabIndex = 158
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(194, 298)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(68, 34)
        Me.Label72.TabIndex = 157
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(194, 332)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(68, 34)
        Me.Label73.TabIndex = 156
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(194, 230)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(68, 34)
        Me.Label74.TabIndex = 155
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(194, 196)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(68, 34)
        Me.Label75.TabIndex = 154
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(194, 26)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(68, 34)
        Me.Label76.TabIndex = 153
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(194, 501)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(68, 34)
        Me.Label123.TabIndex = 152
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(194, 162)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(68, 34)
        Me.Label77.TabIndex = 152
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(194, 128)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(68, 34)
        Me.Label78.TabIndex = 151
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(194, 94)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(68, 34)
        Me.Label79.TabIndex = 150
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(194, 60)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(68, 34)
        Me.Label80.TabIndex = 149
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(126, 332)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 34)
        Me.Label59.TabIndex = 148
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(126, 230)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(68, 34)
        Me.Label60.TabIndex = 147
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(126, 264)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(68, 34)
        Me.Label61.TabIndex = 146
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(126, 298)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(68, 34)
        Me.Label62.TabIndex = 145
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(126, 196)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(68, 34)
        Me.Label63.TabIndex = 144
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(126, 501)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(68, 34)
        Me.Label122.TabIndex = 143
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(126, 162)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(68, 34)
        Me.Label64.TabIndex = 143
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(126, -8)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(68, 34)
        Me.Label65.TabIndex = 142
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(126, 128)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(68, 34)
        Me.Label66.TabIndex = 141
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(126, 94)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 34)
        Me.Label67.TabIndex = 140
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(126, 60)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(68, 34)
        Me.Label68.TabIndex = 139
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(126, 26)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(68, 34)
        Me.Label69.TabIndex = 138
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(60, 366)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(68, 34)
        Me.Label48.TabIndex = 137
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(60, 264)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(68, 34)
        Me.Label49.TabIndex = 136
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(60, 298)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(68, 34)
        Me.Label50.TabIndex = 135
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(60, 332)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(68, 34)
        Me.Label51.TabIndex = 134
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(60, 230)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(68, 34)
        Me.Label52.TabIndex = 133
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(60, 196)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(68, 34)
        Me.Label53.TabIndex = 132
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(60, 26)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(68, 34)
        Me.Label54.TabIndex = 131
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(60, 501)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(68, 34)
        Me.Label120.TabIndex = 130
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(60, 162)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 34)
        Me.Label55.TabIndex = 130
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(60, 128)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 34)
        Me.Label56.TabIndex = 129
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(60, 94)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(68, 34)
        Me.Label57.TabIndex = 128
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(60, 60)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(68, 34)
        Me.Label58.TabIndex = 127
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(-8, 332)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 34)
        Me.Label44.TabIndex = 126
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(-8, 230)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 34)
        Me.Label45.TabIndex = 125
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(-8, 264)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(68, 34)
        Me.Label46.TabIndex = 124
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(-8, 298)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(68, 34)
        Me.Label47.TabIndex = 123
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(-8, 196)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 34)
        Me.Label43.TabIndex = 122
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(-8, 501)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(68, 34)
        Me.Label118.TabIndex = 121
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(-8, 162)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(68, 34)
        Me.Label42.TabIndex = 121
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(0, -8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 34)
        Me.Label41.TabIndex = 120
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(-8, 128)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(68, 34)
        Me.Label40.TabIndex = 119
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(-8, 94)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(68, 34)
        Me.Label39.TabIndex = 117
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(-8, 60)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 34)
        Me.Label38.TabIndex = 116
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(-8, 26)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(68, 34)
        Me.Label37.TabIndex = 115
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtImage
        '
        Me.txtImage.AcceptsReturn = True
        Me.txtImage.AcceptsTab = True
        Me.txtImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtImage.Location = New System.Drawing.Point(482, 24)
        Me.txtImage.Multiline = True
        Me.txtImage.Name = "txtImage"
        Me.txtImage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtImage.Size = New System.Drawing.Size(379, 550)
        Me.txtImage.TabIndex = 999
        Me.txtImage.WordWrap = False
        '
        'btnImageclr
        '
        Me.btnImageclr.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnImageclr.Location = New System.Drawing.Point(634, 2)
        Me.btnImageclr.Name = "btnImageclr"
        Me.btnImageclr.Size = New System.Drawing.Size(112, 21)
        Me.btnImageclr.TabIndex = 33
        Me.btnImageclr.Text = "整形イメージ初期化"
        Me.btnImageclr.UseVisualStyleBackColor = True
        '
        'btnImageShow
        '
        Me.btnImageShow.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnImageShow.Location = New System.Drawing.Point(750, 2)
        Me.btnImageShow.Name = "btnImageShow"
        Me.btnImageShow.Size = New System.Drawing.Size(112, 21)
        Me.btnImageShow.TabIndex = 1000
        Me.btnImageShow.Text = "整形イメージ更新"
        Me.btnImageShow.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(480, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 12)
        Me.Label10.TabIndex = 1001
        Me.Label10.Text = "整形イメージ"
        '
        'Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(869, 581)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnImageShow)
        Me.Controls.Add(Me.btnImageclr)
        Me.Controls.Add(Me.txtImage)
        Me.Controls.Add(Me.TabCnt)
        Me.Controls.Add(Me.btnSyokika)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCansel)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "オプション"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpYotakugo.ResumeLayout(False)
        Me.grpYotakugo.PerformLayout()
        Me.TabCnt.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grpKomento.ResumeLayout(False)
        Me.grpKomento.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
