''' <summary>
''' A settings form that lets the user choose a checker executable and a schema folder by typing,
''' dragging and dropping, or using a browse dialog. The constructor fills both text boxes from the
''' stored values in SettingXmlOpe. The drop handlers and browse buttons only change the text boxes.
''' Nothing is stored until Save checks the paths, assigns them back to the same SettingXmlOpe
''' instance and sets DialogResult to OK.
''' </summary>
Public Class Fm91_Setting

#Region "インスタンス変数"
    ''' <summary>
    ''' The constructor reads this instance and btn_Save_Click writes to it, so both work through
    ''' this one object.
    ''' </summary>
    Private SettingXmlOpe As New SettingOperation
#End Region

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.tb_Checker.Text = Me.SettingXmlOpe.prCheckerPath
        Me.tb_Folder.Text = Me.SettingXmlOpe.prFolderPath

    End Sub

#Region "メソッド"
    ''' <summary>
    ''' Only FileDrop data gets a Copy effect, so the DragDrop handler can cast the dropped data to
    ''' a string array.
    ''' </summary>
    Private Sub tb_Folder_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_Folder.DragEnter
        'ドラッグされているデータがファイルかどうか調べる
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ファイルならコピーを許可する
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub tb_Folder_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_Folder.DragDrop
        ' A folder drop is not checked to be a directory here; any single path is accepted, and
        ' btn_Save_Click checks it later.
        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        '1つのみに制限
        If files.Count <> 1 Then
            MsgBox("フォルダは一つだけドロップしてください")
            Return
        Else
            Dim file As String = files(0)
            Me.tb_Folder.Text = file
        End If

    End Sub
    Private Sub tb_Checker_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_Checker.DragEnter
        'ドラッグされているデータがファイルかどうか調べる
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ファイルならコピーを許可する
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub tb_Checker_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_Checker.DragDrop
        Dim files() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        '1つのみに制限
        If files.Count <> 1 Then
            MsgBox("ファイルは一つだけドロップしてください")
            Return
        ElseIf Strings.Right(files(0), 4) <> ".exe" Then
            MsgBox("実行ファイルをドロップしてください")
            Return
        Else
            Dim file As String = files(0)
            Me.tb_Checker.Text = file
        End If

    End Sub

#End Region

#Region "イベント定義"
    Private Sub btn_FileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FileOpen.Click
        Dim FiDia As New OpenFileDialog
        FiDia.Filter = "実行ファイル|*.exe"
        FiDia.Title = "治験届XMLチェッカーを選択してください"

        If FiDia.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.tb_Checker.Text = FiDia.FileName
        End If
    End Sub

    Private Sub btn_FolderOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FolderOpen.Click
        Dim FoDia As New FolderBrowserDialog

        FoDia.Description = "スキーマフォルダを選択してください"
        FoDia.RootFolder = Environment.SpecialFolder.Desktop
        If FoDia.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Me.tb_Folder.Text = FoDia.SelectedPath
        End If
    End Sub


    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim CheckerPath As String = Me.tb_Checker.Text
        Dim FolderPath As String = Me.tb_Folder.Text

        '適切かどうか
        If CheckerPath <> "" AndAlso Not System.IO.File.Exists(CheckerPath) Then
            MsgBox("治験届XMLチェッカーのパスが存在しません")
            Return
        ElseIf FolderPath <> "" AndAlso Not System.IO.Directory.Exists(FolderPath) Then
            MsgBox("スキーマフォルダのパスが存在しません")
            Return
        End If

        'xml書き込み
        Me.SettingXmlOpe.prCheckerPath = CheckerPath
        Me.SettingXmlOpe.prFolderPath = FolderPath

        ' When the form is shown with ShowDialog, setting DialogResult closes it and returns OK to
        ' the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

#End Region

End Class
