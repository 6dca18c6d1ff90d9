<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm06_01_InfoPersonFillNote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm06_01_InfoPersonFillNote))
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb_治験届出者の種別 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tb_担当者の所属 = New System.Windows.Forms.TextBox
        Me.tb_FAX番号 = New System.Windows.Forms.TextBox
        Me.tb_電話番号 = New System.Windows.Forms.TextBox
        Me.tb_担当者の氏名 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.btn_Delete = New System.Windows.Forms.Button
        Me.tb_代表者の氏名 = New System.Windows.Forms.TextBox
        Me.tb_業者コード = New System.Windows.Forms.TextBox
        Me.tb_所在地1 = New System.Windows.Forms.TextBox
        Me.tb_届出者の名称 = New System.Windows.Forms.TextBox
        Me.tb_所在地2 = New System.Windows.Forms.TextBox
        Me.tb_順序番号 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(496, 453)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(97, 34)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.Text = "閉じる"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(255, 453)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(97, 34)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "登録"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_治験届出者の種別)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.btn_Delete)
        Me.GroupBox1.Controls.Add(Me.tb_代表者の氏名)
        Me.GroupBox1.Controls.Add(Me.tb_業者コード)
        Me.GroupBox1.Controls.Add(Me.tb_所在地1)
        Me.GroupBox1.Controls.Add(Me.tb_届出者の名称)
        Me.GroupBox1.Controls.Add(Me.tb_所在地2)
        Me.GroupBox1.Controls.Add(Me.tb_順序番号)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(581, 435)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "治験届出者に関する情報"
        '
        'cb_治験届出者の種別
        '
        Me.cb_治験届出者の種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_治験届出者の種別.FormattingEnabled = True
        Me.cb_治験届出者の種別.Location = New System.Drawing.Point(177, 81)
        Me.cb_治験届出者の種別.Name = "cb_治験届出者の種別"
        Me.cb_治験届出者の種別.Size = New System.Drawing.Size(310, 20)
        Me.cb_治験届出者の種別.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tb_担当者の所属)
        Me.GroupBox2.Controls.Add(Me.tb_FAX番号)
        Me.GroupBox2.Controls.Add(Me.tb_電話番号)
        Me.GroupBox2.Controls.Add(Me.tb_担当者の氏名)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Button9)
        Me.GroupBox2.Controls.Add(Me.Button11)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.Button8)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 273)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(566, 151)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "届出担当者の情報"
        '
        'tb_担当者の所属
        '
        Me.tb_担当者の所属.Location = New System.Drawing.Point(168, 56)
        Me.tb_担当者の所属.Name = "tb_担当者の所属"
        Me.tb_担当者の所属.Size = New System.Drawing.Size(310, 19)
        Me.tb_担当者の所属.TabIndex = 2
        '
        'tb_FAX番号
        '
        Me.tb_FAX番号.Location = New System.Drawing.Point(168, 118)
        Me.tb_FAX番号.Name = "tb_FAX番号"
        Me.tb_FAX番号.Size = New System.Drawing.Size(310, 19)
        Me.tb_FAX番号.TabIndex = 6
        '
        'tb_電話番号
        '
        Me.tb_電話番号.Location = New System.Drawing.Point(168, 87)
        Me.tb_電話番号.Name = "tb_電話番号"
        Me.tb_電話番号.Size = New System.Drawing.Size(310, 19)
        Me.tb_電話番号.TabIndex = 4
        '
        'tb_担当者の氏名
        '
        Me.tb_担当者の氏名.Location = New System.Drawing.Point(168, 25)
        Me.tb_担当者の氏名.Name = "tb_担当者の氏名"
        Me.tb_担当者の氏名.Size = New System.Drawing.Size(310, 19)
        Me.tb_担当者の氏名.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(137, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "FAX番号又はメールアドレス"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "電話番号"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 12)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "担当者の所属"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "担当者の氏名"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(484, 53)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(67, 24)
        Me.Button9.TabIndex = 3
        Me.Button9.TabStop = False
        Me.Button9.Tag = "INFOPERSONASSIGNNOTE/APPLICAT_PERSON_TITLE"
        Me.Button9.Text = "変更情報"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(484, 115)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(67, 24)
        Me.Button11.TabIndex = 7
        Me.Button11.TabStop = False
        Me.Button11.Tag = "INFOPERSONASSIGNNOTE/FAXNUMBER"
        Me.Button11.Text = "変更情報"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(484, 84)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 24)
        Me.Button10.TabIndex = 5
        Me.Button10.TabStop = False
        Me.Button10.Tag = "INFOPERSONASSIGNNOTE/APPLICAT_TELNUM"
        Me.Button10.Text = "変更情報"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(484, 22)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(67, 24)
        Me.Button8.TabIndex = 1
        Me.Button8.TabStop = False
        Me.Button8.Tag = "INFOPERSONASSIGNNOTE/APPLICAT_PERSON_NAME"
        Me.Button8.Text = "変更情報"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(440, 16)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(120, 24)
        Me.btn_Delete.TabIndex = 10
        Me.btn_Delete.TabStop = False
        Me.btn_Delete.Text = "この項目を削除する"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'tb_代表者の氏名
        '
        Me.tb_代表者の氏名.Location = New System.Drawing.Point(177, 143)
        Me.tb_代表者の氏名.Name = "tb_代表者の氏名"
        Me.tb_代表者の氏名.Size = New System.Drawing.Size(310, 19)
        Me.tb_代表者の氏名.TabIndex = 6
        '
        'tb_業者コード
        '
        Me.tb_業者コード.Location = New System.Drawing.Point(177, 237)
        Me.tb_業者コード.Name = "tb_業者コード"
        Me.tb_業者コード.Size = New System.Drawing.Size(310, 19)
        Me.tb_業者コード.TabIndex = 12
        '
        'tb_所在地1
        '
        Me.tb_所在地1.Location = New System.Drawing.Point(177, 174)
        Me.tb_所在地1.Name = "tb_所在地1"
        Me.tb_所在地1.Size = New System.Drawing.Size(310, 19)
        Me.tb_所在地1.TabIndex = 8
        '
        'tb_届出者の名称
        '
        Me.tb_届出者の名称.Location = New System.Drawing.Point(177, 112)
        Me.tb_届出者の名称.Name = "tb_届出者の名称"
        Me.tb_届出者の名称.Size = New System.Drawing.Size(310, 19)
        Me.tb_届出者の名称.TabIndex = 4
        '
        'tb_所在地2
        '
        Me.tb_所在地2.Location = New System.Drawing.Point(177, 206)
        Me.tb_所在地2.Name = "tb_所在地2"
        Me.tb_所在地2.Size = New System.Drawing.Size(310, 19)
        Me.tb_所在地2.TabIndex = 10
        '
        'tb_順序番号
        '
        Me.tb_順序番号.Location = New System.Drawing.Point(177, 50)
        Me.tb_順序番号.Name = "tb_順序番号"
        Me.tb_順序番号.Size = New System.Drawing.Size(310, 19)
        Me.tb_順序番号.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "所在地1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "届出者の(代表者の)氏名"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "業者コード"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "届出者の名称"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "治験届出者の種別"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(493, 140)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 24)
        Me.Button4.TabIndex = 7
        Me.Button4.TabStop = False
        Me.Button4.Tag = "APPLICAT_REP_NAME"
        Me.Button4.Text = "変更情報"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 209)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "所在地2"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(493, 171)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 24)
        Me.Button5.TabIndex = 9
        Me.Button5.TabStop = False
        Me.Button5.Tag = "APPLICAT_ADDRESS1"
        Me.Button5.Text = "変更情報"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "順序番号"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(493, 234)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(67, 24)
        Me.Button7.TabIndex = 13
        Me.Button7.TabStop = False
        Me.Button7.Tag = "MANUFACTURERIMPORTERCODE"
        Me.Button7.Text = "変更情報"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(493, 109)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 24)
        Me.Button3.TabIndex = 5
        Me.Button3.TabStop = False
        Me.Button3.Tag = "APPLICAT_NAME"
        Me.Button3.Text = "変更情報"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(493, 203)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 24)
        Me.Button6.TabIndex = 11
        Me.Button6.TabStop = False
        Me.Button6.Tag = "APPLICAT_ADDRESS2"
        Me.Button6.Text = "変更情報"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(493, 78)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 24)
        Me.Button2.TabIndex = 3
        Me.Button2.TabStop = False
        Me.Button2.Tag = "CLASSPERSONFILLNOTE"
        Me.Button2.Text = "変更情報"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(493, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.Tag = "SERIALNO1"
        Me.Button1.Text = "変更情報"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Fm06_01_InfoPersonFillNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(606, 495)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(622, 534)
        Me.MinimumSize = New System.Drawing.Size(622, 534)
        Me.Name = "Fm06_01_InfoPersonFillNote"
        Me.Text = "治験届出者に関する情報 編集画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_代表者の氏名 As System.Windows.Forms.TextBox
    Friend WithEvents tb_所在地1 As System.Windows.Forms.TextBox
    Friend WithEvents tb_届出者の名称 As System.Windows.Forms.TextBox
    Friend WithEvents tb_順序番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents tb_担当者の所属 As System.Windows.Forms.TextBox
    Friend WithEvents tb_業者コード As System.Windows.Forms.TextBox
    Friend WithEvents tb_FAX番号 As System.Windows.Forms.TextBox
    Friend WithEvents tb_電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents tb_担当者の氏名 As System.Windows.Forms.TextBox
    Friend WithEvents tb_所在地2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_治験届出者の種別 As System.Windows.Forms.ComboBox
End Class
