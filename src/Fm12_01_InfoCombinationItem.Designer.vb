<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm12_01_InfoCombinationItem
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm12_01_InfoCombinationItem))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cb_製品の別 = New System.Windows.Forms.ComboBox()
        Me.tb_順序番号 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_記号の詳述 = New System.Windows.Forms.TextBox()
        Me.tb_記号 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cb_承認 = New System.Windows.Forms.ComboBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cb_薬などの区別 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tb_相当の別 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cb_記号の種類 = New System.Windows.Forms.ComboBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.cb_副作用 = New System.Windows.Forms.ComboBox()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tb_その他備考 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cb_30日調査対応被験薬区分 = New System.Windows.Forms.ComboBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.dgv_主以外_外国製造業者に関する情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_comb_InfoForeignManufacturer = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.tb_その他 = New System.Windows.Forms.TextBox()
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
        Me.Button25 = New System.Windows.Forms.Button()
        Me.tb_カルタヘナ_詳述 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode = New System.Windows.Forms.Button()
        Me.dgv_主以外_投与経路コード情報2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_用法および容量 = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.tb_対象疾患 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btn_Add_comb_InfoAdminRouteCode = New System.Windows.Forms.Button()
        Me.dgv_主以外_投与経路コード情報1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tb_予定される用法及び用量 = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.tb_薬効分類番号 = New System.Windows.Forms.TextBox()
        Me.btn_薬効分類番号検索 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.tb_予定される効能又は効果 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.tb_製造方法 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.dgv_主以外_剤形コード情報 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_comb_InfoDosageFormCode = New System.Windows.Forms.Button()
        Me.tb_成分及び分量 = New System.Windows.Forms.TextBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.dgv_主以外_製造所又は営業所の名称及び所在地 = New System.Windows.Forms.DataGridView()
        Me.col_順序番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所在地1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_所在地2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_業者コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Add_comb_InfoNameAddressManufactPlant = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.dgv_主以外_外国製造業者に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.dgv_主以外_投与経路コード情報2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgv_主以外_投与経路コード情報1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.dgv_主以外_剤形コード情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.dgv_主以外_製造所又は営業所の名称及び所在地, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_製品の別)
        Me.GroupBox1.Controls.Add(Me.tb_順序番号)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1059, 78)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cb_製品の別
        '
        Me.cb_製品の別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_製品の別.FormattingEnabled = True
        Me.cb_製品の別.Location = New System.Drawing.Point(248, 47)
        Me.cb_製品の別.Name = "cb_製品の別"
        Me.cb_製品の別.Size = New System.Drawing.Size(729, 20)
        Me.cb_製品の別.TabIndex = 4
        '
        'tb_順序番号
        '
        Me.tb_順序番号.Location = New System.Drawing.Point(248, 16)
        Me.tb_順序番号.MaxLength = 2
        Me.tb_順序番号.Name = "tb_順序番号"
        Me.tb_順序番号.Size = New System.Drawing.Size(729, 19)
        Me.tb_順序番号.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "医薬品／医療機器／再生医療等製品の別"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(983, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Tag = "SERIALNO1"
        Me.Button1.Text = "変更情報"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(983, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 24)
        Me.Button2.TabIndex = 3
        Me.Button2.TabStop = False
        Me.Button2.Tag = "COMB_PRODUCTCATEGORY"
        Me.Button2.Text = "変更情報"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "順序番号"
        '
        'tb_記号の詳述
        '
        Me.tb_記号の詳述.Location = New System.Drawing.Point(177, 92)
        Me.tb_記号の詳述.Name = "tb_記号の詳述"
        Me.tb_記号の詳述.Size = New System.Drawing.Size(800, 19)
        Me.tb_記号の詳述.TabIndex = 8
        '
        'tb_記号
        '
        Me.tb_記号.Location = New System.Drawing.Point(177, 32)
        Me.tb_記号.Name = "tb_記号"
        Me.tb_記号.Size = New System.Drawing.Size(800, 19)
        Me.tb_記号.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "その他の場合の詳述"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "記号・名称等の種類"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "記号・名称等"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(983, 88)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 24)
        Me.Button5.TabIndex = 9
        Me.Button5.TabStop = False
        Me.Button5.Tag = "INFOCOMBINATIONID/DETAIL"
        Me.Button5.Text = "変更情報"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(984, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 24)
        Me.Button3.TabIndex = 5
        Me.Button3.TabStop = False
        Me.Button3.Tag = "INFOCOMBINATIONID/COMBINATION_ID"
        Me.Button3.Text = "変更情報"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(983, 59)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 24)
        Me.Button4.TabIndex = 7
        Me.Button4.TabStop = False
        Me.Button4.Tag = "INFOCOMBINATIONID/TYPECOMBINATION_ID"
        Me.Button4.Text = "変更情報"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cb_承認)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1110, 815)
        Me.Panel1.TabIndex = 11
        '
        'cb_承認
        '
        Me.cb_承認.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_承認.FormattingEnabled = True
        Me.cb_承認.Location = New System.Drawing.Point(191, 365)
        Me.cb_承認.Name = "cb_承認"
        Me.cb_承認.Size = New System.Drawing.Size(799, 20)
        Me.cb_承認.TabIndex = 14
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(996, 361)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(67, 24)
        Me.Button12.TabIndex = 12
        Me.Button12.TabStop = False
        Me.Button12.Tag = "COMB_APPLICATIONSTATUS"
        Me.Button12.Text = "変更情報"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 367)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "国内における承認状況"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cb_薬などの区別)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.tb_相当の別)
        Me.GroupBox8.Controls.Add(Me.Button6)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.Button10)
        Me.GroupBox8.Location = New System.Drawing.Point(14, 237)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(1059, 115)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "治験使用薬、治験使用機器相当、治験使用製品相当区分情報"
        '
        'cb_薬などの区別
        '
        Me.cb_薬などの区別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_薬などの区別.FormattingEnabled = True
        Me.cb_薬などの区別.Location = New System.Drawing.Point(298, 32)
        Me.cb_薬などの区別.Name = "cb_薬などの区別"
        Me.cb_薬などの区別.Size = New System.Drawing.Size(678, 20)
        Me.cb_薬などの区別.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(260, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "被験薬／対照薬／併用薬／レスキュー薬などの区別"
        '
        'tb_相当の別
        '
        Me.tb_相当の別.Location = New System.Drawing.Point(177, 86)
        Me.tb_相当の別.Name = "tb_相当の別"
        Me.tb_相当の別.Size = New System.Drawing.Size(799, 19)
        Me.tb_相当の別.TabIndex = 6
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(983, 29)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 24)
        Me.Button6.TabIndex = 5
        Me.Button6.TabStop = False
        Me.Button6.Tag = "INFOCOMBINATIONCATEGORY/COMBINATIONCATEGORY"
        Me.Button6.Text = "変更情報"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(370, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "その他の場合の治験使用薬、治験使用機器相当、治験使用製品相当の別"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(982, 83)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 24)
        Me.Button10.TabIndex = 7
        Me.Button10.TabStop = False
        Me.Button10.Tag = "INFOCOMBINATIONCATEGORY/OTHERCOMBINATIONCATEGORY"
        Me.Button10.Text = "変更情報"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cb_記号の種類)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.tb_記号の詳述)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.tb_記号)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1059, 129)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "治験使用薬、治験使用機器相当、治験使用製品相当の記号・名称等"
        '
        'cb_記号の種類
        '
        Me.cb_記号の種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_記号の種類.FormattingEnabled = True
        Me.cb_記号の種類.Location = New System.Drawing.Point(178, 62)
        Me.cb_記号の種類.Name = "cb_記号の種類"
        Me.cb_記号の種類.Size = New System.Drawing.Size(799, 20)
        Me.cb_記号の種類.TabIndex = 10
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.cb_副作用)
        Me.GroupBox18.Controls.Add(Me.Button26)
        Me.GroupBox18.Controls.Add(Me.Label17)
        Me.GroupBox18.Controls.Add(Me.tb_その他備考)
        Me.GroupBox18.Controls.Add(Me.Button9)
        Me.GroupBox18.Controls.Add(Me.Label24)
        Me.GroupBox18.Location = New System.Drawing.Point(13, 2696)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(1059, 75)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.TabStop = False
        '
        'cb_副作用
        '
        Me.cb_副作用.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_副作用.FormattingEnabled = True
        Me.cb_副作用.Location = New System.Drawing.Point(177, 46)
        Me.cb_副作用.Name = "cb_副作用"
        Me.cb_副作用.Size = New System.Drawing.Size(800, 20)
        Me.cb_副作用.TabIndex = 13
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(983, 43)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(67, 24)
        Me.Button26.TabIndex = 4
        Me.Button26.TabStop = False
        Me.Button26.Tag = "COMB_INFONOTE/COMB_PRESENCEADRREPORT"
        Me.Button26.Text = "変更情報"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(23, 49)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 12)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "副作用報告の有無"
        '
        'tb_その他備考
        '
        Me.tb_その他備考.Location = New System.Drawing.Point(177, 16)
        Me.tb_その他備考.Name = "tb_その他備考"
        Me.tb_その他備考.Size = New System.Drawing.Size(800, 19)
        Me.tb_その他備考.TabIndex = 0
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(983, 13)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 24)
        Me.Button9.TabIndex = 1
        Me.Button9.TabStop = False
        Me.Button9.Tag = "COMB_INFONOTE/COMB_REMARKS"
        Me.Button9.Text = "変更情報"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(23, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "その他備考"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cb_30日調査対応被験薬区分)
        Me.GroupBox2.Controls.Add(Me.GroupBox23)
        Me.GroupBox2.Controls.Add(Me.GroupBox24)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.tb_製造方法)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox12)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 400)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1059, 2290)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の届出事項"
        '
        'cb_30日調査対応被験薬区分
        '
        Me.cb_30日調査対応被験薬区分.FormattingEnabled = True
        Me.cb_30日調査対応被験薬区分.Location = New System.Drawing.Point(178, 27)
        Me.cb_30日調査対応被験薬区分.Name = "cb_30日調査対応被験薬区分"
        Me.cb_30日調査対応被験薬区分.Size = New System.Drawing.Size(799, 20)
        Me.cb_30日調査対応被験薬区分.TabIndex = 24
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.dgv_主以外_外国製造業者に関する情報)
        Me.GroupBox23.Controls.Add(Me.btn_Add_comb_InfoForeignManufacturer)
        Me.GroupBox23.Location = New System.Drawing.Point(16, 1996)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(1037, 286)
        Me.GroupBox23.TabIndex = 23
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "海外依頼者、外国製造業者に関する情報"
        '
        'dgv_主以外_外国製造業者に関する情報
        '
        Me.dgv_主以外_外国製造業者に関する情報.AllowUserToAddRows = False
        Me.dgv_主以外_外国製造業者に関する情報.AllowUserToDeleteRows = False
        Me.dgv_主以外_外国製造業者に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_主以外_外国製造業者に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29})
        Me.dgv_主以外_外国製造業者に関する情報.Location = New System.Drawing.Point(25, 48)
        Me.dgv_主以外_外国製造業者に関する情報.MultiSelect = False
        Me.dgv_主以外_外国製造業者に関する情報.Name = "dgv_主以外_外国製造業者に関する情報"
        Me.dgv_主以外_外国製造業者に関する情報.ReadOnly = True
        Me.dgv_主以外_外国製造業者に関する情報.RowHeadersVisible = False
        Me.dgv_主以外_外国製造業者に関する情報.RowTemplate.Height = 21
        Me.dgv_主以外_外国製造業者に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_主以外_外国製造業者に関する情報.Size = New System.Drawing.Size(1003, 228)
        Me.dgv_主以外_外国製造業者に関する情報.TabIndex = 1
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn21.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "外国製造業者の名称(邦文)"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 120
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "外国製造業者の(代表者の)氏名(邦文)"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "所在地1(邦文)"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn25.HeaderText = "所在地2(邦文)"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn26.HeaderText = "外国製造業者の名称(外国文)"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 120
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "外国製造業者の(代表者の)氏名(外国文)"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 120
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "所在地1(外国文)"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 120
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "所在地2(外国文)"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 120
        '
        'btn_Add_comb_InfoForeignManufacturer
        '
        Me.btn_Add_comb_InfoForeignManufacturer.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_comb_InfoForeignManufacturer.Name = "btn_Add_comb_InfoForeignManufacturer"
        Me.btn_Add_comb_InfoForeignManufacturer.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_comb_InfoForeignManufacturer.TabIndex = 0
        Me.btn_Add_comb_InfoForeignManufacturer.Text = "追加"
        Me.btn_Add_comb_InfoForeignManufacturer.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Button24)
        Me.GroupBox24.Controls.Add(Me.tb_その他)
        Me.GroupBox24.Controls.Add(Me.Label32)
        Me.GroupBox24.Controls.Add(Me.GroupBox28)
        Me.GroupBox24.Controls.Add(Me.GroupBox27)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox25)
        Me.GroupBox24.Location = New System.Drawing.Point(16, 1639)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1037, 347)
        Me.GroupBox24.TabIndex = 22
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "その他の情報"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(963, 314)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(67, 24)
        Me.Button24.TabIndex = 12
        Me.Button24.TabStop = False
        Me.Button24.Tag = "COMB_INFONOTE/COMB_OTHERCOMMENTS/OTHERCOMMENTS"
        Me.Button24.Text = "変更情報"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'tb_その他
        '
        Me.tb_その他.Location = New System.Drawing.Point(155, 317)
        Me.tb_その他.Name = "tb_その他"
        Me.tb_その他.Size = New System.Drawing.Size(800, 19)
        Me.tb_その他.TabIndex = 6
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 320)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 12)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "その他"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.cb_コンビ_該当)
        Me.GroupBox28.Controls.Add(Me.Button23)
        Me.GroupBox28.Controls.Add(Me.Label31)
        Me.GroupBox28.Location = New System.Drawing.Point(11, 241)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(1021, 59)
        Me.GroupBox28.TabIndex = 3
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "コンビネーション製品に関する治験"
        '
        'cb_コンビ_該当
        '
        Me.cb_コンビ_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_コンビ_該当.FormattingEnabled = True
        Me.cb_コンビ_該当.Location = New System.Drawing.Point(143, 26)
        Me.cb_コンビ_該当.Name = "cb_コンビ_該当"
        Me.cb_コンビ_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_コンビ_該当.TabIndex = 12
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(952, 23)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(67, 24)
        Me.Button23.TabIndex = 11
        Me.Button23.TabStop = False
        Me.Button23.Tag = "COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALFORCOMBINATIONPROD/APPLICABL" & _
    "EORNOT"
        Me.Button23.Text = "変更情報"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(18, 31)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "該当の有無"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.cb_コンパニオン_該当)
        Me.GroupBox27.Controls.Add(Me.Button22)
        Me.GroupBox27.Controls.Add(Me.Label29)
        Me.GroupBox27.Location = New System.Drawing.Point(11, 177)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(1021, 59)
        Me.GroupBox27.TabIndex = 2
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "対応するコンパニオン診断薬等の開発"
        '
        'cb_コンパニオン_該当
        '
        Me.cb_コンパニオン_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_コンパニオン_該当.FormattingEnabled = True
        Me.cb_コンパニオン_該当.Location = New System.Drawing.Point(143, 26)
        Me.cb_コンパニオン_該当.Name = "cb_コンパニオン_該当"
        Me.cb_コンパニオン_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_コンパニオン_該当.TabIndex = 11
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(952, 23)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(67, 24)
        Me.Button22.TabIndex = 10
        Me.Button22.TabStop = False
        Me.Button22.Tag = "COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFORESEARCHFORCODX/APPLICABLEORNOT"
        Me.Button22.Text = "変更情報"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(18, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "該当の有無"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.cb_生物由来_該当)
        Me.GroupBox26.Controls.Add(Me.Button21)
        Me.GroupBox26.Controls.Add(Me.Label30)
        Me.GroupBox26.Location = New System.Drawing.Point(11, 111)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(1021, 59)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "生物由来製品に指定が見込まれる薬物を用いる治験"
        '
        'cb_生物由来_該当
        '
        Me.cb_生物由来_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_生物由来_該当.FormattingEnabled = True
        Me.cb_生物由来_該当.Location = New System.Drawing.Point(143, 26)
        Me.cb_生物由来_該当.Name = "cb_生物由来_該当"
        Me.cb_生物由来_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_生物由来_該当.TabIndex = 10
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(951, 23)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(67, 24)
        Me.Button21.TabIndex = 9
        Me.Button21.TabStop = False
        Me.Button21.Tag = "COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALWITHBIOLOGICALPROD/TYPEBIOLOG" & _
    "ICALPROD"
        Me.Button21.Text = "変更情報"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(18, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "該当の有無等"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.cb_カルタヘナ_該当)
        Me.GroupBox25.Controls.Add(Me.Button20)
        Me.GroupBox25.Controls.Add(Me.Button25)
        Me.GroupBox25.Controls.Add(Me.tb_カルタヘナ_詳述)
        Me.GroupBox25.Controls.Add(Me.Label28)
        Me.GroupBox25.Controls.Add(Me.Label27)
        Me.GroupBox25.Location = New System.Drawing.Point(11, 17)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(1021, 88)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "カルタヘナ法の対象となる薬物を用いる治験"
        '
        'cb_カルタヘナ_該当
        '
        Me.cb_カルタヘナ_該当.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_カルタヘナ_該当.FormattingEnabled = True
        Me.cb_カルタヘナ_該当.Location = New System.Drawing.Point(143, 25)
        Me.cb_カルタヘナ_該当.Name = "cb_カルタヘナ_該当"
        Me.cb_カルタヘナ_該当.Size = New System.Drawing.Size(800, 20)
        Me.cb_カルタヘナ_該当.TabIndex = 9
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(951, 55)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(67, 24)
        Me.Button20.TabIndex = 8
        Me.Button20.TabStop = False
        Me.Button20.Tag = "COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALWITHDRUGCARTAGENA/DETAIL"
        Me.Button20.Text = "変更情報"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(951, 25)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(67, 24)
        Me.Button25.TabIndex = 7
        Me.Button25.TabStop = False
        Me.Button25.Tag = "COMB_INFONOTE/COMB_OTHERCOMMENTS/COMB_INFOCLINTRIALWITHDRUGCARTAGENA/TYPECLINTRI" & _
    "ALWITHDRUGCARTAGENA"
        Me.Button25.Text = "変更情報"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'tb_カルタヘナ_詳述
        '
        Me.tb_カルタヘナ_詳述.Location = New System.Drawing.Point(143, 60)
        Me.tb_カルタヘナ_詳述.Name = "tb_カルタヘナ_詳述"
        Me.tb_カルタヘナ_詳述.Size = New System.Drawing.Size(800, 19)
        Me.tb_カルタヘナ_詳述.TabIndex = 6
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(18, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 12)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "該当する場合の詳述"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 31)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 12)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "該当の有無等"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.Button19)
        Me.GroupBox9.Controls.Add(Me.tb_対象疾患)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Location = New System.Drawing.Point(16, 1213)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1037, 415)
        Me.GroupBox9.TabIndex = 21
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "治験計画の概要"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.GroupBox13)
        Me.GroupBox10.Controls.Add(Me.tb_用法および容量)
        Me.GroupBox10.Controls.Add(Me.Button18)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Location = New System.Drawing.Point(16, 54)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1027, 354)
        Me.GroupBox10.TabIndex = 21
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "用法及び用量情報"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode)
        Me.GroupBox13.Controls.Add(Me.dgv_主以外_投与経路コード情報2)
        Me.GroupBox13.Location = New System.Drawing.Point(17, 60)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(1001, 287)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "投与経路コード情報"
        '
        'btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode
        '
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode.Name = "btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode"
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode.TabIndex = 0
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode.Text = "追加"
        Me.btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode.UseVisualStyleBackColor = True
        '
        'dgv_主以外_投与経路コード情報2
        '
        Me.dgv_主以外_投与経路コード情報2.AllowUserToAddRows = False
        Me.dgv_主以外_投与経路コード情報2.AllowUserToDeleteRows = False
        Me.dgv_主以外_投与経路コード情報2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_主以外_投与経路コード情報2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.dgv_主以外_投与経路コード情報2.Location = New System.Drawing.Point(25, 49)
        Me.dgv_主以外_投与経路コード情報2.MultiSelect = False
        Me.dgv_主以外_投与経路コード情報2.Name = "dgv_主以外_投与経路コード情報2"
        Me.dgv_主以外_投与経路コード情報2.ReadOnly = True
        Me.dgv_主以外_投与経路コード情報2.RowHeadersVisible = False
        Me.dgv_主以外_投与経路コード情報2.RowTemplate.Height = 21
        Me.dgv_主以外_投与経路コード情報2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_主以外_投与経路コード情報2.Size = New System.Drawing.Size(958, 228)
        Me.dgv_主以外_投与経路コード情報2.TabIndex = 1
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "投与経路コード"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'tb_用法および容量
        '
        Me.tb_用法および容量.Location = New System.Drawing.Point(141, 26)
        Me.tb_用法および容量.Name = "tb_用法および容量"
        Me.tb_用法および容量.Size = New System.Drawing.Size(800, 19)
        Me.tb_用法および容量.TabIndex = 0
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(947, 23)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(67, 24)
        Me.Button18.TabIndex = 1
        Me.Button18.TabStop = False
        Me.Button18.Tag = "COMB_INFONOTE/COMB_SUMMARYPROTOCOL/COMB_INFODOSAGEADMIN/COMB_DOSAGEADMIN"
        Me.Button18.Text = "変更情報"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 12)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "用法及び用量"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(963, 23)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(67, 24)
        Me.Button19.TabIndex = 1
        Me.Button19.TabStop = False
        Me.Button19.Tag = "COMB_INFONOTE/COMB_SUMMARYPROTOCOL/COMB_TARGETDISEASE"
        Me.Button19.Text = "変更情報"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'tb_対象疾患
        '
        Me.tb_対象疾患.Location = New System.Drawing.Point(157, 26)
        Me.tb_対象疾患.Name = "tb_対象疾患"
        Me.tb_対象疾患.Size = New System.Drawing.Size(800, 19)
        Me.tb_対象疾患.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "対象疾患"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GroupBox5)
        Me.GroupBox7.Controls.Add(Me.tb_予定される用法及び用量)
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 850)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1037, 354)
        Me.GroupBox7.TabIndex = 20
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "予定される用法及び用量情報"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btn_Add_comb_InfoAdminRouteCode)
        Me.GroupBox5.Controls.Add(Me.dgv_主以外_投与経路コード情報1)
        Me.GroupBox5.Location = New System.Drawing.Point(17, 60)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1011, 287)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "投与経路コード情報"
        '
        'btn_Add_comb_InfoAdminRouteCode
        '
        Me.btn_Add_comb_InfoAdminRouteCode.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_comb_InfoAdminRouteCode.Name = "btn_Add_comb_InfoAdminRouteCode"
        Me.btn_Add_comb_InfoAdminRouteCode.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_comb_InfoAdminRouteCode.TabIndex = 0
        Me.btn_Add_comb_InfoAdminRouteCode.Text = "追加"
        Me.btn_Add_comb_InfoAdminRouteCode.UseVisualStyleBackColor = True
        '
        'dgv_主以外_投与経路コード情報1
        '
        Me.dgv_主以外_投与経路コード情報1.AllowUserToAddRows = False
        Me.dgv_主以外_投与経路コード情報1.AllowUserToDeleteRows = False
        Me.dgv_主以外_投与経路コード情報1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_主以外_投与経路コード情報1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.dgv_主以外_投与経路コード情報1.Location = New System.Drawing.Point(25, 49)
        Me.dgv_主以外_投与経路コード情報1.MultiSelect = False
        Me.dgv_主以外_投与経路コード情報1.Name = "dgv_主以外_投与経路コード情報1"
        Me.dgv_主以外_投与経路コード情報1.ReadOnly = True
        Me.dgv_主以外_投与経路コード情報1.RowHeadersVisible = False
        Me.dgv_主以外_投与経路コード情報1.RowTemplate.Height = 21
        Me.dgv_主以外_投与経路コード情報1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_主以外_投与経路コード情報1.Size = New System.Drawing.Size(974, 228)
        Me.dgv_主以外_投与経路コード情報1.TabIndex = 1
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "投与経路コード"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'tb_予定される用法及び用量
        '
        Me.tb_予定される用法及び用量.Location = New System.Drawing.Point(157, 26)
        Me.tb_予定される用法及び用量.Name = "tb_予定される用法及び用量"
        Me.tb_予定される用法及び用量.Size = New System.Drawing.Size(800, 19)
        Me.tb_予定される用法及び用量.TabIndex = 0
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(963, 23)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(67, 24)
        Me.Button16.TabIndex = 1
        Me.Button16.TabStop = False
        Me.Button16.Tag = "COMB_INFONOTE/COMB_INFOINTENDDOSAGEADMIN/COMB_INTENDDOSAGEADMIN"
        Me.Button16.Text = "変更情報"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "予定される用法及び用量"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.tb_薬効分類番号)
        Me.GroupBox6.Controls.Add(Me.btn_薬効分類番号検索)
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Controls.Add(Me.Button14)
        Me.GroupBox6.Controls.Add(Me.tb_予定される効能又は効果)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 747)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1037, 90)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "予定される効能又は効果情報"
        '
        'tb_薬効分類番号
        '
        Me.tb_薬効分類番号.Location = New System.Drawing.Point(157, 59)
        Me.tb_薬効分類番号.Name = "tb_薬効分類番号"
        Me.tb_薬効分類番号.Size = New System.Drawing.Size(749, 19)
        Me.tb_薬効分類番号.TabIndex = 1
        '
        'btn_薬効分類番号検索
        '
        Me.btn_薬効分類番号検索.Location = New System.Drawing.Point(912, 56)
        Me.btn_薬効分類番号検索.Name = "btn_薬効分類番号検索"
        Me.btn_薬効分類番号検索.Size = New System.Drawing.Size(45, 24)
        Me.btn_薬効分類番号検索.TabIndex = 3
        Me.btn_薬効分類番号検索.TabStop = False
        Me.btn_薬効分類番号検索.Tag = ""
        Me.btn_薬効分類番号検索.Text = "検索"
        Me.btn_薬効分類番号検索.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(963, 56)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(67, 24)
        Me.Button8.TabIndex = 3
        Me.Button8.TabStop = False
        Me.Button8.Tag = "COMB_INFONOTE/COMB_INFOINTENDINDICATIONSEFFECTS/COMB_EFFICACYCLASSCODENUMBER"
        Me.Button8.Text = "変更情報"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(963, 23)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(67, 24)
        Me.Button14.TabIndex = 1
        Me.Button14.TabStop = False
        Me.Button14.Tag = "COMB_INFONOTE/COMB_INFOINTENDINDICATIONSEFFECTS/COMB_INTENDINDICATIONSEFFECTS"
        Me.Button14.Text = "変更情報"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'tb_予定される効能又は効果
        '
        Me.tb_予定される効能又は効果.Location = New System.Drawing.Point(157, 28)
        Me.tb_予定される効能又は効果.Name = "tb_予定される効能又は効果"
        Me.tb_予定される効能又は効果.Size = New System.Drawing.Size(800, 19)
        Me.tb_予定される効能又は効果.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "薬効分類番号"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(127, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "予定される効能又は効果"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 720)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "製造方法"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(978, 714)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(67, 24)
        Me.Button7.TabIndex = 18
        Me.Button7.TabStop = False
        Me.Button7.Tag = "COMB_INFONOTE/COMB_MANUFACTMETHOD"
        Me.Button7.Text = "変更情報"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'tb_製造方法
        '
        Me.tb_製造方法.Location = New System.Drawing.Point(171, 717)
        Me.tb_製造方法.Name = "tb_製造方法"
        Me.tb_製造方法.Size = New System.Drawing.Size(800, 19)
        Me.tb_製造方法.TabIndex = 16
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox11)
        Me.GroupBox4.Controls.Add(Me.tb_成分及び分量)
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 354)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1037, 352)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "成分及び分量情報"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.dgv_主以外_剤形コード情報)
        Me.GroupBox11.Controls.Add(Me.btn_Add_comb_InfoDosageFormCode)
        Me.GroupBox11.Location = New System.Drawing.Point(17, 58)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(1011, 289)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "剤形コード情報"
        '
        'dgv_主以外_剤形コード情報
        '
        Me.dgv_主以外_剤形コード情報.AllowUserToAddRows = False
        Me.dgv_主以外_剤形コード情報.AllowUserToDeleteRows = False
        Me.dgv_主以外_剤形コード情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_主以外_剤形コード情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dgv_主以外_剤形コード情報.Location = New System.Drawing.Point(25, 51)
        Me.dgv_主以外_剤形コード情報.MultiSelect = False
        Me.dgv_主以外_剤形コード情報.Name = "dgv_主以外_剤形コード情報"
        Me.dgv_主以外_剤形コード情報.ReadOnly = True
        Me.dgv_主以外_剤形コード情報.RowHeadersVisible = False
        Me.dgv_主以外_剤形コード情報.RowTemplate.Height = 21
        Me.dgv_主以外_剤形コード情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_主以外_剤形コード情報.Size = New System.Drawing.Size(974, 228)
        Me.dgv_主以外_剤形コード情報.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "剤形コード"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btn_Add_comb_InfoDosageFormCode
        '
        Me.btn_Add_comb_InfoDosageFormCode.Location = New System.Drawing.Point(25, 21)
        Me.btn_Add_comb_InfoDosageFormCode.Name = "btn_Add_comb_InfoDosageFormCode"
        Me.btn_Add_comb_InfoDosageFormCode.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_comb_InfoDosageFormCode.TabIndex = 0
        Me.btn_Add_comb_InfoDosageFormCode.Text = "追加"
        Me.btn_Add_comb_InfoDosageFormCode.UseVisualStyleBackColor = True
        '
        'tb_成分及び分量
        '
        Me.tb_成分及び分量.Location = New System.Drawing.Point(161, 26)
        Me.tb_成分及び分量.Name = "tb_成分及び分量"
        Me.tb_成分及び分量.Size = New System.Drawing.Size(800, 19)
        Me.tb_成分及び分量.TabIndex = 0
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(967, 23)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(67, 24)
        Me.Button13.TabIndex = 1
        Me.Button13.TabStop = False
        Me.Button13.Tag = "COMB_INFONOTE/COMB_INFOINGREDIENTQUANTITY/COMB_INGREDIENTSQUANTITIES"
        Me.Button13.Text = "変更情報"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 12)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "成分及び分量"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.dgv_主以外_製造所又は営業所の名称及び所在地)
        Me.GroupBox12.Controls.Add(Me.btn_Add_comb_InfoNameAddressManufactPlant)
        Me.GroupBox12.Location = New System.Drawing.Point(17, 54)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1033, 287)
        Me.GroupBox12.TabIndex = 14
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "製造所又は営業所（治験薬提供者）の名称及び所在地"
        '
        'dgv_主以外_製造所又は営業所の名称及び所在地
        '
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.AllowUserToAddRows = False
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.AllowUserToDeleteRows = False
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_順序番号, Me.col_名称, Me.所在地1, Me.col_所在地2, Me.col_業者コード})
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.Location = New System.Drawing.Point(25, 53)
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.MultiSelect = False
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.Name = "dgv_主以外_製造所又は営業所の名称及び所在地"
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.ReadOnly = True
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.RowHeadersVisible = False
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.RowTemplate.Height = 21
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.Size = New System.Drawing.Size(1002, 228)
        Me.dgv_主以外_製造所又は営業所の名称及び所在地.TabIndex = 2
        '
        'col_順序番号
        '
        Me.col_順序番号.FillWeight = 80.0!
        Me.col_順序番号.HeaderText = "順序番号"
        Me.col_順序番号.MaxInputLength = 3
        Me.col_順序番号.Name = "col_順序番号"
        Me.col_順序番号.ReadOnly = True
        Me.col_順序番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_順序番号.Width = 80
        '
        'col_名称
        '
        Me.col_名称.FillWeight = 250.0!
        Me.col_名称.HeaderText = "名称"
        Me.col_名称.Name = "col_名称"
        Me.col_名称.ReadOnly = True
        Me.col_名称.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_名称.Width = 150
        '
        '所在地1
        '
        Me.所在地1.FillWeight = 300.0!
        Me.所在地1.HeaderText = "所在地1"
        Me.所在地1.MaxInputLength = 120
        Me.所在地1.Name = "所在地1"
        Me.所在地1.ReadOnly = True
        Me.所在地1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所在地1.Width = 200
        '
        'col_所在地2
        '
        Me.col_所在地2.FillWeight = 300.0!
        Me.col_所在地2.HeaderText = "所在地2"
        Me.col_所在地2.Name = "col_所在地2"
        Me.col_所在地2.ReadOnly = True
        Me.col_所在地2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_所在地2.Width = 200
        '
        'col_業者コード
        '
        Me.col_業者コード.HeaderText = "業者コード"
        Me.col_業者コード.Name = "col_業者コード"
        Me.col_業者コード.ReadOnly = True
        Me.col_業者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btn_Add_comb_InfoNameAddressManufactPlant
        '
        Me.btn_Add_comb_InfoNameAddressManufactPlant.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_comb_InfoNameAddressManufactPlant.Name = "btn_Add_comb_InfoNameAddressManufactPlant"
        Me.btn_Add_comb_InfoNameAddressManufactPlant.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_comb_InfoNameAddressManufactPlant.TabIndex = 0
        Me.btn_Add_comb_InfoNameAddressManufactPlant.Text = "追加"
        Me.btn_Add_comb_InfoNameAddressManufactPlant.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "30日調査対応被験薬区分"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(984, 24)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(67, 24)
        Me.Button11.TabIndex = 8
        Me.Button11.TabStop = False
        Me.Button11.Tag = "COMB_INFONOTE/COMB_CATEGTESTPRODUCTSUBJ30DAYREVIEW"
        Me.Button11.Text = "変更情報"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(661, 10)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(72, 25)
        Me.btn_Save.TabIndex = 13
        Me.btn_Save.Text = "保存"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(1000, 10)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(72, 25)
        Me.btn_close.TabIndex = 13
        Me.btn_close.Text = "閉じる"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(10, 10)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(532, 25)
        Me.btn_Delete.TabIndex = 13
        Me.btn_Delete.TabStop = False
        Me.btn_Delete.Text = "この治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報を削除す" & _
    "る"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'Fm12_01_InfoCombinationItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.SpringGreen
        Me.ClientSize = New System.Drawing.Size(1134, 861)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Delete)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm12_01_InfoCombinationItem"
        Me.Text = "治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報　編集画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        CType(Me.dgv_主以外_外国製造業者に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        CType(Me.dgv_主以外_投与経路コード情報2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.dgv_主以外_投与経路コード情報1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.dgv_主以外_剤形コード情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.dgv_主以外_製造所又は営業所の名称及び所在地, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_記号 As System.Windows.Forms.TextBox
    Friend WithEvents tb_順序番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents tb_記号の詳述 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tb_相当の別 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_comb_InfoNameAddressManufactPlant As System.Windows.Forms.Button
    Friend WithEvents dgv_主以外_製造所又は営業所の名称及び所在地 As System.Windows.Forms.DataGridView
    Friend WithEvents col_順序番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所在地1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_所在地2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_業者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents dgv_主以外_剤形コード情報 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Add_comb_InfoDosageFormCode As System.Windows.Forms.Button
    Friend WithEvents tb_成分及び分量 As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents tb_製造方法 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_薬効分類番号 As System.Windows.Forms.TextBox
    Friend WithEvents btn_薬効分類番号検索 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents tb_予定される効能又は効果 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_その他備考 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_comb_InfoAdminRouteCode As System.Windows.Forms.Button
    Friend WithEvents dgv_主以外_投与経路コード情報1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tb_予定される用法及び用量 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_comb_InfoDosageAdmin_InfoAdminRouteCode As System.Windows.Forms.Button
    Friend WithEvents dgv_主以外_投与経路コード情報2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tb_用法および容量 As System.Windows.Forms.TextBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents tb_対象疾患 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents tb_その他 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents tb_カルタヘナ_詳述 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents dgv_主以外_外国製造業者に関する情報 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Add_comb_InfoForeignManufacturer As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cb_製品の別 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_記号の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_薬などの区別 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_承認 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_30日調査対応被験薬区分 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_コンビ_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_コンパニオン_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_生物由来_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_カルタヘナ_該当 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_副作用 As System.Windows.Forms.ComboBox
End Class
