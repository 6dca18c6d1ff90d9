<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fm01_TOP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fm01_TOP))
        Me.btn_NewData = New System.Windows.Forms.Button
        Me.btn_LoadData = New System.Windows.Forms.Button
        Me.btn_Checker = New System.Windows.Forms.Button
        Me.btn_Folder = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_OutputWord = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_outputWordEnd = New System.Windows.Forms.Button
        Me.btn_NewEnd = New System.Windows.Forms.Button
        Me.btn_LoadEnd = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.変更理由一覧編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.チェッカー設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label_Version = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_NewData
        '
        Me.btn_NewData.Location = New System.Drawing.Point(15, 28)
        Me.btn_NewData.Name = "btn_NewData"
        Me.btn_NewData.Size = New System.Drawing.Size(97, 34)
        Me.btn_NewData.TabIndex = 0
        Me.btn_NewData.Text = "新規作成"
        Me.btn_NewData.UseVisualStyleBackColor = True
        '
        'btn_LoadData
        '
        Me.btn_LoadData.Location = New System.Drawing.Point(118, 28)
        Me.btn_LoadData.Name = "btn_LoadData"
        Me.btn_LoadData.Size = New System.Drawing.Size(97, 34)
        Me.btn_LoadData.TabIndex = 1
        Me.btn_LoadData.Text = "既存XML読込"
        Me.btn_LoadData.UseVisualStyleBackColor = True
        '
        'btn_Checker
        '
        Me.btn_Checker.Location = New System.Drawing.Point(66, 28)
        Me.btn_Checker.Name = "btn_Checker"
        Me.btn_Checker.Size = New System.Drawing.Size(97, 34)
        Me.btn_Checker.TabIndex = 0
        Me.btn_Checker.Text = "チェッカー起動"
        Me.btn_Checker.UseVisualStyleBackColor = True
        '
        'btn_Folder
        '
        Me.btn_Folder.Location = New System.Drawing.Point(169, 28)
        Me.btn_Folder.Name = "btn_Folder"
        Me.btn_Folder.Size = New System.Drawing.Size(97, 34)
        Me.btn_Folder.TabIndex = 1
        Me.btn_Folder.Text = "フォルダを開く"
        Me.btn_Folder.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btn_OutputWord)
        Me.GroupBox1.Controls.Add(Me.btn_NewData)
        Me.GroupBox1.Controls.Add(Me.btn_LoadData)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(331, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "治験届を作成する"
        '
        'btn_OutputWord
        '
        Me.btn_OutputWord.Location = New System.Drawing.Point(221, 28)
        Me.btn_OutputWord.Name = "btn_OutputWord"
        Me.btn_OutputWord.Size = New System.Drawing.Size(97, 34)
        Me.btn_OutputWord.TabIndex = 0
        Me.btn_OutputWord.Text = "Word変換"
        Me.btn_OutputWord.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btn_Checker)
        Me.GroupBox2.Controls.Add(Me.btn_Folder)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 211)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(331, 80)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "XMLをチェックする"
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.Location = New System.Drawing.Point(246, 297)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(97, 34)
        Me.btn_Close.TabIndex = 3
        Me.btn_Close.Text = "閉じる"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btn_outputWordEnd)
        Me.GroupBox3.Controls.Add(Me.btn_NewEnd)
        Me.GroupBox3.Controls.Add(Me.btn_LoadEnd)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 125)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(331, 80)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "開発中止届を作成する"
        '
        'btn_outputWordEnd
        '
        Me.btn_outputWordEnd.Location = New System.Drawing.Point(221, 28)
        Me.btn_outputWordEnd.Name = "btn_outputWordEnd"
        Me.btn_outputWordEnd.Size = New System.Drawing.Size(97, 34)
        Me.btn_outputWordEnd.TabIndex = 1
        Me.btn_outputWordEnd.Text = "Word変換"
        Me.btn_outputWordEnd.UseVisualStyleBackColor = True
        '
        'btn_NewEnd
        '
        Me.btn_NewEnd.Location = New System.Drawing.Point(15, 28)
        Me.btn_NewEnd.Name = "btn_NewEnd"
        Me.btn_NewEnd.Size = New System.Drawing.Size(97, 34)
        Me.btn_NewEnd.TabIndex = 0
        Me.btn_NewEnd.Text = "新規作成"
        Me.btn_NewEnd.UseVisualStyleBackColor = True
        '
        'btn_LoadEnd
        '
        Me.btn_LoadEnd.Location = New System.Drawing.Point(118, 28)
        Me.btn_LoadEnd.Name = "btn_LoadEnd"
        Me.btn_LoadEnd.Size = New System.Drawing.Size(97, 34)
        Me.btn_LoadEnd.TabIndex = 1
        Me.btn_LoadEnd.Text = "既存XML読込"
        Me.btn_LoadEnd.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.MintCream
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(354, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.変更理由一覧編集ToolStripMenuItem, Me.チェッカー設定ToolStripMenuItem})
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.設定ToolStripMenuItem.Text = "設定"
        '
        '変更理由一覧編集ToolStripMenuItem
        '
        Me.変更理由一覧編集ToolStripMenuItem.Name = "変更理由一覧編集ToolStripMenuItem"
        Me.変更理由一覧編集ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.変更理由一覧編集ToolStripMenuItem.Text = "変更理由登録"
        '
        'チェッカー設定ToolStripMenuItem
        '
        Me.チェッカー設定ToolStripMenuItem.Name = "チェッカー設定ToolStripMenuItem"
        Me.チェッカー設定ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.チェッカー設定ToolStripMenuItem.Text = "チェッカー設定"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(0, 22)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(355, 10)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'Label_Version
        '
        Me.Label_Version.AutoSize = True
        Me.Label_Version.Location = New System.Drawing.Point(20, 310)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(47, 12)
        Me.Label_Version.TabIndex = 0
        Me.Label_Version.Text = "Ver.3.0.2"
        '
        'Fm01_TOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(354, 338)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(370, 377)
        Me.MinimumSize = New System.Drawing.Size(370, 377)
        Me.Name = "Fm01_TOP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "治験届XMLCreator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_NewData As System.Windows.Forms.Button
    Friend WithEvents btn_LoadData As System.Windows.Forms.Button
    Friend WithEvents btn_Checker As System.Windows.Forms.Button
    Friend WithEvents btn_Folder As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_NewEnd As System.Windows.Forms.Button
    Friend WithEvents btn_LoadEnd As System.Windows.Forms.Button
    Friend WithEvents btn_OutputWord As System.Windows.Forms.Button
    Friend WithEvents btn_outputWordEnd As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 変更理由一覧編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents チェッカー設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_Version As System.Windows.Forms.Label

End Class
