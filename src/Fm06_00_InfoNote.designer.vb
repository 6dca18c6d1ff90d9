Partial Class Fm06_00_InfoNote
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm06_00_InfoNote))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cb_届出区分 = New System.Windows.Forms.ComboBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cb_30日調査対応被験薬区分 = New System.Windows.Forms.ComboBox()
        Me.cb_届出分類 = New System.Windows.Forms.ComboBox()
        Me.tb_変更回数 = New System.Windows.Forms.TextBox()
        Me.tb_届出年月日 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tb_中止理由 = New System.Windows.Forms.TextBox()
        Me.tb_その後の対応状況 = New System.Windows.Forms.TextBox()
        Me.tb_中止日年月日 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoNameAddressManufactPlant = New System.Windows.Forms.Button()
        Me.dgv_製造所又は営業所の名称及び所在地 = New System.Windows.Forms.DataGridView()
        Me.col_順序番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所在地1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_所在地2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_業者コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.cb_併用機械器具_該当 = New System.Windows.Forms.ComboBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.dgv_機械器具 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_APPLICABLEORNOT = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tb_当該届出_その他 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.cb_マイクロ_該当 = New System.Windows.Forms.ComboBox()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.cb_ゲノム_該当 = New System.Windows.Forms.ComboBox()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.cb_国際共同治験_該当 = New System.Windows.Forms.ComboBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.tb_国際共同治験_内容 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.cb_臨床試験_該当 = New System.Windows.Forms.ComboBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.tb_主たる被験薬_その他 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.cb_コンビ_該当 = New System.Windows.Forms.ComboBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.cb_コンパニオン_該当 = New System.Windows.Forms.ComboBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.cb_生物由来_該当 = New System.Windows.Forms.ComboBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.cb_カルタヘナ_該当 = New System.Windows.Forms.ComboBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.tb_カルタヘナ_詳述 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.dgv_外国製造業者に関する情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_InfoForeignManufacturer = New System.Windows.Forms.Button()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.dgv_治験届出者に関する情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_InfoPersonFillNote = New System.Windows.Forms.Button()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.dgv_備考 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_Remarks = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoNameDocuments = New System.Windows.Forms.Button()
        Me.dgv_資料名情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_備考 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cb_試験の種類 = New System.Windows.Forms.ComboBox()
        Me.cb_開発の相 = New System.Windows.Forms.ComboBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoCro = New System.Windows.Forms.Button()
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoCoordInvestigator = New System.Windows.Forms.Button()
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_ChargeOutPersonClinTrial = New System.Windows.Forms.Button()
        Me.dgv_治験の費用負担者 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.tb_終了日年月日 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.tb_開始日年月日 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode = New System.Windows.Forms.Button()
        Me.dgv_投与経路コード情報2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_用法及び用量 = New System.Windows.Forms.TextBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.tb_予定被験者数_合計 = New System.Windows.Forms.TextBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.tb_予定被験者数_被験薬 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tb_有償の理由等 = New System.Windows.Forms.TextBox()
        Me.tb_対象疾患 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tb_目的 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.tb_実施計画書識別記号 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_InfoAdminRouteCode = New System.Windows.Forms.Button()
        Me.dgv_投与経路コード情報1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_予定される用法及び用量 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.tb_薬効分類番号 = New System.Windows.Forms.TextBox()
        Me.btn_薬効分類番号検索 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tb_予定される効能又は効果 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tb_製造方法 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.dgv_剤形コード情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_InfoDosageFormCode = New System.Windows.Forms.Button()
        Me.tb_成分及び分量 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgv_製造所又は営業所の名称及び所在地, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.dgv_機械器具, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.dgv_外国製造業者に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox20.SuspendLayout()
        CType(Me.dgv_治験届出者に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.dgv_備考, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.dgv_資料名情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox16.SuspendLayout()
        CType(Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.dgv_治験の費用負担者, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.dgv_投与経路コード情報2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.dgv_投与経路コード情報1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.dgv_剤形コード情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.cb_届出区分)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.cb_30日調査対応被験薬区分)
        Me.GroupBox1.Controls.Add(Me.cb_届出分類)
        Me.GroupBox1.Controls.Add(Me.tb_変更回数)
        Me.GroupBox1.Controls.Add(Me.tb_届出年月日)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1059, 169)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        'cb_届出区分
        Me.cb_届出区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_届出区分.FormattingEnabled = True
        Me.cb_届出区分.Location = New System.Drawing.Point(177, 107)
        Me.cb_届出区分.Name = "cb_届出区分"
        Me.cb_届出区分.Size = New System.Drawing.Size(800, 20)
        Me.cb_届出区分.TabIndex = 9
        'Button18
        Me.Button18.Location = New System.Drawing.Point(983, 104)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(67, 24)
        Me.Button18.TabIndex = 8
        Me.Button18.TabStop = False
        Me.Button18.Tag = "CATEGORYNOTE"
        Me.Button18.Text = "変更情報"
        Me.Button18.UseVisualStyleBackColor = True
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.SpringGreen
        Me.Label25.Location = New System.Drawing.Point(23, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "届出区分"
        'cb_30日調査対応被験薬区分
        Me.cb_30日調査対応被験薬区分.FormattingEnabled = True
        Me.cb_30日調査対応被験薬区分.Location = New System.Drawing.Point(251, 138)
        Me.cb_30日調査対応被験薬区分.Name = "cb_30日調査対応被験薬区分"
        Me.cb_30日調査対応被験薬区分.Size = New System.Drawing.Size(726, 20)
        Me.cb_30日調査対応被験薬区分.TabIndex = 3
        'cb_届出分類
        Me.cb_届出分類.FormattingEnabled = True
        Me.cb_届出分類.Location = New System.Drawing.Point(177, 47)
        Me.cb_届出分類.Name = "cb_届出分類"
        Me.cb_届出分類.Size = New System.Drawing.Size(800, 20)
        Me.cb_届出分類.TabIndex = 1
        'tb_変更回数
        Me.tb_変更回数.Location = New System.Drawing.Point(177, 78)
        Me.tb_変更回数.Name = "tb_変更回数"
        Me.tb_変更回数.Size = New System.Drawing.Size(800, 19)
        Me.tb_変更回数.TabIndex = 2
        'tb_届出年月日
        Me.tb_届出年月日.Location = New System.Drawing.Point(177, 16)
        Me.tb_届出年月日.Name = "tb_届出年月日"
        Me.tb_届出年月日.Size = New System.Drawing.Size(800, 19)
        Me.tb_届出年月日.TabIndex = 0
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(213, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "主たる被験薬の30日調査対応被験薬区分"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "変更回数"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "届出分類"
        'Button1
        Me.Button1.Location = New System.Drawing.Point(983, 135)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.TabStop = False
        Me.Button1.Tag = "CATEGTESTPRODUCTSUBJ30DAYREVIEW"
        Me.Button1.Text = "変更情報"
        Me.Button1.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "届出年月日"
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.tb_中止理由)
        Me.GroupBox2.Controls.Add(Me.tb_その後の対応状況)
        Me.GroupBox2.Controls.Add(Me.tb_中止日年月日)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1059, 119)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "中止情報"
        'tb_中止理由
        Me.tb_中止理由.Location = New System.Drawing.Point(177, 59)
        Me.tb_中止理由.Name = "tb_中止理由"
        Me.tb_中止理由.Size = New System.Drawing.Size(800, 19)
        Me.tb_中止理由.TabIndex = 1
        'tb_その後の対応状況
        Me.tb_その後の対応状況.Location = New System.Drawing.Point(177, 90)
        Me.tb_その後の対応状況.Name = "tb_その後の対応状況"
        Me.tb_その後の対応状況.Size = New System.Drawing.Size(800, 19)
        Me.tb_その後の対応状況.TabIndex = 2
        'tb_中止日年月日
        Me.tb_中止日年月日.Location = New System.Drawing.Point(177, 28)
        Me.tb_中止日年月日.Name = "tb_中止日年月日"
        Me.tb_中止日年月日.Size = New System.Drawing.Size(800, 19)
        Me.tb_中止日年月日.TabIndex = 0
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "その後の対応状況"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "中止理由"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "中止日年月日"
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.btn_Add_InfoNameAddressManufactPlant)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 336)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "主たる被験薬の製造所又は営業所（治験薬提供者）の名称及び所在地"
        'btn_Add_InfoNameAddressManufactPlant
        Me.btn_Add_InfoNameAddressManufactPlant.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoNameAddressManufactPlant.Name = "btn_Add_InfoNameAddressManufactPlant"
        Me.btn_Add_InfoNameAddressManufactPlant.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoNameAddressManufactPlant.TabIndex = 0
        Me.btn_Add_InfoNameAddressManufactPlant.Text = "追加"
        Me.btn_Add_InfoNameAddressManufactPlant.UseVisualStyleBackColor = True
        'dgv_製造所又は営業所の名称及び所在地
        Me.dgv_製造所又は営業所の名称及び所在地.AllowUserToAddRows = False
        Me.dgv_製造所又は営業所の名称及び所在地.AllowUserToDeleteRows = False
        Me.dgv_製造所又は営業所の名称及び所在地.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_製造所又は営業所の名称及び所在地.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_順序番号, Me.col_名称, Me.所在地1, Me.col_所在地2, Me.col_業者コード})
        Me.dgv_製造所又は営業所の名称及び所在地.Location = New System.Drawing.Point(38, 384)
        Me.dgv_製造所又は営業所の名称及び所在地.MultiSelect = False
        Me.dgv_製造所又は営業所の名称及び所在地.Name = "dgv_製造所又は営業所の名称及び所在地"
        Me.dgv_製造所又は営業所の名称及び所在地.ReadOnly = True
        Me.dgv_製造所又は営業所の名称及び所在地.RowHeadersVisible = False
        Me.dgv_製造所又は営業所の名称及び所在地.RowTemplate.Height = 21
        Me.dgv_製造所又は営業所の名称及び所在地.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_製造所又は営業所の名称及び所在地.Size = New System.Drawing.Size(1025, 228)
        Me.dgv_製造所又は営業所の名称及び所在地.TabIndex = 1
        'col_順序番号
        Me.col_順序番号.FillWeight = 80.0!
        Me.col_順序番号.HeaderText = "順序番号"
        Me.col_順序番号.MaxInputLength = 2
        Me.col_順序番号.Name = "col_順序番号"
        Me.col_順序番号.ReadOnly = True
        Me.col_順序番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_順序番号.Width = 80
        'col_名称
        Me.col_名称.FillWeight = 250.0!
        Me.col_名称.HeaderText = "名称"
        Me.col_名称.Name = "col_名称"
        Me.col_名称.ReadOnly = True
        Me.col_名称.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_名称.Width = 250
        '所在地1
        Me.所在地1.FillWeight = 300.0!
        Me.所在地1.HeaderText = "所在地1"
        Me.所在地1.Name = "所在地1"
        Me.所在地1.ReadOnly = True
        Me.所在地1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所在地1.Width = 300
        'col_所在地2
        Me.col_所在地2.FillWeight = 300.0!
        Me.col_所在地2.HeaderText = "所在地2"
        Me.col_所在地2.Name = "col_所在地2"
        Me.col_所在地2.ReadOnly = True
        Me.col_所在地2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_所在地2.Width = 300
        'col_業者コード
        Me.col_業者コード.HeaderText = "業者コード"
        Me.col_業者コード.Name = "col_業者コード"
        Me.col_業者コード.ReadOnly = True
        Me.col_業者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Panel1
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.GroupBox24)
        Me.Panel1.Controls.Add(Me.GroupBox23)
        Me.Panel1.Controls.Add(Me.GroupBox20)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.dgv_製造所又は営業所の名称及び所在地)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1110, 700)
        Me.Panel1.TabIndex = 11
        'GroupBox18
        Me.GroupBox18.BackColor = System.Drawing.Color.SpringGreen
        Me.GroupBox18.Controls.Add(Me.Button31)
        Me.GroupBox18.Controls.Add(Me.GroupBox33)
        Me.GroupBox18.Controls.Add(Me.tb_当該届出_その他)
        Me.GroupBox18.Controls.Add(Me.Label24)
        Me.GroupBox18.Controls.Add(Me.GroupBox29)
        Me.GroupBox18.Controls.Add(Me.GroupBox30)
        Me.GroupBox18.Controls.Add(Me.GroupBox31)
        Me.GroupBox18.Controls.Add(Me.GroupBox32)
        Me.GroupBox18.Location = New System.Drawing.Point(14, 3554)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(1058, 651)
        Me.GroupBox18.TabIndex = 14
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "当該届出に関するその他の情報"
        'Button31
        Me.Button31.Location = New System.Drawing.Point(985, 613)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(67, 24)
        Me.Button31.TabIndex = 19
        Me.Button31.TabStop = False
        Me.Button31.Tag = "INFOOTHERS_PROTOCOL/OTHERCOMMENTS_PROTOCOL"
        Me.Button31.Text = "変更情報"
        Me.Button31.UseVisualStyleBackColor = True
        'GroupBox33
        Me.GroupBox33.Controls.Add(Me.cb_併用機械器具_該当)
        Me.GroupBox33.Controls.Add(Me.Button30)
        Me.GroupBox33.Controls.Add(Me.dgv_機械器具)
        Me.GroupBox33.Controls.Add(Me.btn_Add_APPLICABLEORNOT)
        Me.GroupBox33.Controls.Add(Me.Label38)
        Me.GroupBox33.Location = New System.Drawing.Point(11, 309)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(1047, 303)
        Me.GroupBox33.TabIndex = 7
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "当該届出に関する治験に併用する機械器具等の記載"
        'cb_併用機械器具_該当
        Me.cb_併用機械器具_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_併用機械器具_該当.FormattingEnabled = True
        Me.cb_併用機械器具_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_併用機械器具_該当.Name = "cb_併用機械器具_該当"
        Me.cb_併用機械器具_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_併用機械器具_該当.TabIndex = 19
        'Button30
        Me.Button30.Location = New System.Drawing.Point(974, 23)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(67, 24)
        Me.Button30.TabIndex = 18
        Me.Button30.TabStop = False
        Me.Button30.Tag = "INFOOTHERS_PROTOCOL/INFOCOMBEQUIPMENT/APPLICABLEORNOT"
        Me.Button30.Text = "変更情報"
        Me.Button30.UseVisualStyleBackColor = True
        'dgv_機械器具
        Me.dgv_機械器具.AllowUserToAddRows = False
        Me.dgv_機械器具.AllowUserToDeleteRows = False
        Me.dgv_機械器具.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_機械器具.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.dgv_機械器具.Location = New System.Drawing.Point(19, 93)
        Me.dgv_機械器具.MultiSelect = False
        Me.dgv_機械器具.Name = "dgv_機械器具"
        Me.dgv_機械器具.ReadOnly = True
        Me.dgv_機械器具.RowHeadersVisible = False
        Me.dgv_機械器具.RowTemplate.Height = 21
        Me.dgv_機械器具.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_機械器具.Size = New System.Drawing.Size(998, 187)
        Me.dgv_機械器具.TabIndex = 6
        'DataGridViewTextBoxColumn30
        Me.DataGridViewTextBoxColumn30.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn30.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 80
        'DataGridViewTextBoxColumn31
        Me.DataGridViewTextBoxColumn31.FillWeight = 1000.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "内容"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 1000
        'btn_Add_APPLICABLEORNOT
        Me.btn_Add_APPLICABLEORNOT.Location = New System.Drawing.Point(19, 63)
        Me.btn_Add_APPLICABLEORNOT.Name = "btn_Add_APPLICABLEORNOT"
        Me.btn_Add_APPLICABLEORNOT.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_APPLICABLEORNOT.TabIndex = 5
        Me.btn_Add_APPLICABLEORNOT.Text = "追加"
        Me.btn_Add_APPLICABLEORNOT.UseVisualStyleBackColor = True
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(18, 31)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(63, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "該当の有無"
        'tb_当該届出_その他
        Me.tb_当該届出_その他.Location = New System.Drawing.Point(178, 618)
        Me.tb_当該届出_その他.Name = "tb_当該届出_その他"
        Me.tb_当該届出_その他.Size = New System.Drawing.Size(800, 19)
        Me.tb_当該届出_その他.TabIndex = 6
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 621)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 12)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "その他"
        'GroupBox29
        Me.GroupBox29.Controls.Add(Me.cb_マイクロ_該当)
        Me.GroupBox29.Controls.Add(Me.Button29)
        Me.GroupBox29.Controls.Add(Me.Label33)
        Me.GroupBox29.Location = New System.Drawing.Point(11, 241)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(1046, 59)
        Me.GroupBox29.TabIndex = 3
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "マイクロドーズ臨床試験を利用した開発品目"
        'cb_マイクロ_該当
        Me.cb_マイクロ_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_マイクロ_該当.FormattingEnabled = True
        Me.cb_マイクロ_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_マイクロ_該当.Name = "cb_マイクロ_該当"
        Me.cb_マイクロ_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_マイクロ_該当.TabIndex = 18
        'Button29
        Me.Button29.Location = New System.Drawing.Point(974, 23)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(67, 24)
        Me.Button29.TabIndex = 17
        Me.Button29.TabStop = False
        Me.Button29.Tag = "INFOOTHERS_PROTOCOL/INFOPRODUSINGMDCLINTRIAL/APPLICABLEORNOT"
        Me.Button29.Text = "変更情報"
        Me.Button29.UseVisualStyleBackColor = True
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(18, 31)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "該当の有無等"
        'GroupBox30
        Me.GroupBox30.Controls.Add(Me.cb_ゲノム_該当)
        Me.GroupBox30.Controls.Add(Me.Button28)
        Me.GroupBox30.Controls.Add(Me.Label34)
        Me.GroupBox30.Location = New System.Drawing.Point(11, 173)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(1047, 59)
        Me.GroupBox30.TabIndex = 2
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "ゲノム検査等を含む治験"
        'cb_ゲノム_該当
        Me.cb_ゲノム_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_ゲノム_該当.FormattingEnabled = True
        Me.cb_ゲノム_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_ゲノム_該当.Name = "cb_ゲノム_該当"
        Me.cb_ゲノム_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_ゲノム_該当.TabIndex = 17
        'Button28
        Me.Button28.Location = New System.Drawing.Point(974, 23)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(67, 24)
        Me.Button28.TabIndex = 16
        Me.Button28.TabStop = False
        Me.Button28.Tag = "INFOOTHERS_PROTOCOL/INFOCLINTRIALINCLUDINGGENETEST/APPLICABLEORNOT"
        Me.Button28.Text = "変更情報"
        Me.Button28.UseVisualStyleBackColor = True
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(18, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "該当の有無等"
        'GroupBox31
        Me.GroupBox31.Controls.Add(Me.cb_国際共同治験_該当)
        Me.GroupBox31.Controls.Add(Me.Button27)
        Me.GroupBox31.Controls.Add(Me.Button26)
        Me.GroupBox31.Controls.Add(Me.tb_国際共同治験_内容)
        Me.GroupBox31.Controls.Add(Me.Label36)
        Me.GroupBox31.Controls.Add(Me.Label35)
        Me.GroupBox31.Location = New System.Drawing.Point(11, 82)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(1047, 85)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "国際共同治験"
        'cb_国際共同治験_該当
        Me.cb_国際共同治験_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_国際共同治験_該当.FormattingEnabled = True
        Me.cb_国際共同治験_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_国際共同治験_該当.Name = "cb_国際共同治験_該当"
        Me.cb_国際共同治験_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_国際共同治験_該当.TabIndex = 16
        'Button27
        Me.Button27.Location = New System.Drawing.Point(974, 53)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(67, 24)
        Me.Button27.TabIndex = 15
        Me.Button27.TabStop = False
        Me.Button27.Tag = "INFOOTHERS_PROTOCOL/INFOGLOBALCLINTRIAL/CONTENTS"
        Me.Button27.Text = "変更情報"
        Me.Button27.UseVisualStyleBackColor = True
        'Button26
        Me.Button26.Location = New System.Drawing.Point(974, 23)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(67, 24)
        Me.Button26.TabIndex = 14
        Me.Button26.TabStop = False
        Me.Button26.Tag = "INFOOTHERS_PROTOCOL/INFOGLOBALCLINTRIAL/APPLICABLEORNOT"
        Me.Button26.Text = "変更情報"
        Me.Button26.UseVisualStyleBackColor = True
        'tb_国際共同治験_内容
        Me.tb_国際共同治験_内容.Location = New System.Drawing.Point(166, 56)
        Me.tb_国際共同治験_内容.Name = "tb_国際共同治験_内容"
        Me.tb_国際共同治験_内容.Size = New System.Drawing.Size(800, 19)
        Me.tb_国際共同治験_内容.TabIndex = 6
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(18, 59)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "内容"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(18, 31)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(63, 12)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "該当の有無"
        'GroupBox32
        Me.GroupBox32.Controls.Add(Me.cb_臨床試験_該当)
        Me.GroupBox32.Controls.Add(Me.Button25)
        Me.GroupBox32.Controls.Add(Me.Label37)
        Me.GroupBox32.Location = New System.Drawing.Point(11, 17)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(1047, 56)
        Me.GroupBox32.TabIndex = 0
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "臨床試験の位置付け"
        'cb_臨床試験_該当
        Me.cb_臨床試験_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_臨床試験_該当.FormattingEnabled = True
        Me.cb_臨床試験_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_臨床試験_該当.Name = "cb_臨床試験_該当"
        Me.cb_臨床試験_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_臨床試験_該当.TabIndex = 14
        'Button25
        Me.Button25.Location = New System.Drawing.Point(974, 23)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(67, 24)
        Me.Button25.TabIndex = 13
        Me.Button25.TabStop = False
        Me.Button25.Tag = "INFOOTHERS_PROTOCOL/INFOEXPANDEDACCESSPROG/TYPEEXPANDEDACCESSPROG"
        Me.Button25.Text = "変更情報"
        Me.Button25.UseVisualStyleBackColor = True
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(18, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(75, 12)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "該当の有無等"
        'GroupBox24
        Me.GroupBox24.BackColor = System.Drawing.Color.SpringGreen
        Me.GroupBox24.Controls.Add(Me.Button24)
        Me.GroupBox24.Controls.Add(Me.tb_主たる被験薬_その他)
        Me.GroupBox24.Controls.Add(Me.Label32)
        Me.GroupBox24.Controls.Add(Me.GroupBox28)
        Me.GroupBox24.Controls.Add(Me.GroupBox27)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox25)
        Me.GroupBox24.Location = New System.Drawing.Point(13, 3195)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1058, 347)
        Me.GroupBox24.TabIndex = 13
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "主たる被験薬のその他の情報"
        'Button24
        Me.Button24.Location = New System.Drawing.Point(986, 314)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(67, 24)
        Me.Button24.TabIndex = 12
        Me.Button24.TabStop = False
        Me.Button24.Tag = "INFOOTHERS_PRIMARY/OTHERCOMMENTS_PRIMARY"
        Me.Button24.Text = "変更情報"
        Me.Button24.UseVisualStyleBackColor = True
        'tb_主たる被験薬_その他
        Me.tb_主たる被験薬_その他.Location = New System.Drawing.Point(178, 317)
        Me.tb_主たる被験薬_その他.Name = "tb_主たる被験薬_その他"
        Me.tb_主たる被験薬_その他.Size = New System.Drawing.Size(800, 19)
        Me.tb_主たる被験薬_その他.TabIndex = 6
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 320)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 12)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "その他"
        'GroupBox28
        Me.GroupBox28.Controls.Add(Me.cb_コンビ_該当)
        Me.GroupBox28.Controls.Add(Me.Button23)
        Me.GroupBox28.Controls.Add(Me.Label31)
        Me.GroupBox28.Location = New System.Drawing.Point(11, 241)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(1047, 59)
        Me.GroupBox28.TabIndex = 3
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "コンビネーション製品に関する治験"
        'cb_コンビ_該当
        Me.cb_コンビ_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_コンビ_該当.FormattingEnabled = True
        Me.cb_コンビ_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_コンビ_該当.Name = "cb_コンビ_該当"
        Me.cb_コンビ_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_コンビ_該当.TabIndex = 12
        'Button23
        Me.Button23.Location = New System.Drawing.Point(975, 23)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(67, 24)
        Me.Button23.TabIndex = 11
        Me.Button23.TabStop = False
        Me.Button23.Tag = "INFOOTHERS_PRIMARY/INFOCLINTRIALFORCOMBINATIONPROD/APPLICABLEORNOT"
        Me.Button23.Text = "変更情報"
        Me.Button23.UseVisualStyleBackColor = True
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(18, 31)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "該当の有無"
        'GroupBox27
        Me.GroupBox27.Controls.Add(Me.cb_コンパニオン_該当)
        Me.GroupBox27.Controls.Add(Me.Button22)
        Me.GroupBox27.Controls.Add(Me.Label29)
        Me.GroupBox27.Location = New System.Drawing.Point(11, 177)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(1048, 59)
        Me.GroupBox27.TabIndex = 2
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "対応するコンパニオン診断薬等の開発"
        'cb_コンパニオン_該当
        Me.cb_コンパニオン_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_コンパニオン_該当.FormattingEnabled = True
        Me.cb_コンパニオン_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_コンパニオン_該当.Name = "cb_コンパニオン_該当"
        Me.cb_コンパニオン_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_コンパニオン_該当.TabIndex = 11
        'Button22
        Me.Button22.Location = New System.Drawing.Point(975, 23)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(67, 24)
        Me.Button22.TabIndex = 10
        Me.Button22.TabStop = False
        Me.Button22.Tag = "INFOOTHERS_PRIMARY/INFORESEARCHFORCODX/APPLICABLEORNOT"
        Me.Button22.Text = "変更情報"
        Me.Button22.UseVisualStyleBackColor = True
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(18, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "該当の有無"
        'GroupBox26
        Me.GroupBox26.Controls.Add(Me.cb_生物由来_該当)
        Me.GroupBox26.Controls.Add(Me.Button21)
        Me.GroupBox26.Controls.Add(Me.Label30)
        Me.GroupBox26.Location = New System.Drawing.Point(11, 111)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(1048, 59)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "生物由来製品に指定が見込まれる薬物を用いる治験"
        'cb_生物由来_該当
        Me.cb_生物由来_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_生物由来_該当.FormattingEnabled = True
        Me.cb_生物由来_該当.Location = New System.Drawing.Point(166, 26)
        Me.cb_生物由来_該当.Name = "cb_生物由来_該当"
        Me.cb_生物由来_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_生物由来_該当.TabIndex = 10
        'Button21
        Me.Button21.Location = New System.Drawing.Point(974, 23)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(67, 24)
        Me.Button21.TabIndex = 9
        Me.Button21.TabStop = False
        Me.Button21.Tag = "INFOOTHERS_PRIMARY/INFOCLINTRIALWITHBIOLOGICALPROD/TYPEBIOLOGICALPROD"
        Me.Button21.Text = "変更情報"
        Me.Button21.UseVisualStyleBackColor = True
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(18, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "該当の有無等"
        'GroupBox25
        Me.GroupBox25.Controls.Add(Me.cb_カルタヘナ_該当)
        Me.GroupBox25.Controls.Add(Me.Button20)
        Me.GroupBox25.Controls.Add(Me.Button19)
        Me.GroupBox25.Controls.Add(Me.tb_カルタヘナ_詳述)
        Me.GroupBox25.Controls.Add(Me.Label28)
        Me.GroupBox25.Controls.Add(Me.Label27)
        Me.GroupBox25.Location = New System.Drawing.Point(11, 17)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(1047, 88)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "カルタヘナ法の対象となる薬物を用いる治験"
        'cb_カルタヘナ_該当
        Me.cb_カルタヘナ_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_カルタヘナ_該当.FormattingEnabled = True
        Me.cb_カルタヘナ_該当.Location = New System.Drawing.Point(166, 28)
        Me.cb_カルタヘナ_該当.Name = "cb_カルタヘナ_該当"
        Me.cb_カルタヘナ_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_カルタヘナ_該当.TabIndex = 9
        'Button20
        Me.Button20.Location = New System.Drawing.Point(974, 55)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(67, 24)
        Me.Button20.TabIndex = 8
        Me.Button20.TabStop = False
        Me.Button20.Tag = "INFOOTHERS_PRIMARY/INFOCLINTRIALWITHDRUGCARTAGENA/DETAIL"
        Me.Button20.Text = "変更情報"
        Me.Button20.UseVisualStyleBackColor = True
        'Button19
        Me.Button19.Location = New System.Drawing.Point(974, 25)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(67, 24)
        Me.Button19.TabIndex = 7
        Me.Button19.TabStop = False
        Me.Button19.Tag = "INFOOTHERS_PRIMARY/INFOCLINTRIALWITHDRUGCARTAGENA/TYPECLINTRIALWITHDRUGCARTAGENA"
        Me.Button19.Text = "変更情報"
        Me.Button19.UseVisualStyleBackColor = True
        'tb_カルタヘナ_詳述
        Me.tb_カルタヘナ_詳述.Location = New System.Drawing.Point(166, 60)
        Me.tb_カルタヘナ_詳述.Name = "tb_カルタヘナ_詳述"
        Me.tb_カルタヘナ_詳述.Size = New System.Drawing.Size(800, 19)
        Me.tb_カルタヘナ_詳述.TabIndex = 6
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(18, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 12)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "該当する場合の詳述"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 31)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 12)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "該当の有無等"
        'GroupBox23
        Me.GroupBox23.Controls.Add(Me.dgv_外国製造業者に関する情報)
        Me.GroupBox23.Controls.Add(Me.btn_Add_InfoForeignManufacturer)
        Me.GroupBox23.Location = New System.Drawing.Point(13, 5186)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox23.TabIndex = 12
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "海外依頼者、外国製造業者に関する情報"
        'dgv_外国製造業者に関する情報
        Me.dgv_外国製造業者に関する情報.AllowUserToAddRows = False
        Me.dgv_外国製造業者に関する情報.AllowUserToDeleteRows = False
        Me.dgv_外国製造業者に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_外国製造業者に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29})
        Me.dgv_外国製造業者に関する情報.Location = New System.Drawing.Point(25, 48)
        Me.dgv_外国製造業者に関する情報.MultiSelect = False
        Me.dgv_外国製造業者に関する情報.Name = "dgv_外国製造業者に関する情報"
        Me.dgv_外国製造業者に関する情報.ReadOnly = True
        Me.dgv_外国製造業者に関する情報.RowHeadersVisible = False
        Me.dgv_外国製造業者に関する情報.RowTemplate.Height = 21
        Me.dgv_外国製造業者に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_外国製造業者に関する情報.Size = New System.Drawing.Size(1025, 228)
        Me.dgv_外国製造業者に関する情報.TabIndex = 1
        'DataGridViewTextBoxColumn21
        Me.DataGridViewTextBoxColumn21.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn21.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 80
        'DataGridViewTextBoxColumn22
        Me.DataGridViewTextBoxColumn22.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "外国製造業者の名称(邦文)"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 120
        'DataGridViewTextBoxColumn23
        Me.DataGridViewTextBoxColumn23.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "外国製造業者の(代表者の)氏名(邦文)"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 120
        'DataGridViewTextBoxColumn24
        Me.DataGridViewTextBoxColumn24.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "所在地1(邦文)"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 120
        'DataGridViewTextBoxColumn25
        Me.DataGridViewTextBoxColumn25.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn25.HeaderText = "所在地2(邦文)"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 120
        'DataGridViewTextBoxColumn26
        Me.DataGridViewTextBoxColumn26.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn26.HeaderText = "外国製造業者の名称(外国文)"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 120
        'DataGridViewTextBoxColumn27
        Me.DataGridViewTextBoxColumn27.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "外国製造業者の(代表者の)氏名(外国文)"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 120
        'DataGridViewTextBoxColumn28
        Me.DataGridViewTextBoxColumn28.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "所在地1(外国文)"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 120
        'DataGridViewTextBoxColumn29
        Me.DataGridViewTextBoxColumn29.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "所在地2(外国文)"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 120
        'btn_Add_InfoForeignManufacturer
        Me.btn_Add_InfoForeignManufacturer.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoForeignManufacturer.Name = "btn_Add_InfoForeignManufacturer"
        Me.btn_Add_InfoForeignManufacturer.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoForeignManufacturer.TabIndex = 0
        Me.btn_Add_InfoForeignManufacturer.Text = "追加"
        Me.btn_Add_InfoForeignManufacturer.UseVisualStyleBackColor = True
        'GroupBox20
        Me.GroupBox20.Controls.Add(Me.dgv_治験届出者に関する情報)
        Me.GroupBox20.Controls.Add(Me.btn_Add_InfoPersonFillNote)
        Me.GroupBox20.Location = New System.Drawing.Point(13, 4890)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox20.TabIndex = 11
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "治験届出者に関する情報"
        'dgv_治験届出者に関する情報
        Me.dgv_治験届出者に関する情報.AllowUserToAddRows = False
        Me.dgv_治験届出者に関する情報.AllowUserToDeleteRows = False
        Me.dgv_治験届出者に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験届出者に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
        Me.dgv_治験届出者に関する情報.Location = New System.Drawing.Point(25, 48)
        Me.dgv_治験届出者に関する情報.MultiSelect = False
        Me.dgv_治験届出者に関する情報.Name = "dgv_治験届出者に関する情報"
        Me.dgv_治験届出者に関する情報.ReadOnly = True
        Me.dgv_治験届出者に関する情報.RowHeadersVisible = False
        Me.dgv_治験届出者に関する情報.RowTemplate.Height = 21
        Me.dgv_治験届出者に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験届出者に関する情報.Size = New System.Drawing.Size(1025, 228)
        Me.dgv_治験届出者に関する情報.TabIndex = 1
        'DataGridViewTextBoxColumn20
        Me.DataGridViewTextBoxColumn20.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 80
        'Column5
        Me.Column5.FillWeight = 130.0!
        Me.Column5.HeaderText = "治験届出者の種別"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 130
        'Column6
        Me.Column6.HeaderText = "届出者の名称"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column7
        Me.Column7.HeaderText = "代表者の氏名"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column8
        Me.Column8.HeaderText = "所在地1"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column9
        Me.Column9.HeaderText = "所在地2"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column10
        Me.Column10.HeaderText = "業者コード"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column11
        Me.Column11.HeaderText = "担当者の氏名"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column12
        Me.Column12.HeaderText = "担当者の所属"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column13
        Me.Column13.HeaderText = "電話番号"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'Column14
        Me.Column14.FillWeight = 200.0!
        Me.Column14.HeaderText = "ＦＡＸ番号又はメールアドレス"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Width = 200
        'btn_Add_InfoPersonFillNote
        Me.btn_Add_InfoPersonFillNote.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoPersonFillNote.Name = "btn_Add_InfoPersonFillNote"
        Me.btn_Add_InfoPersonFillNote.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoPersonFillNote.TabIndex = 0
        Me.btn_Add_InfoPersonFillNote.Text = "追加"
        Me.btn_Add_InfoPersonFillNote.UseVisualStyleBackColor = True
        'GroupBox19
        Me.GroupBox19.Controls.Add(Me.dgv_備考)
        Me.GroupBox19.Controls.Add(Me.btn_Add_Remarks)
        Me.GroupBox19.Location = New System.Drawing.Point(13, 4211)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(1058, 286)
        Me.GroupBox19.TabIndex = 9
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "備考"
        'dgv_備考
        Me.dgv_備考.AllowUserToAddRows = False
        Me.dgv_備考.AllowUserToDeleteRows = False
        Me.dgv_備考.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_備考.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.dgv_備考.Location = New System.Drawing.Point(25, 48)
        Me.dgv_備考.MultiSelect = False
        Me.dgv_備考.Name = "dgv_備考"
        Me.dgv_備考.ReadOnly = True
        Me.dgv_備考.RowHeadersVisible = False
        Me.dgv_備考.RowTemplate.Height = 21
        Me.dgv_備考.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_備考.Size = New System.Drawing.Size(1025, 228)
        Me.dgv_備考.TabIndex = 1
        'DataGridViewTextBoxColumn16
        Me.DataGridViewTextBoxColumn16.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 80
        'DataGridViewTextBoxColumn17
        Me.DataGridViewTextBoxColumn17.FillWeight = 1000.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "内容"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 1000
        'btn_Add_Remarks
        Me.btn_Add_Remarks.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_Remarks.Name = "btn_Add_Remarks"
        Me.btn_Add_Remarks.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_Remarks.TabIndex = 0
        Me.btn_Add_Remarks.Text = "追加"
        Me.btn_Add_Remarks.UseVisualStyleBackColor = True
        'GroupBox21
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.tb_備考)
        Me.GroupBox21.Controls.Add(Me.Label26)
        Me.GroupBox21.Location = New System.Drawing.Point(13, 4519)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(1059, 354)
        Me.GroupBox21.TabIndex = 10
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "届書添付資料"
        'GroupBox22
        Me.GroupBox22.Controls.Add(Me.btn_Add_InfoNameDocuments)
        Me.GroupBox22.Controls.Add(Me.dgv_資料名情報)
        Me.GroupBox22.Location = New System.Drawing.Point(11, 29)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(1039, 287)
        Me.GroupBox22.TabIndex = 0
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "資料名情報"
        'btn_Add_InfoNameDocuments
        Me.btn_Add_InfoNameDocuments.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_InfoNameDocuments.Name = "btn_Add_InfoNameDocuments"
        Me.btn_Add_InfoNameDocuments.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoNameDocuments.TabIndex = 0
        Me.btn_Add_InfoNameDocuments.Text = "追加"
        Me.btn_Add_InfoNameDocuments.UseVisualStyleBackColor = True
        'dgv_資料名情報
        Me.dgv_資料名情報.AllowUserToAddRows = False
        Me.dgv_資料名情報.AllowUserToDeleteRows = False
        Me.dgv_資料名情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_資料名情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        Me.dgv_資料名情報.Location = New System.Drawing.Point(25, 49)
        Me.dgv_資料名情報.MultiSelect = False
        Me.dgv_資料名情報.Name = "dgv_資料名情報"
        Me.dgv_資料名情報.ReadOnly = True
        Me.dgv_資料名情報.RowHeadersVisible = False
        Me.dgv_資料名情報.RowTemplate.Height = 21
        Me.dgv_資料名情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_資料名情報.Size = New System.Drawing.Size(1005, 228)
        Me.dgv_資料名情報.TabIndex = 1
        'DataGridViewTextBoxColumn18
        Me.DataGridViewTextBoxColumn18.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn18.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 80
        'DataGridViewTextBoxColumn19
        Me.DataGridViewTextBoxColumn19.FillWeight = 1000.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "資料名"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 1000
        'tb_備考
        Me.tb_備考.Location = New System.Drawing.Point(169, 326)
        Me.tb_備考.Name = "tb_備考"
        Me.tb_備考.Size = New System.Drawing.Size(800, 19)
        Me.tb_備考.TabIndex = 1
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 329)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "備考"
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.cb_試験の種類)
        Me.GroupBox8.Controls.Add(Me.cb_開発の相)
        Me.GroupBox8.Controls.Add(Me.GroupBox17)
        Me.GroupBox8.Controls.Add(Me.GroupBox16)
        Me.GroupBox8.Controls.Add(Me.GroupBox15)
        Me.GroupBox8.Controls.Add(Me.GroupBox14)
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.tb_有償の理由等)
        Me.GroupBox8.Controls.Add(Me.tb_対象疾患)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.tb_目的)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Button17)
        Me.GroupBox8.Controls.Add(Me.tb_実施計画書識別記号)
        Me.GroupBox8.Controls.Add(Me.Button13)
        Me.GroupBox8.Controls.Add(Me.Button10)
        Me.GroupBox8.Controls.Add(Me.Button9)
        Me.GroupBox8.Controls.Add(Me.Button8)
        Me.GroupBox8.Controls.Add(Me.Button7)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Location = New System.Drawing.Point(13, 1505)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1058, 1677)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "治験計画の概要"
        'cb_試験の種類
        Me.cb_試験の種類.FormattingEnabled = True
        Me.cb_試験の種類.Location = New System.Drawing.Point(177, 87)
        Me.cb_試験の種類.Name = "cb_試験の種類"
        Me.cb_試験の種類.Size = New System.Drawing.Size(800, 20)
        Me.cb_試験の種類.TabIndex = 2
        'cb_開発の相
        Me.cb_開発の相.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_開発の相.FormattingEnabled = True
        Me.cb_開発の相.Location = New System.Drawing.Point(177, 56)
        Me.cb_開発の相.Name = "cb_開発の相"
        Me.cb_開発の相.Size = New System.Drawing.Size(800, 20)
        Me.cb_開発の相.TabIndex = 1
        'GroupBox17
        Me.GroupBox17.Controls.Add(Me.btn_Add_InfoCro)
        Me.GroupBox17.Controls.Add(Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 1378)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(1044, 287)
        Me.GroupBox17.TabIndex = 11
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "治験の依頼（準備）及び管理に関する業務の全部又は一部を受託する者（開発業務受託機関（ＣＲＯ））の氏" & _
            "名、住所及び委託する業務の範囲"
        'btn_Add_InfoCro
        Me.btn_Add_InfoCro.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_InfoCro.Name = "btn_Add_InfoCro"
        Me.btn_Add_InfoCro.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoCro.TabIndex = 0
        Me.btn_Add_InfoCro.Text = "追加"
        Me.btn_Add_InfoCro.UseVisualStyleBackColor = True
        'dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.AllowUserToAddRows = False
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.AllowUserToDeleteRows = False
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.Column3, Me.Column4, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15})
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.Location = New System.Drawing.Point(25, 49)
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.MultiSelect = False
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.Name = "dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲"
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.ReadOnly = True
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.RowHeadersVisible = False
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.RowTemplate.Height = 21
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.Size = New System.Drawing.Size(1010, 228)
        Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲.TabIndex = 1
        'DataGridViewTextBoxColumn13
        Me.DataGridViewTextBoxColumn13.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 80
        'Column3
        Me.Column3.FillWeight = 120.0!
        Me.Column3.HeaderText = "氏名"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 120
        'Column4
        Me.Column4.FillWeight = 250.0!
        Me.Column4.HeaderText = "住所１"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 250
        'DataGridViewTextBoxColumn14
        Me.DataGridViewTextBoxColumn14.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "住所２"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 250
        'DataGridViewTextBoxColumn15
        Me.DataGridViewTextBoxColumn15.FillWeight = 350.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "委託する業務の範囲"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 350
        'GroupBox16
        Me.GroupBox16.Controls.Add(Me.btn_Add_InfoCoordInvestigator)
        Me.GroupBox16.Controls.Add(Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 1080)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(1044, 287)
        Me.GroupBox16.TabIndex = 10
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "治験調整医師又は治験調整委員会構成医師に関する情報"
        'btn_Add_InfoCoordInvestigator
        Me.btn_Add_InfoCoordInvestigator.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_InfoCoordInvestigator.Name = "btn_Add_InfoCoordInvestigator"
        Me.btn_Add_InfoCoordInvestigator.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoCoordInvestigator.TabIndex = 0
        Me.btn_Add_InfoCoordInvestigator.Text = "追加"
        Me.btn_Add_InfoCoordInvestigator.UseVisualStyleBackColor = True
        'dgv_治験調整医師又は治験調整委員会構成医師に関する情報
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.AllowUserToAddRows = False
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.AllowUserToDeleteRows = False
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.Column1, Me.Column2, Me.DataGridViewTextBoxColumn11})
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.Location = New System.Drawing.Point(25, 49)
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.MultiSelect = False
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.Name = "dgv_治験調整医師又は治験調整委員会構成医師に関する情報"
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.ReadOnly = True
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.RowHeadersVisible = False
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.RowTemplate.Height = 21
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.Size = New System.Drawing.Size(1010, 228)
        Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報.TabIndex = 1
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 80
        'Column1
        Me.Column1.FillWeight = 160.0!
        Me.Column1.HeaderText = "治験調整医師の氏名"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 160
        'Column2
        Me.Column2.FillWeight = 300.0!
        Me.Column2.HeaderText = "治験調整医師の所属機関"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 300
        'DataGridViewTextBoxColumn11
        Me.DataGridViewTextBoxColumn11.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "治験調整医師の所属"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 300
        'GroupBox15
        Me.GroupBox15.Controls.Add(Me.btn_Add_ChargeOutPersonClinTrial)
        Me.GroupBox15.Controls.Add(Me.dgv_治験の費用負担者)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 785)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(1044, 287)
        Me.GroupBox15.TabIndex = 9
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "治験の費用負担者に関する情報"
        'btn_Add_ChargeOutPersonClinTrial
        Me.btn_Add_ChargeOutPersonClinTrial.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_ChargeOutPersonClinTrial.Name = "btn_Add_ChargeOutPersonClinTrial"
        Me.btn_Add_ChargeOutPersonClinTrial.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_ChargeOutPersonClinTrial.TabIndex = 0
        Me.btn_Add_ChargeOutPersonClinTrial.Text = "追加"
        Me.btn_Add_ChargeOutPersonClinTrial.UseVisualStyleBackColor = True
        'dgv_治験の費用負担者
        Me.dgv_治験の費用負担者.AllowUserToAddRows = False
        Me.dgv_治験の費用負担者.AllowUserToDeleteRows = False
        Me.dgv_治験の費用負担者.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験の費用負担者.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.dgv_治験の費用負担者.Location = New System.Drawing.Point(25, 49)
        Me.dgv_治験の費用負担者.MultiSelect = False
        Me.dgv_治験の費用負担者.Name = "dgv_治験の費用負担者"
        Me.dgv_治験の費用負担者.ReadOnly = True
        Me.dgv_治験の費用負担者.RowHeadersVisible = False
        Me.dgv_治験の費用負担者.RowTemplate.Height = 21
        Me.dgv_治験の費用負担者.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験の費用負担者.Size = New System.Drawing.Size(1010, 228)
        Me.dgv_治験の費用負担者.TabIndex = 1
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 80
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "費用負担者氏名"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 120
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.HeaderText = "妥当性"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'GroupBox14
        Me.GroupBox14.Controls.Add(Me.tb_終了日年月日)
        Me.GroupBox14.Controls.Add(Me.Button16)
        Me.GroupBox14.Controls.Add(Me.Button15)
        Me.GroupBox14.Controls.Add(Me.tb_開始日年月日)
        Me.GroupBox14.Controls.Add(Me.Label21)
        Me.GroupBox14.Controls.Add(Me.Label22)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 648)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(1053, 90)
        Me.GroupBox14.TabIndex = 7
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "実施期間"
        'tb_終了日年月日
        Me.tb_終了日年月日.Location = New System.Drawing.Point(171, 59)
        Me.tb_終了日年月日.Name = "tb_終了日年月日"
        Me.tb_終了日年月日.Size = New System.Drawing.Size(800, 19)
        Me.tb_終了日年月日.TabIndex = 1
        'Button16
        Me.Button16.Location = New System.Drawing.Point(977, 56)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(67, 24)
        Me.Button16.TabIndex = 3
        Me.Button16.TabStop = False
        Me.Button16.Tag = "SUMMARYPROTOCOL/WHOLEDURATIONCLINTRIAL/ENDDATECLINTRIAL"
        Me.Button16.Text = "変更情報"
        Me.Button16.UseVisualStyleBackColor = True
        'Button15
        Me.Button15.Location = New System.Drawing.Point(977, 25)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(67, 24)
        Me.Button15.TabIndex = 1
        Me.Button15.TabStop = False
        Me.Button15.Tag = "SUMMARYPROTOCOL/WHOLEDURATIONCLINTRIAL/STARTDATECLINTRIAL"
        Me.Button15.Text = "変更情報"
        Me.Button15.UseVisualStyleBackColor = True
        'tb_開始日年月日
        Me.tb_開始日年月日.Location = New System.Drawing.Point(171, 28)
        Me.tb_開始日年月日.Name = "tb_開始日年月日"
        Me.tb_開始日年月日.Size = New System.Drawing.Size(800, 19)
        Me.tb_開始日年月日.TabIndex = 0
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(17, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "終了日年月日"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(17, 31)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "開始日年月日"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.GroupBox13)
        Me.GroupBox10.Controls.Add(Me.tb_用法及び用量)
        Me.GroupBox10.Controls.Add(Me.Button14)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 286)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1053, 356)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "主たる被験薬の用法及び用量情報"
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode)
        Me.GroupBox13.Controls.Add(Me.dgv_投与経路コード情報2)
        Me.GroupBox13.Location = New System.Drawing.Point(11, 60)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(1033, 287)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "投与経路コード情報"
        'btn_Add_InfoDosageAdmin_InfoAdminRouteCode
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode.Name = "btn_Add_InfoDosageAdmin_InfoAdminRouteCode"
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode.TabIndex = 0
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode.Text = "追加"
        Me.btn_Add_InfoDosageAdmin_InfoAdminRouteCode.UseVisualStyleBackColor = True
        'dgv_投与経路コード情報2
        Me.dgv_投与経路コード情報2.AllowUserToAddRows = False
        Me.dgv_投与経路コード情報2.AllowUserToDeleteRows = False
        Me.dgv_投与経路コード情報2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_投与経路コード情報2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.dgv_投与経路コード情報2.Location = New System.Drawing.Point(25, 49)
        Me.dgv_投与経路コード情報2.MultiSelect = False
        Me.dgv_投与経路コード情報2.Name = "dgv_投与経路コード情報2"
        Me.dgv_投与経路コード情報2.ReadOnly = True
        Me.dgv_投与経路コード情報2.RowHeadersVisible = False
        Me.dgv_投与経路コード情報2.RowTemplate.Height = 21
        Me.dgv_投与経路コード情報2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_投与経路コード情報2.Size = New System.Drawing.Size(999, 228)
        Me.dgv_投与経路コード情報2.TabIndex = 1
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 80
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "投与経路コード"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        'tb_用法及び用量
        Me.tb_用法及び用量.Location = New System.Drawing.Point(171, 26)
        Me.tb_用法及び用量.Name = "tb_用法及び用量"
        Me.tb_用法及び用量.Size = New System.Drawing.Size(800, 19)
        Me.tb_用法及び用量.TabIndex = 0
        'Button14
        Me.Button14.Location = New System.Drawing.Point(977, 23)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(67, 24)
        Me.Button14.TabIndex = 1
        Me.Button14.TabStop = False
        Me.Button14.Tag = "SUMMARYPROTOCOL/INFODOSAGEADMIN/DOSAGEADMIN"
        Me.Button14.Text = "変更情報"
        Me.Button14.UseVisualStyleBackColor = True
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 12)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "用法及び用量"
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.tb_予定被験者数_合計)
        Me.GroupBox9.Controls.Add(Me.Button12)
        Me.GroupBox9.Controls.Add(Me.Button11)
        Me.GroupBox9.Controls.Add(Me.tb_予定被験者数_被験薬)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 150)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1053, 90)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "予定被験者数情報"
        'tb_予定被験者数_合計
        Me.tb_予定被験者数_合計.Location = New System.Drawing.Point(171, 59)
        Me.tb_予定被験者数_合計.Name = "tb_予定被験者数_合計"
        Me.tb_予定被験者数_合計.Size = New System.Drawing.Size(800, 19)
        Me.tb_予定被験者数_合計.TabIndex = 1
        'Button12
        Me.Button12.Location = New System.Drawing.Point(977, 56)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(67, 24)
        Me.Button12.TabIndex = 3
        Me.Button12.TabStop = False
        Me.Button12.Tag = "SUMMARYPROTOCOL/INFOPLANNUMSUBJ/PLANNUMSUBJECTSTOTAL"
        Me.Button12.Text = "変更情報"
        Me.Button12.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.Location = New System.Drawing.Point(977, 25)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(67, 24)
        Me.Button11.TabIndex = 1
        Me.Button11.TabStop = False
        Me.Button11.Tag = "SUMMARYPROTOCOL/INFOPLANNUMSUBJ/PLANNUMSUBJTESTPRODUCT"
        Me.Button11.Text = "変更情報"
        Me.Button11.UseVisualStyleBackColor = True
        'tb_予定被験者数_被験薬
        Me.tb_予定被験者数_被験薬.Location = New System.Drawing.Point(171, 28)
        Me.tb_予定被験者数_被験薬.Name = "tb_予定被験者数_被験薬"
        Me.tb_予定被験者数_被験薬.Size = New System.Drawing.Size(800, 19)
        Me.tb_予定被験者数_被験薬.TabIndex = 0
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "予定被験者数（合計）"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(125, 12)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "予定被験者数（被験薬）"
        'tb_有償の理由等
        Me.tb_有償の理由等.Location = New System.Drawing.Point(177, 752)
        Me.tb_有償の理由等.Name = "tb_有償の理由等"
        Me.tb_有償の理由等.Size = New System.Drawing.Size(800, 19)
        Me.tb_有償の理由等.TabIndex = 8
        'tb_対象疾患
        Me.tb_対象疾患.Location = New System.Drawing.Point(177, 254)
        Me.tb_対象疾患.Name = "tb_対象疾患"
        Me.tb_対象疾患.Size = New System.Drawing.Size(800, 19)
        Me.tb_対象疾患.TabIndex = 5
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(23, 755)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 12)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "有償の理由等"
        'tb_目的
        Me.tb_目的.Location = New System.Drawing.Point(177, 118)
        Me.tb_目的.Name = "tb_目的"
        Me.tb_目的.Size = New System.Drawing.Size(800, 19)
        Me.tb_目的.TabIndex = 3
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 257)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(129, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "主たる被験薬の対象疾患"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "目的"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 12)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "試験の種類"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 12)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "開発の相"
        'Button17
        Me.Button17.Location = New System.Drawing.Point(983, 749)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(67, 24)
        Me.Button17.TabIndex = 1
        Me.Button17.TabStop = False
        Me.Button17.Tag = "SUMMARYPROTOCOL/REASONONEROUS"
        Me.Button17.Text = "変更情報"
        Me.Button17.UseVisualStyleBackColor = True
        'tb_実施計画書識別記号
        Me.tb_実施計画書識別記号.Location = New System.Drawing.Point(177, 26)
        Me.tb_実施計画書識別記号.Name = "tb_実施計画書識別記号"
        Me.tb_実施計画書識別記号.Size = New System.Drawing.Size(800, 19)
        Me.tb_実施計画書識別記号.TabIndex = 0
        'Button13
        Me.Button13.Location = New System.Drawing.Point(983, 251)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(67, 24)
        Me.Button13.TabIndex = 9
        Me.Button13.TabStop = False
        Me.Button13.Tag = "SUMMARYPROTOCOL/TARGETDISEASE"
        Me.Button13.Text = "変更情報"
        Me.Button13.UseVisualStyleBackColor = True
        'Button10
        Me.Button10.Location = New System.Drawing.Point(983, 115)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 24)
        Me.Button10.TabIndex = 7
        Me.Button10.TabStop = False
        Me.Button10.Tag = "SUMMARYPROTOCOL/TRIALOBJECTIVES"
        Me.Button10.Text = "変更情報"
        Me.Button10.UseVisualStyleBackColor = True
        'Button9
        Me.Button9.Location = New System.Drawing.Point(983, 84)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 24)
        Me.Button9.TabIndex = 5
        Me.Button9.TabStop = False
        Me.Button9.Tag = "SUMMARYPROTOCOL/TYPECLINTRIAL"
        Me.Button9.Text = "変更情報"
        Me.Button9.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.Location = New System.Drawing.Point(983, 53)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(67, 24)
        Me.Button8.TabIndex = 3
        Me.Button8.TabStop = False
        Me.Button8.Tag = "SUMMARYPROTOCOL/PHASECLINTRIAL"
        Me.Button8.Text = "変更情報"
        Me.Button8.UseVisualStyleBackColor = True
        'Button7
        Me.Button7.Location = New System.Drawing.Point(983, 23)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(67, 24)
        Me.Button7.TabIndex = 1
        Me.Button7.TabStop = False
        Me.Button7.Tag = "SUMMARYPROTOCOL/PROTOCOLNUM"
        Me.Button7.Text = "変更情報"
        Me.Button7.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "実施計画書識別記号"
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.GroupBox12)
        Me.GroupBox7.Controls.Add(Me.tb_予定される用法及び用量)
        Me.GroupBox7.Controls.Add(Me.Button6)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Location = New System.Drawing.Point(13, 1143)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1059, 354)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "主たる被験薬の予定される用法及び用量情報"
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.btn_Add_InfoAdminRouteCode)
        Me.GroupBox12.Controls.Add(Me.dgv_投与経路コード情報1)
        Me.GroupBox12.Location = New System.Drawing.Point(17, 60)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1033, 287)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "投与経路コード情報"
        'btn_Add_InfoAdminRouteCode
        Me.btn_Add_InfoAdminRouteCode.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_InfoAdminRouteCode.Name = "btn_Add_InfoAdminRouteCode"
        Me.btn_Add_InfoAdminRouteCode.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoAdminRouteCode.TabIndex = 0
        Me.btn_Add_InfoAdminRouteCode.Text = "追加"
        Me.btn_Add_InfoAdminRouteCode.UseVisualStyleBackColor = True
        'dgv_投与経路コード情報1
        Me.dgv_投与経路コード情報1.AllowUserToAddRows = False
        Me.dgv_投与経路コード情報1.AllowUserToDeleteRows = False
        Me.dgv_投与経路コード情報1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_投与経路コード情報1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.dgv_投与経路コード情報1.Location = New System.Drawing.Point(25, 49)
        Me.dgv_投与経路コード情報1.MultiSelect = False
        Me.dgv_投与経路コード情報1.Name = "dgv_投与経路コード情報1"
        Me.dgv_投与経路コード情報1.ReadOnly = True
        Me.dgv_投与経路コード情報1.RowHeadersVisible = False
        Me.dgv_投与経路コード情報1.RowTemplate.Height = 21
        Me.dgv_投与経路コード情報1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_投与経路コード情報1.Size = New System.Drawing.Size(999, 228)
        Me.dgv_投与経路コード情報1.TabIndex = 1
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 80
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "投与経路コード"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 120
        'tb_予定される用法及び用量
        Me.tb_予定される用法及び用量.Location = New System.Drawing.Point(177, 26)
        Me.tb_予定される用法及び用量.Name = "tb_予定される用法及び用量"
        Me.tb_予定される用法及び用量.Size = New System.Drawing.Size(800, 19)
        Me.tb_予定される用法及び用量.TabIndex = 0
        'Button6
        Me.Button6.Location = New System.Drawing.Point(983, 23)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 24)
        Me.Button6.TabIndex = 1
        Me.Button6.TabStop = False
        Me.Button6.Tag = "INFOINTENDDOSAGEADMIN/INTENDDOSAGEADMIN"
        Me.Button6.Text = "変更情報"
        Me.Button6.UseVisualStyleBackColor = True
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(127, 12)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "予定される用法及び用量"
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.tb_薬効分類番号)
        Me.GroupBox6.Controls.Add(Me.btn_薬効分類番号検索)
        Me.GroupBox6.Controls.Add(Me.Button5)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.tb_予定される効能又は効果)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Location = New System.Drawing.Point(13, 1043)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1059, 90)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "主たる被験薬の予定される効能又は効果情報"
        'tb_薬効分類番号
        Me.tb_薬効分類番号.Location = New System.Drawing.Point(177, 59)
        Me.tb_薬効分類番号.Name = "tb_薬効分類番号"
        Me.tb_薬効分類番号.Size = New System.Drawing.Size(749, 19)
        Me.tb_薬効分類番号.TabIndex = 1
        'btn_薬効分類番号検索
        Me.btn_薬効分類番号検索.Location = New System.Drawing.Point(932, 56)
        Me.btn_薬効分類番号検索.Name = "btn_薬効分類番号検索"
        Me.btn_薬効分類番号検索.Size = New System.Drawing.Size(45, 24)
        Me.btn_薬効分類番号検索.TabIndex = 3
        Me.btn_薬効分類番号検索.TabStop = False
        Me.btn_薬効分類番号検索.Tag = ""
        Me.btn_薬効分類番号検索.Text = "検索"
        Me.btn_薬効分類番号検索.UseVisualStyleBackColor = True
        'Button5
        Me.Button5.Location = New System.Drawing.Point(983, 54)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 24)
        Me.Button5.TabIndex = 3
        Me.Button5.TabStop = False
        Me.Button5.Tag = "INFOINTENDINDICATIONSEFFECTS/EFFICACYCLASSCODENUMBER"
        Me.Button5.Text = "変更情報"
        Me.Button5.UseVisualStyleBackColor = True
        'Button4
        Me.Button4.Location = New System.Drawing.Point(983, 23)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 24)
        Me.Button4.TabIndex = 1
        Me.Button4.TabStop = False
        Me.Button4.Tag = "INFOINTENDINDICATIONSEFFECTS/INTENDINDICATIONSEFFECTS"
        Me.Button4.Text = "変更情報"
        Me.Button4.UseVisualStyleBackColor = True
        'tb_予定される効能又は効果
        Me.tb_予定される効能又は効果.Location = New System.Drawing.Point(177, 28)
        Me.tb_予定される効能又は効果.Name = "tb_予定される効能又は効果"
        Me.tb_予定される効能又は効果.Size = New System.Drawing.Size(800, 19)
        Me.tb_予定される効能又は効果.TabIndex = 0
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "薬効分類番号"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(127, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "予定される効能又は効果"
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.tb_製造方法)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 986)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1059, 47)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        'tb_製造方法
        Me.tb_製造方法.Location = New System.Drawing.Point(177, 16)
        Me.tb_製造方法.Name = "tb_製造方法"
        Me.tb_製造方法.Size = New System.Drawing.Size(800, 19)
        Me.tb_製造方法.TabIndex = 0
        'Button3
        Me.Button3.Location = New System.Drawing.Point(983, 13)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 24)
        Me.Button3.TabIndex = 1
        Me.Button3.TabStop = False
        Me.Button3.Tag = "MANUFACTMETHOD"
        Me.Button3.Text = "変更情報"
        Me.Button3.UseVisualStyleBackColor = True
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(129, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "主たる被験薬の製造方法"
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.GroupBox11)
        Me.GroupBox4.Controls.Add(Me.tb_成分及び分量)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 628)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1059, 352)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "主たる被験薬の成分及び分量情報"
        'GroupBox11
        Me.GroupBox11.Controls.Add(Me.dgv_剤形コード情報)
        Me.GroupBox11.Controls.Add(Me.btn_Add_InfoDosageFormCode)
        Me.GroupBox11.Location = New System.Drawing.Point(17, 58)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1033, 289)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "剤形コード情報"
        'dgv_剤形コード情報
        Me.dgv_剤形コード情報.AllowUserToAddRows = False
        Me.dgv_剤形コード情報.AllowUserToDeleteRows = False
        Me.dgv_剤形コード情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_剤形コード情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dgv_剤形コード情報.Location = New System.Drawing.Point(25, 51)
        Me.dgv_剤形コード情報.MultiSelect = False
        Me.dgv_剤形コード情報.Name = "dgv_剤形コード情報"
        Me.dgv_剤形コード情報.ReadOnly = True
        Me.dgv_剤形コード情報.RowHeadersVisible = False
        Me.dgv_剤形コード情報.RowTemplate.Height = 21
        Me.dgv_剤形コード情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_剤形コード情報.Size = New System.Drawing.Size(999, 228)
        Me.dgv_剤形コード情報.TabIndex = 1
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 80
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "剤形コード"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        'btn_Add_InfoDosageFormCode
        Me.btn_Add_InfoDosageFormCode.Location = New System.Drawing.Point(25, 21)
        Me.btn_Add_InfoDosageFormCode.Name = "btn_Add_InfoDosageFormCode"
        Me.btn_Add_InfoDosageFormCode.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoDosageFormCode.TabIndex = 0
        Me.btn_Add_InfoDosageFormCode.Text = "追加"
        Me.btn_Add_InfoDosageFormCode.UseVisualStyleBackColor = True
        'tb_成分及び分量
        Me.tb_成分及び分量.Location = New System.Drawing.Point(177, 26)
        Me.tb_成分及び分量.Name = "tb_成分及び分量"
        Me.tb_成分及び分量.Size = New System.Drawing.Size(800, 19)
        Me.tb_成分及び分量.TabIndex = 0
        'Button2
        Me.Button2.Location = New System.Drawing.Point(983, 23)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.TabStop = False
        Me.Button2.Tag = "INFOINGREDIENTQUANTITY/INGREDIENTSQUANTITIES"
        Me.Button2.Text = "変更情報"
        Me.Button2.UseVisualStyleBackColor = True
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "成分及び分量"
        'btn_Save
        Me.btn_Save.Location = New System.Drawing.Point(500, 10)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(72, 25)
        Me.btn_Save.TabIndex = 13
        Me.btn_Save.Text = "保存"
        Me.btn_Save.UseVisualStyleBackColor = True
        'btn_close
        Me.btn_close.Location = New System.Drawing.Point(1000, 10)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(72, 25)
        Me.btn_close.TabIndex = 13
        Me.btn_close.Text = "閉じる"
        Me.btn_close.UseVisualStyleBackColor = True
        'Fm06_00_InfoNote
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(1138, 761)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm06_00_InfoNote"
        Me.Text = "主たる被験薬に関する届出事項 編集画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgv_製造所又は営業所の名称及び所在地, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.dgv_機械器具, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        CType(Me.dgv_外国製造業者に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox20.ResumeLayout(False)
        CType(Me.dgv_治験届出者に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        CType(Me.dgv_備考, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        CType(Me.dgv_資料名情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        CType(Me.dgv_治験の依頼及び管理に係る業務の一部を受託する者の氏名住所及び委託する業務の範囲, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        CType(Me.dgv_治験調整医師又は治験調整委員会構成医師に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        CType(Me.dgv_治験の費用負担者, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.dgv_投与経路コード情報2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.dgv_投与経路コード情報1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.dgv_剤形コード情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
