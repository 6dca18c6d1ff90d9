<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm09_DevelopAbort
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm09_DevelopAbort))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb_届出区分 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cb_届出分類 = New System.Windows.Forms.ComboBox
        Me.tb_届出年月日 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tb_中止理由 = New System.Windows.Forms.TextBox
        Me.tb_中止日年月日 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cb_治験の種類 = New System.Windows.Forms.ComboBox
        Me.tb_初回届出年月日 = New System.Windows.Forms.TextBox
        Me.tb_初回届出受付番号 = New System.Windows.Forms.TextBox
        Me.tb_治験成分記号 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.dgv_治験届出者に関する情報 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Add_InfoPersonFillNote = New System.Windows.Forms.Button
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.dgv_備考 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Add_Remarks = New System.Windows.Forms.Button
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.btn_Add_InfoNameDocuments = New System.Windows.Forms.Button
        Me.dgv_資料名情報 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tb_備考 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.dgv_治験届出者に関する情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.dgv_備考, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.dgv_資料名情報, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_届出区分)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cb_届出分類)
        Me.GroupBox1.Controls.Add(Me.tb_届出年月日)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1069, 106)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'cb_届出区分
        '
        Me.cb_届出区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_届出区分.FormattingEnabled = True
        Me.cb_届出区分.ItemHeight = 12
        Me.cb_届出区分.Location = New System.Drawing.Point(177, 77)
        Me.cb_届出区分.Name = "cb_届出区分"
        Me.cb_届出区分.Size = New System.Drawing.Size(878, 20)
        Me.cb_届出区分.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.SpringGreen
        Me.Label5.Location = New System.Drawing.Point(22, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "届出区分"
        '
        'cb_届出分類
        '
        Me.cb_届出分類.FormattingEnabled = True
        Me.cb_届出分類.ItemHeight = 12
        Me.cb_届出分類.Location = New System.Drawing.Point(177, 47)
        Me.cb_届出分類.Name = "cb_届出分類"
        Me.cb_届出分類.Size = New System.Drawing.Size(878, 20)
        Me.cb_届出分類.TabIndex = 7
        '
        'tb_届出年月日
        '
        Me.tb_届出年月日.Location = New System.Drawing.Point(177, 16)
        Me.tb_届出年月日.Name = "tb_届出年月日"
        Me.tb_届出年月日.Size = New System.Drawing.Size(878, 19)
        Me.tb_届出年月日.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "届出分類"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "届出年月日"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tb_中止理由)
        Me.GroupBox2.Controls.Add(Me.tb_中止日年月日)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1069, 90)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "中止情報"
        '
        'tb_中止理由
        '
        Me.tb_中止理由.Location = New System.Drawing.Point(177, 59)
        Me.tb_中止理由.Name = "tb_中止理由"
        Me.tb_中止理由.Size = New System.Drawing.Size(878, 19)
        Me.tb_中止理由.TabIndex = 1
        '
        'tb_中止日年月日
        '
        Me.tb_中止日年月日.Location = New System.Drawing.Point(177, 28)
        Me.tb_中止日年月日.Name = "tb_中止日年月日"
        Me.tb_中止日年月日.Size = New System.Drawing.Size(878, 19)
        Me.tb_中止日年月日.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "中止理由"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "中止日年月日"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox20)
        Me.Panel1.Controls.Add(Me.GroupBox19)
        Me.Panel1.Controls.Add(Me.GroupBox21)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1110, 866)
        Me.Panel1.TabIndex = 11
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cb_治験の種類)
        Me.GroupBox3.Controls.Add(Me.tb_初回届出年月日)
        Me.GroupBox3.Controls.Add(Me.tb_初回届出受付番号)
        Me.GroupBox3.Controls.Add(Me.tb_治験成分記号)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1069, 151)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "治験届出共通事項"
        '
        'cb_治験の種類
        '
        Me.cb_治験の種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_治験の種類.FormattingEnabled = True
        Me.cb_治験の種類.Location = New System.Drawing.Point(177, 59)
        Me.cb_治験の種類.Name = "cb_治験の種類"
        Me.cb_治験の種類.Size = New System.Drawing.Size(878, 20)
        Me.cb_治験の種類.TabIndex = 1
        '
        'tb_初回届出年月日
        '
        Me.tb_初回届出年月日.Location = New System.Drawing.Point(177, 121)
        Me.tb_初回届出年月日.Name = "tb_初回届出年月日"
        Me.tb_初回届出年月日.Size = New System.Drawing.Size(878, 19)
        Me.tb_初回届出年月日.TabIndex = 3
        '
        'tb_初回届出受付番号
        '
        Me.tb_初回届出受付番号.Location = New System.Drawing.Point(177, 90)
        Me.tb_初回届出受付番号.Name = "tb_初回届出受付番号"
        Me.tb_初回届出受付番号.Size = New System.Drawing.Size(878, 19)
        Me.tb_初回届出受付番号.TabIndex = 2
        '
        'tb_治験成分記号
        '
        Me.tb_治験成分記号.Location = New System.Drawing.Point(177, 28)
        Me.tb_治験成分記号.Name = "tb_治験成分記号"
        Me.tb_治験成分記号.Size = New System.Drawing.Size(878, 19)
        Me.tb_治験成分記号.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "初回届出年月日"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "初回届出受付番号"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "治験の種類"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "治験成分記号"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.dgv_治験届出者に関する情報)
        Me.GroupBox20.Controls.Add(Me.btn_Add_InfoPersonFillNote)
        Me.GroupBox20.Location = New System.Drawing.Point(13, 1038)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(1069, 286)
        Me.GroupBox20.TabIndex = 5
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "治験届出者に関する情報"
        '
        'dgv_治験届出者に関する情報
        '
        Me.dgv_治験届出者に関する情報.AllowUserToAddRows = False
        Me.dgv_治験届出者に関する情報.AllowUserToDeleteRows = False
        Me.dgv_治験届出者に関する情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_治験届出者に関する情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
        Me.dgv_治験届出者に関する情報.Location = New System.Drawing.Point(25, 49)
        Me.dgv_治験届出者に関する情報.MultiSelect = False
        Me.dgv_治験届出者に関する情報.Name = "dgv_治験届出者に関する情報"
        Me.dgv_治験届出者に関する情報.ReadOnly = True
        Me.dgv_治験届出者に関する情報.RowHeadersVisible = False
        Me.dgv_治験届出者に関する情報.RowTemplate.Height = 21
        Me.dgv_治験届出者に関する情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_治験届出者に関する情報.Size = New System.Drawing.Size(1030, 228)
        Me.dgv_治験届出者に関する情報.TabIndex = 1
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'Column5
        '
        Me.Column5.FillWeight = 130.0!
        Me.Column5.HeaderText = "治験届出者の種別"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 130
        '
        'Column6
        '
        Me.Column6.HeaderText = "届出者の名称"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.HeaderText = "代表者の氏名"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.HeaderText = "所在地1"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        Me.Column9.HeaderText = "所在地2"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        Me.Column10.HeaderText = "業者コード"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        Me.Column11.HeaderText = "担当者の氏名"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column12
        '
        Me.Column12.HeaderText = "担当者の所属"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column13
        '
        Me.Column13.HeaderText = "電話番号"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column14
        '
        Me.Column14.HeaderText = "FAX番号"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btn_Add_InfoPersonFillNote
        '
        Me.btn_Add_InfoPersonFillNote.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_InfoPersonFillNote.Name = "btn_Add_InfoPersonFillNote"
        Me.btn_Add_InfoPersonFillNote.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoPersonFillNote.TabIndex = 0
        Me.btn_Add_InfoPersonFillNote.Text = "追加"
        Me.btn_Add_InfoPersonFillNote.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.dgv_備考)
        Me.GroupBox19.Controls.Add(Me.btn_Add_Remarks)
        Me.GroupBox19.Location = New System.Drawing.Point(13, 376)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(1069, 286)
        Me.GroupBox19.TabIndex = 3
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "備考"
        '
        'dgv_備考
        '
        Me.dgv_備考.AllowUserToAddRows = False
        Me.dgv_備考.AllowUserToDeleteRows = False
        Me.dgv_備考.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_備考.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.dgv_備考.Location = New System.Drawing.Point(25, 49)
        Me.dgv_備考.MultiSelect = False
        Me.dgv_備考.Name = "dgv_備考"
        Me.dgv_備考.ReadOnly = True
        Me.dgv_備考.RowHeadersVisible = False
        Me.dgv_備考.RowTemplate.Height = 21
        Me.dgv_備考.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_備考.Size = New System.Drawing.Size(1030, 228)
        Me.dgv_備考.TabIndex = 1
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.FillWeight = 1000.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "内容"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 1000
        '
        'btn_Add_Remarks
        '
        Me.btn_Add_Remarks.Location = New System.Drawing.Point(25, 18)
        Me.btn_Add_Remarks.Name = "btn_Add_Remarks"
        Me.btn_Add_Remarks.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_Remarks.TabIndex = 0
        Me.btn_Add_Remarks.Text = "追加"
        Me.btn_Add_Remarks.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.tb_備考)
        Me.GroupBox21.Controls.Add(Me.Label26)
        Me.GroupBox21.Location = New System.Drawing.Point(13, 673)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(1069, 354)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "届出書添付資料"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.btn_Add_InfoNameDocuments)
        Me.GroupBox22.Controls.Add(Me.dgv_資料名情報)
        Me.GroupBox22.Location = New System.Drawing.Point(11, 29)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(1050, 287)
        Me.GroupBox22.TabIndex = 0
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "資料名情報"
        '
        'btn_Add_InfoNameDocuments
        '
        Me.btn_Add_InfoNameDocuments.Location = New System.Drawing.Point(25, 19)
        Me.btn_Add_InfoNameDocuments.Name = "btn_Add_InfoNameDocuments"
        Me.btn_Add_InfoNameDocuments.Size = New System.Drawing.Size(67, 24)
        Me.btn_Add_InfoNameDocuments.TabIndex = 0
        Me.btn_Add_InfoNameDocuments.Text = "追加"
        Me.btn_Add_InfoNameDocuments.UseVisualStyleBackColor = True
        '
        'dgv_資料名情報
        '
        Me.dgv_資料名情報.AllowUserToAddRows = False
        Me.dgv_資料名情報.AllowUserToDeleteRows = False
        Me.dgv_資料名情報.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_資料名情報.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        Me.dgv_資料名情報.Location = New System.Drawing.Point(25, 50)
        Me.dgv_資料名情報.MultiSelect = False
        Me.dgv_資料名情報.Name = "dgv_資料名情報"
        Me.dgv_資料名情報.ReadOnly = True
        Me.dgv_資料名情報.RowHeadersVisible = False
        Me.dgv_資料名情報.RowTemplate.Height = 21
        Me.dgv_資料名情報.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_資料名情報.Size = New System.Drawing.Size(1019, 228)
        Me.dgv_資料名情報.TabIndex = 1
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn18.HeaderText = "順序番号"
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.FillWeight = 1000.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "資料名"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 1000
        '
        'tb_備考
        '
        Me.tb_備考.Location = New System.Drawing.Point(169, 326)
        Me.tb_備考.Name = "tb_備考"
        Me.tb_備考.Size = New System.Drawing.Size(886, 19)
        Me.tb_備考.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 329)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "備考"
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
        'Fm09_DevelopAbort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(1134, 911)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Fm09_DevelopAbort"
        Me.Text = "開発中止届 編集画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        CType(Me.dgv_治験届出者に関する情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        CType(Me.dgv_備考, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        CType(Me.dgv_資料名情報, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_届出年月日 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_中止理由 As System.Windows.Forms.TextBox
    Friend WithEvents tb_中止日年月日 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add_InfoNameDocuments As System.Windows.Forms.Button
    Friend WithEvents dgv_資料名情報 As System.Windows.Forms.DataGridView
    Friend WithEvents tb_備考 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents dgv_備考 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Add_Remarks As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents dgv_治験届出者に関する情報 As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Add_InfoPersonFillNote As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_初回届出年月日 As System.Windows.Forms.TextBox
    Friend WithEvents tb_初回届出受付番号 As System.Windows.Forms.TextBox
    Friend WithEvents tb_治験成分記号 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cb_治験の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents cb_届出分類 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cb_届出区分 As System.Windows.Forms.ComboBox
End Class
