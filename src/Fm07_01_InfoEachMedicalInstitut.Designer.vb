<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm07_01_InfoEachMedicalInstitut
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm07_01_InfoEachMedicalInstitut))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tb_電話番号 = New System.Windows.Forms.TextBox
        Me.tb_所在地1 = New System.Windows.Forms.TextBox
        Me.tb_実施医療機関の名称 = New System.Windows.Forms.TextBox
        Me.tb_所在地2 = New System.Windows.Forms.TextBox
        Me.tb_実施診療科 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tb_順序番号 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoInvestigator = New System.Windows.Forms.Button
        Me.dgv_責任医師に関する情報 = New System.Windows.Forms.DataGridView
        Me.col_順序番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_所在地2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_業者コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dgv_治験審査委員会に関する情報 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_SMOの氏名住所及び委託する業務の範囲 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoIrb = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoSmoInMedinst = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.tb_実施医療機関被験者数 = New System.Windows.Forms.TextBox
        Me.tb_実施医療機関予定被験者数 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.tb_その他 = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.dgv_治験薬数量情報 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv_分担医師に関する情報 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoQuantitiesInvestProduct = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoSubInvestigator = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.btn_Delete = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgv_責任医師に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv_治験審査委員会に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_SMOの氏名住所及び委託する業務の範囲, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.dgv_治験薬数量情報, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_分担医師に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb_電話番号)
        Me.GroupBox1.Controls.Add(Me.tb_所在地1)
        Me.GroupBox1.Controls.Add(Me.tb_実施医療機関の名称)
        Me.GroupBox1.Controls.Add(Me.tb_所在地2)
        Me.GroupBox1.Controls.Add(Me.tb_実施診療科)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.tb_順序番号)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1059, 208)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'tb_電話番号
        '
        Me.tb_電話番号.Location = New System.Drawing.Point(177, 176)
        Me.tb_電話番号.Name = "tb_電話番号"
        Me.tb_電話番号.Size = New System.Drawing.Size(800, 19)
        Me.tb_電話番号.TabIndex = 10
        '
        'tb_所在地1
        '
        Me.tb_所在地1.Location = New System.Drawing.Point(177, 112)
        Me.tb_所在地1.Name = "tb_所在地1"
        Me.tb_所在地1.Size = New System.Drawing.Size(800, 19)
        Me.tb_所在地1.TabIndex = 6
        '
        'tb_実施医療機関の名称
        '
        Me.tb_実施医療機関の名称.Location = New System.Drawing.Point(177, 48)
        Me.tb_実施医療機関の名称.Name = "tb_実施医療機関の名称"
        Me.tb_実施医療機関の名称.Size = New System.Drawing.Size(800, 19)
        Me.tb_実施医療機関の名称.TabIndex = 2
        '
        'tb_所在地2
        '
        Me.tb_所在地2.Location = New System.Drawing.Point(177, 144)
        Me.tb_所在地2.Name = "tb_所在地2"
        Me.tb_所在地2.Size = New System.Drawing.Size(800, 19)
        Me.tb_所在地2.TabIndex = 8
        '
        'tb_実施診療科
        '
        Me.tb_実施診療科.Location = New System.Drawing.Point(177, 80)
        Me.tb_実施診療科.Name = "tb_実施診療科"
        Me.tb_実施診療科.Size = New System.Drawing.Size(800, 19)
        Me.tb_実施診療科.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "電話番号"
        '
        'tb_順序番号
        '
        Me.tb_順序番号.Location = New System.Drawing.Point(177, 16)
        Me.tb_順序番号.MaxLength = 2
        Me.tb_順序番号.Name = "tb_順序番号"
        Me.tb_順序番号.Size = New System.Drawing.Size(800, 19)
        Me.tb_順序番号.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "所在地2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "所在地1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "実施診療科"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "実施医療機関の名称"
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
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(983, 141)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 24)
        Me.Button5.TabIndex = 9
        Me.Button5.TabStop = False
        Me.Button5.Tag = "INSTITUTE_ADDRESS2"
        Me.Button5.Text = "変更情報"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(983, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 24)
        Me.Button2.TabIndex = 3
        Me.Button2.TabStop = False
        Me.Button2.Tag = "INSTITUTE_NAME"
        Me.Button2.Text = "変更情報"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(984, 173)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 24)
        Me.Button6.TabIndex = 11
        Me.Button6.TabStop = False
        Me.Button6.Tag = "INSTITUTE_TELNUM"
        Me.Button6.Text = "変更情報"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(984, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 24)
        Me.Button3.TabIndex = 5
        Me.Button3.TabStop = False
        Me.Button3.Tag = "DEPARTMENT"
        Me.Button3.Text = "変更情報"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(984, 109)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 24)
        Me.Button4.TabIndex = 7
        Me.Button4.TabStop = False
        Me.Button4.Tag = "INSTITUTE_ADDRESS1"
        Me.Button4.Text = "変更情報"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "順序番号"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_Add_InfoInvestigator)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 222)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "治験責任医師に関する情報"
        '
        'btn_Add_InfoInvestigator
        '
        Me.btn_Add_InfoInvestigator.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoInvestigator.Name = "btn_Add_InfoInvestigator"
        Me.btn_Add_InfoInvestigator.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoInvestigator.TabIndex = 0
        Me.btn_Add_InfoInvestigator.Text = "追加"
        Me.btn_Add_InfoInvestigator.UseVisualStyleBackColor = True
        '
        'dgv_責任医師に関する情報
        '
        Me.dgv_責任医師に関する情報.AllowUserToAddRows = False
        Me.dgv_責任医師に関する情報.AllowUserToDeleteRows = False
        Me.dgv_責任医師に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_責任医師に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_順序番号, Me.col_名称, Me.col_所在地2, Me.col_業者コード, Me.Column15})
        Me.dgv_責任医師に関する情報.Location = New System.Drawing.Point(38, 270)
        Me.dgv_責任医師に関する情報.MultiSelect = False
        Me.dgv_責任医師に関する情報.Name = "dgv_責任医師に関する情報"
        Me.dgv_責任医師に関する情報.ReadOnly = True
        Me.dgv_責任医師に関する情報.RowHeadersVisible = False
        Me.dgv_責任医師に関する情報.RowTemplate.Height = 21
        Me.dgv_責任医師に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_責任医師に関する情報.Size = New System.Drawing.Size(1026, 228)
        Me.dgv_責任医師に関する情報.TabIndex = 2
        '
        'col_順序番号
        '
        Me.col_順序番号.FillWeight = 80.0!
        Me.col_順序番号.HeaderText = "順序番号"
        Me.col_順序番号.MaxInputLength = 2
        Me.col_順序番号.Name = "col_順序番号"
        Me.col_順序番号.ReadOnly = True
        Me.col_順序番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_順序番号.Width = 80
        '
        'col_名称
        '
        Me.col_名称.FillWeight = 200.0!
        Me.col_名称.HeaderText = "治験責任医師の氏名"
        Me.col_名称.Name = "col_名称"
        Me.col_名称.ReadOnly = True
        Me.col_名称.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_名称.Width = 200
        '
        'col_所在地2
        '
        Me.col_所在地2.FillWeight = 80.0!
        Me.col_所在地2.HeaderText = "大学番号"
        Me.col_所在地2.Name = "col_所在地2"
        Me.col_所在地2.ReadOnly = True
        Me.col_所在地2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_所在地2.Width = 80
        '
        'col_業者コード
        '
        Me.col_業者コード.FillWeight = 80.0!
        Me.col_業者コード.HeaderText = "卒業年"
        Me.col_業者コード.Name = "col_業者コード"
        Me.col_業者コード.ReadOnly = True
        Me.col_業者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_業者コード.Width = 80
        '
        'Column15
        '
        Me.Column15.FillWeight = 200.0!
        Me.Column15.HeaderText = "氏名よみかな"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Width = 200
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgv_治験審査委員会に関する情報)
        Me.Panel1.Controls.Add(Me.dgv_SMOの氏名住所及び委託する業務の範囲)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox18)
        Me.Panel1.Controls.Add(Me.dgv_治験薬数量情報)
        Me.Panel1.Controls.Add(Me.dgv_分担医師に関する情報)
        Me.Panel1.Controls.Add(Me.dgv_責任医師に関する情報)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1110, 815)
        Me.Panel1.TabIndex = 11
        '
        'dgv_治験審査委員会に関する情報
        '
        Me.dgv_治験審査委員会に関する情報.AllowUserToAddRows = False
        Me.dgv_治験審査委員会に関する情報.AllowUserToDeleteRows = False
        Me.dgv_治験審査委員会に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験審査委員会に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.dgv_治験審査委員会に関する情報.Location = New System.Drawing.Point(38, 1524)
        Me.dgv_治験審査委員会に関する情報.MultiSelect = False
        Me.dgv_治験審査委員会に関する情報.Name = "dgv_治験審査委員会に関する情報"
        Me.dgv_治験審査委員会に関する情報.ReadOnly = True
        Me.dgv_治験審査委員会に関する情報.RowHeadersVisible = False
        Me.dgv_治験審査委員会に関する情報.RowTemplate.Height = 21
        Me.dgv_治験審査委員会に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験審査委員会に関する情報.Size = New System.Drawing.Size(1026, 228)
        Me.dgv_治験審査委員会に関する情報.TabIndex = 6
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "院内・外部の区分"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.FillWeight = 350.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "治験審査委員会の設置者の名称"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 350
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "所在地1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 250
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "所在地2"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 250
        '
        'dgv_SMOの氏名住所及び委託する業務の範囲
        '
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.AllowUserToAddRows = False
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.AllowUserToDeleteRows = False
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.Location = New System.Drawing.Point(38, 1232)
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.MultiSelect = False
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.Name = "dgv_SMOの氏名住所及び委託する業務の範囲"
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.ReadOnly = True
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.RowHeadersVisible = False
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.RowTemplate.Height = 21
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.Size = New System.Drawing.Size(1026, 228)
        Me.dgv_SMOの氏名住所及び委託する業務の範囲.TabIndex = 5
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
        Me.DataGridViewTextBoxColumn6.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "氏名"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "住所1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 250
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "住所2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 250
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.FillWeight = 350.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "委託する業務の範囲"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btn_Add_InfoIrb)
        Me.GroupBox7.Location = New System.Drawing.Point(13, 1476)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "治験審査委員会に関する情報"
        '
        'btn_Add_InfoIrb
        '
        Me.btn_Add_InfoIrb.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoIrb.Name = "btn_Add_InfoIrb"
        Me.btn_Add_InfoIrb.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoIrb.TabIndex = 0
        Me.btn_Add_InfoIrb.Text = "追加"
        Me.btn_Add_InfoIrb.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btn_Add_InfoSmoInMedinst)
        Me.GroupBox6.Location = New System.Drawing.Point(13, 1184)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "治験の実施に関する業務の一部を実施医療機関から受託する者（治験施設支援機関（ＳＭＯ）等）の" & _
            "氏名、住所及び委託する業務の範囲"
        '
        'btn_Add_InfoSmoInMedinst
        '
        Me.btn_Add_InfoSmoInMedinst.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoSmoInMedinst.Name = "btn_Add_InfoSmoInMedinst"
        Me.btn_Add_InfoSmoInMedinst.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoSmoInMedinst.TabIndex = 0
        Me.btn_Add_InfoSmoInMedinst.Text = "追加"
        Me.btn_Add_InfoSmoInMedinst.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tb_実施医療機関被験者数)
        Me.GroupBox5.Controls.Add(Me.tb_実施医療機関予定被験者数)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.Button8)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 1098)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1059, 80)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'tb_実施医療機関被験者数
        '
        Me.tb_実施医療機関被験者数.Location = New System.Drawing.Point(177, 49)
        Me.tb_実施医療機関被験者数.Name = "tb_実施医療機関被験者数"
        Me.tb_実施医療機関被験者数.Size = New System.Drawing.Size(800, 19)
        Me.tb_実施医療機関被験者数.TabIndex = 2
        '
        'tb_実施医療機関予定被験者数
        '
        Me.tb_実施医療機関予定被験者数.Location = New System.Drawing.Point(177, 17)
        Me.tb_実施医療機関予定被験者数.MaxLength = 2
        Me.tb_実施医療機関予定被験者数.Name = "tb_実施医療機関予定被験者数"
        Me.tb_実施医療機関予定被験者数.Size = New System.Drawing.Size(800, 19)
        Me.tb_実施医療機関予定被験者数.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "実施医療機関被験者数"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(984, 14)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(67, 24)
        Me.Button7.TabIndex = 1
        Me.Button7.TabStop = False
        Me.Button7.Tag = "PLANNUMSUBJMEDICALINSTUTUT"
        Me.Button7.Text = "変更情報"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(984, 46)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(67, 24)
        Me.Button8.TabIndex = 3
        Me.Button8.TabStop = False
        Me.Button8.Tag = "NUMSUBJENROLLINSTITUTION"
        Me.Button8.Text = "変更情報"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(23, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "実施医療機関予定被験者数"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.tb_その他)
        Me.GroupBox18.Controls.Add(Me.Button9)
        Me.GroupBox18.Controls.Add(Me.Label24)
        Me.GroupBox18.Location = New System.Drawing.Point(13, 1768)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(1059, 47)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.TabStop = False
        '
        'tb_その他
        '
        Me.tb_その他.Location = New System.Drawing.Point(177, 16)
        Me.tb_その他.Name = "tb_その他"
        Me.tb_その他.Size = New System.Drawing.Size(800, 19)
        Me.tb_その他.TabIndex = 0
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(983, 13)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 24)
        Me.Button9.TabIndex = 1
        Me.Button9.TabStop = False
        Me.Button9.Tag = "OTHERS"
        Me.Button9.Text = "変更情報"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(23, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(36, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "その他"
        '
        'dgv_治験薬数量情報
        '
        Me.dgv_治験薬数量情報.AllowUserToAddRows = False
        Me.dgv_治験薬数量情報.AllowUserToDeleteRows = False
        Me.dgv_治験薬数量情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験薬数量情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn30, Me.Column16, Me.Column17, Me.Column18, Me.Column19})
        Me.dgv_治験薬数量情報.Location = New System.Drawing.Point(38, 854)
        Me.dgv_治験薬数量情報.MultiSelect = False
        Me.dgv_治験薬数量情報.Name = "dgv_治験薬数量情報"
        Me.dgv_治験薬数量情報.ReadOnly = True
        Me.dgv_治験薬数量情報.RowHeadersVisible = False
        Me.dgv_治験薬数量情報.RowTemplate.Height = 21
        Me.dgv_治験薬数量情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験薬数量情報.Size = New System.Drawing.Size(1025, 228)
        Me.dgv_治験薬数量情報.TabIndex = 4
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
        Me.DataGridViewTextBoxColumn4.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "治験使用薬、治験使用機器相当、治験使用製品相当の名称"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 190
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "予定交付(入手)数量"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 150
        '
        'Column16
        '
        Me.Column16.FillWeight = 150.0!
        Me.Column16.HeaderText = "交付数量"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Width = 150
        '
        'Column17
        '
        Me.Column17.FillWeight = 150.0!
        Me.Column17.HeaderText = "使用数量"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column17.Width = 150
        '
        'Column18
        '
        Me.Column18.FillWeight = 150.0!
        Me.Column18.HeaderText = "回収数量"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column18.Width = 150
        '
        'Column19
        '
        Me.Column19.FillWeight = 150.0!
        Me.Column19.HeaderText = "廃棄数量"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column19.Width = 150
        '
        'dgv_分担医師に関する情報
        '
        Me.dgv_分担医師に関する情報.AllowUserToAddRows = False
        Me.dgv_分担医師に関する情報.AllowUserToDeleteRows = False
        Me.dgv_分担医師に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_分担医師に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn33})
        Me.dgv_分担医師に関する情報.Location = New System.Drawing.Point(38, 562)
        Me.dgv_分担医師に関する情報.MultiSelect = False
        Me.dgv_分担医師に関する情報.Name = "dgv_分担医師に関する情報"
        Me.dgv_分担医師に関する情報.ReadOnly = True
        Me.dgv_分担医師に関する情報.RowHeadersVisible = False
        Me.dgv_分担医師に関する情報.RowTemplate.Height = 21
        Me.dgv_分担医師に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_分担医師に関する情報.Size = New System.Drawing.Size(1025, 228)
        Me.dgv_分担医師に関する情報.TabIndex = 4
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
        Me.DataGridViewTextBoxColumn2.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "治験分担医師の氏名"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "氏名よみかな"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Width = 200
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_Add_InfoQuantitiesInvestProduct)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 806)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "治験使用薬、治験使用機器相当、治験使用製品相当数量情報"
        '
        'btn_Add_InfoQuantitiesInvestProduct
        '
        Me.btn_Add_InfoQuantitiesInvestProduct.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoQuantitiesInvestProduct.Name = "btn_Add_InfoQuantitiesInvestProduct"
        Me.btn_Add_InfoQuantitiesInvestProduct.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoQuantitiesInvestProduct.TabIndex = 0
        Me.btn_Add_InfoQuantitiesInvestProduct.Text = "追加"
        Me.btn_Add_InfoQuantitiesInvestProduct.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_Add_InfoSubInvestigator)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 514)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1059, 286)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "治験分担医師に関する情報"
        '
        'btn_Add_InfoSubInvestigator
        '
        Me.btn_Add_InfoSubInvestigator.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoSubInvestigator.Name = "btn_Add_InfoSubInvestigator"
        Me.btn_Add_InfoSubInvestigator.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoSubInvestigator.TabIndex = 0
        Me.btn_Add_InfoSubInvestigator.Text = "追加"
        Me.btn_Add_InfoSubInvestigator.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(500, 10)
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
        Me.btn_Delete.Size = New System.Drawing.Size(206, 25)
        Me.btn_Delete.TabIndex = 13
        Me.btn_Delete.TabStop = False
        Me.btn_Delete.Text = "この実施医療機関情報を削除する"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'Fm07_01_InfoEachMedicalInstitut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(1134, 861)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Delete)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm07_01_InfoEachMedicalInstitut"
        Me.Text = "実施医療機関ごとの事項 編集画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgv_責任医師に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgv_治験審査委員会に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_SMOの氏名住所及び委託する業務の範囲, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.dgv_治験薬数量情報, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_分担医師に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_所在地1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_実施医療機関の名称 As System.Windows.Forms.TextBox
    Friend WithEvents tb_実施診療科 As System.Windows.Forms.TextBox
    Friend WithEvents tb_順序番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoInvestigator As System.Windows.Forms.Button
    Friend WithEvents dgv_責任医師に関する情報 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_その他 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tb_電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents tb_所在地2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dgv_分担医師に関する情報 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoSubInvestigator As System.Windows.Forms.Button
    Friend WithEvents dgv_治験薬数量情報 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoQuantitiesInvestProduct As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_実施医療機関被験者数 As System.Windows.Forms.TextBox
    Friend WithEvents tb_実施医療機関予定被験者数 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dgv_SMOの氏名住所及び委託する業務の範囲 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoSmoInMedinst As System.Windows.Forms.Button
    Friend WithEvents dgv_治験審査委員会に関する情報 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoIrb As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents col_順序番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_所在地2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_業者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
