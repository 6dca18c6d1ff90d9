<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm91_Setting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm91_Setting))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_Checker = New System.Windows.Forms.TextBox()
        Me.tb_Folder = New System.Windows.Forms.TextBox()
        Me.btn_FolderOpen = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_FileOpen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "治験届XMLチェッカー："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "XMLスキーマフォルダ："
        '
        'tb_Checker
        '
        Me.tb_Checker.AllowDrop = True
        Me.tb_Checker.Location = New System.Drawing.Point(132, 17)
        Me.tb_Checker.Name = "tb_Checker"
        Me.tb_Checker.Size = New System.Drawing.Size(384, 19)
        Me.tb_Checker.TabIndex = 0
        '
        'tb_Folder
        '
        Me.tb_Folder.AllowDrop = True
        Me.tb_Folder.Location = New System.Drawing.Point(132, 51)
        Me.tb_Folder.Name = "tb_Folder"
        Me.tb_Folder.Size = New System.Drawing.Size(384, 19)
        Me.tb_Folder.TabIndex = 1
        '
        'btn_FolderOpen
        '
        Me.btn_FolderOpen.Location = New System.Drawing.Point(522, 50)
        Me.btn_FolderOpen.Name = "btn_FolderOpen"
        Me.btn_FolderOpen.Size = New System.Drawing.Size(40, 20)
        Me.btn_FolderOpen.TabIndex = 2
        Me.btn_FolderOpen.Text = "参照"
        Me.btn_FolderOpen.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(303, 82)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(97, 34)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "閉じる"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(175, 82)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(97, 34)
        Me.btn_Save.TabIndex = 3
        Me.btn_Save.Text = "保存"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_FileOpen
        '
        Me.btn_FileOpen.Location = New System.Drawing.Point(522, 16)
        Me.btn_FileOpen.Name = "btn_FileOpen"
        Me.btn_FileOpen.Size = New System.Drawing.Size(40, 20)
        Me.btn_FileOpen.TabIndex = 2
        Me.btn_FileOpen.Text = "参照"
        Me.btn_FileOpen.UseVisualStyleBackColor = True
        '
        'Fm91_Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(574, 126)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_FileOpen)
        Me.Controls.Add(Me.btn_FolderOpen)
        Me.Controls.Add(Me.tb_Folder)
        Me.Controls.Add(Me.tb_Checker)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(590, 165)
        Me.MinimumSize = New System.Drawing.Size(590, 165)
        Me.Name = "Fm91_Setting"
        Me.Text = "チェッカー設定画面"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tb_Checker As System.Windows.Forms.TextBox
    Friend WithEvents tb_Folder As System.Windows.Forms.TextBox
    Friend WithEvents btn_FolderOpen As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_FileOpen As System.Windows.Forms.Button
End Class
