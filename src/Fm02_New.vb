''' <summary>
''' Lets the user choose a folder and file name for a new document, then checks both. It records the
''' target .xml path and loads the template for the document type given to the constructor. It then
''' calls ClinXml.saveClinXML and opens Fm04_WRITE_TOP as a modal dialog. DOC_TYPE, PATH_SAVE_XML
''' and XML_DATA are shared values set here before that save call.
''' </summary>
Public Class Fm02_New
    Public Sub New(ByVal type As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        DOC_TYPE = type
        'フォルダ選択画面のデフォルトフォルダ指定
        tb_Folder.Text = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If Not System.IO.Directory.Exists(tb_Folder.Text) Then
            MsgBox("フォルダが存在しません")
            Exit Sub
        End If

        If tb_FileName.Text = "" Then
            MsgBox("ファイル名を入力してください")
            Exit Sub
        End If

        ' For folder C:\Docs and name a, this checks C:\Docs\a.xml; an existing file stops the
        ' save instead of being overwritten.
        If System.IO.File.Exists(tb_Folder.Text & "\" & tb_FileName.Text & ".xml") Then
            MsgBox("同一名ファイルが存在します。ファイル名を変更してください")
            Exit Sub
        End If


        PATH_SAVE_XML = tb_Folder.Text & "\" & tb_FileName.Text & ".xml"

        '新規書類の場合テンプレートを読み込みその後の書き込み処理に渡す
        Select Case DOC_TYPE
            Case "治験届"
                XML_DATA.LoadXml(My.Resources.XML_TEMPLATE)
            Case "開発中止届"
                XML_DATA.LoadXml(My.Resources.XML_END_TEMPLATE)
                '書類選択画面で選択された書類を指定
                ClinXml.setXmlTextData(Tag_届出分類(KEY_XPATH), "開発中止届", 0)
        End Select

        'セーブしてから遷移
        ClinXml.saveClinXML()
        ' This form stays hidden while the next form runs modally, and closes only after that form
        ' returns.
        Me.Hide()
        Dim FM4 As New Fm04_WRITE_TOP
        FM4.StartPosition = FormStartPosition.CenterScreen
        FM4.ShowDialog()
        Me.Close()

    End Sub

    Private Sub btn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        Dim fbd As New FolderBrowserDialog
        fbd.Description = "保存先を選択してください"
        'ルートフォルダの場所をデスクトップに設定
        'デフォルトでデスクトップだけど一応
        fbd.RootFolder = System.Environment.SpecialFolder.Desktop

        If fbd.ShowDialog(Me) = DialogResult.OK Then
            tb_Folder.Text = fbd.SelectedPath
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        Me.Close()

    End Sub


End Class
