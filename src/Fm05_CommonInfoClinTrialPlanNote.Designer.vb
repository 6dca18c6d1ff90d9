<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm05_CommonInfoClinTrialPlanNote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm05_CommonInfoClinTrialPlanNote))
        Me.btn_Change1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tb_治験成分記号 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.tb_初回届出受付番号 = New System.Windows.Forms.TextBox
        Me.tb_初回届出年月日 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.tb_届出回数 = New System.Windows.Forms.TextBox
        Me.tb_当該治験計画届出受付番号 = New System.Windows.Forms.TextBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.tb_当該治験計画届出年月日 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb_治験の種類 = New System.Windows.Forms.ComboBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Change1
        '
        Me.btn_Change1.Location = New System.Drawing.Point(517, 25)
        Me.btn_Change1.Name = "btn_Change1"
        Me.btn_Change1.Size = New System.Drawing.Size(67, 24)
        Me.btn_Change1.TabIndex = 7
        Me.btn_Change1.TabStop = False
        Me.btn_Change1.Tag = "TESTSUBSTANCEIDCODE"
        Me.btn_Change1.Text = "変更情報"
        Me.btn_Change1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "主たる被験薬の治験成分記号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "治験の種類"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "主たる被験薬の初回届出受付番号"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "主たる被験薬の初回届出年月日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "主たる被験薬の届出回数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "当該治験計画届出受付番号"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "当該治験計画届出年月日"
        '
        'tb_治験成分記号
        '
        Me.tb_治験成分記号.Location = New System.Drawing.Point(201, 28)
        Me.tb_治験成分記号.Name = "tb_治験成分記号"
        Me.tb_治験成分記号.Size = New System.Drawing.Size(310, 19)
        Me.tb_治験成分記号.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(517, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 24)
        Me.Button1.TabIndex = 8
        Me.Button1.TabStop = False
        Me.Button1.Tag = "TYPECLINTRIALS"
        Me.Button1.Text = "変更情報"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(517, 87)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 24)
        Me.Button2.TabIndex = 9
        Me.Button2.TabStop = False
        Me.Button2.Tag = "RECEPTNUMINITNOTE"
        Me.Button2.Text = "変更情報"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(517, 118)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(67, 24)
        Me.Button3.TabIndex = 10
        Me.Button3.TabStop = False
        Me.Button3.Tag = "INITNOTEDATE"
        Me.Button3.Text = "変更情報"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'tb_初回届出受付番号
        '
        Me.tb_初回届出受付番号.Location = New System.Drawing.Point(201, 90)
        Me.tb_初回届出受付番号.Name = "tb_初回届出受付番号"
        Me.tb_初回届出受付番号.Size = New System.Drawing.Size(310, 19)
        Me.tb_初回届出受付番号.TabIndex = 2
        '
        'tb_初回届出年月日
        '
        Me.tb_初回届出年月日.Location = New System.Drawing.Point(201, 121)
        Me.tb_初回届出年月日.Name = "tb_初回届出年月日"
        Me.tb_初回届出年月日.Size = New System.Drawing.Size(310, 19)
        Me.tb_初回届出年月日.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(517, 149)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 24)
        Me.Button4.TabIndex = 11
        Me.Button4.TabStop = False
        Me.Button4.Tag = "SERIALNOTENUM"
        Me.Button4.Text = "変更情報"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(517, 180)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(67, 24)
        Me.Button5.TabIndex = 12
        Me.Button5.TabStop = False
        Me.Button5.Tag = "RECEPTNUMCLINTRIALPLANNOTE"
        Me.Button5.Text = "変更情報"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'tb_届出回数
        '
        Me.tb_届出回数.Location = New System.Drawing.Point(201, 152)
        Me.tb_届出回数.Name = "tb_届出回数"
        Me.tb_届出回数.Size = New System.Drawing.Size(310, 19)
        Me.tb_届出回数.TabIndex = 4
        '
        'tb_当該治験計画届出受付番号
        '
        Me.tb_当該治験計画届出受付番号.Location = New System.Drawing.Point(201, 183)
        Me.tb_当該治験計画届出受付番号.Name = "tb_当該治験計画届出受付番号"
        Me.tb_当該治験計画届出受付番号.Size = New System.Drawing.Size(310, 19)
        Me.tb_当該治験計画届出受付番号.TabIndex = 5
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(517, 211)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(67, 24)
        Me.Button6.TabIndex = 13
        Me.Button6.TabStop = False
        Me.Button6.Tag = "CLINTRIALPLANNOTEDATE"
        Me.Button6.Text = "変更情報"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'tb_当該治験計画届出年月日
        '
        Me.tb_当該治験計画届出年月日.Location = New System.Drawing.Point(201, 214)
        Me.tb_当該治験計画届出年月日.Name = "tb_当該治験計画届出年月日"
        Me.tb_当該治験計画届出年月日.Size = New System.Drawing.Size(310, 19)
        Me.tb_当該治験計画届出年月日.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb_治験の種類)
        Me.GroupBox1.Controls.Add(Me.tb_当該治験計画届出年月日)
        Me.GroupBox1.Controls.Add(Me.tb_当該治験計画届出受付番号)
        Me.GroupBox1.Controls.Add(Me.tb_初回届出年月日)
        Me.GroupBox1.Controls.Add(Me.tb_届出回数)
        Me.GroupBox1.Controls.Add(Me.tb_初回届出受付番号)
        Me.GroupBox1.Controls.Add(Me.tb_治験成分記号)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btn_Change1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 252)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "治験届出共通事項"
        '
        'cb_治験の種類
        '
        Me.cb_治験の種類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_治験の種類.FormattingEnabled = True
        Me.cb_治験の種類.Location = New System.Drawing.Point(201, 59)
        Me.cb_治験の種類.Name = "cb_治験の種類"
        Me.cb_治験の種類.Size = New System.Drawing.Size(310, 20)
        Me.cb_治験の種類.TabIndex = 1
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(255, 270)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(97, 34)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "保存"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(515, 270)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(97, 34)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.Text = "閉じる"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Fm05_CommonInfoClinTrialPlanNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(624, 309)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(640, 348)
        Me.MinimumSize = New System.Drawing.Size(640, 348)
        Me.Name = "Fm05_CommonInfoClinTrialPlanNote"
        Me.Text = "治験届出共通事項 編集画面"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Change1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tb_治験成分記号 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents tb_初回届出受付番号 As System.Windows.Forms.TextBox
    Friend WithEvents tb_初回届出年月日 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents tb_届出回数 As System.Windows.Forms.TextBox
    Friend WithEvents tb_当該治験計画届出受付番号 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents tb_当該治験計画届出年月日 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents cb_治験の種類 As System.Windows.Forms.ComboBox
End Class
