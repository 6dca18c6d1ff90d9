''' <summary>
''' Serves as the application's main menu. On load it checks a license key file, and if that check
''' fails it deletes the key file and shows an authentication dialog, closing the menu unless the
''' dialog returns OK. checkToolBtn decides which buttons are enabled, using paths from the shared
''' SettingOperation instance and a test of whether Word can be started through COM. Each data
''' button opens a modal form and passes one of two document-type strings, so the same new, load and
''' Word-output forms serve both kinds of document. The settings menu replaces the SettingOperation
''' instance and runs checkToolBtn again.
''' </summary>
Public Class Fm01_TOP
    Dim SettingXmlOpe As New SettingOperation

    ''' <summary>
    ''' checkToolBtn runs in the constructor, before the Load event, so button states are already
    ''' set when the authentication dialog may appear.
    ''' </summary>
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        checkToolBtn()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Any of three failures sets this flag: the key file is missing, decryption throws, or the
        ' first decrypted line does not match. Each one leads to the authentication dialog.
        Dim errFlg As Boolean = False

        If IO.File.Exists(PATH_APP & "\data\key.tortedor") = False Then
            errFlg = True
        Else
            ' FileMode.Create creates the temp file, or empties an existing one, before the
            ' decryption call writes into it.
            Dim tmpFS As New System.IO.FileStream(PATH_APP & "\data\key.tortedor_tmp", IO.FileMode.Create, IO.FileAccess.ReadWrite)
            tmpFS.Close()

            Try
                DecryptFile(PATH_APP & "\data\key.tortedor", PATH_APP & "\data\key.tortedor_tmp", "YOUR_KEY_FILE_PASSWORD")
            Catch ex As Exception
                errFlg = True
                MsgBox(ex.Message)
            End Try

            If errFlg = False Then
                ' Only the first line is compared. On an empty file ReadLine returns Nothing,
                ' which compares as an empty string, so the mismatch branch sets errFlg.
                Dim sr As New System.IO.StreamReader(PATH_APP & "\data\key.tortedor_tmp")
                Dim key As String
                key = sr.ReadLine()
                If key <> "YOUR_LICENSE_KEY" Then
                    errFlg = True
                End If
                sr.Close()

            End If

            ' This deletion runs after both a passed and a failed check, so the decrypted copy is
            ' not left on disk.
            If IO.File.Exists(PATH_APP & "\data\key.tortedor_tmp") = True Then
                IO.File.Delete(PATH_APP & "\data\key.tortedor_tmp")
            End If
        End If

        'Authentication
        If errFlg = True Then

            '鍵ファイルがあればいったん消す
            If System.IO.File.Exists(PATH_APP & "\data\key.tortedor") = True Then
                ' Removing the rejected file keeps it from being read again at the next start.
                System.IO.File.Delete(PATH_APP & "\data\key.tortedor")
            End If

            Dim Fm00_Ath As New Fm00_Authentication
            Fm00_Ath.StartPosition = FormStartPosition.CenterScreen
            ' Any result other than OK, including closing the dialog, closes the menu form.
            If Fm00_Ath.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                '認証を実施していないか認証に失敗している場合は終了
                Me.Close()
            End If

        End If

    End Sub

    Sub checkToolBtn()
        Dim checkerPath As String
        checkerPath = SettingXmlOpe.prCheckerPath
        Dim folderPath As String
        folderPath = SettingXmlOpe.prFolderPath

        ' An empty or missing path disables the button. The click handlers check again because the
        ' file or folder can disappear after this runs.
        If checkerPath <> "" AndAlso System.IO.File.Exists(checkerPath) = True Then
            btn_Checker.Enabled = True

        Else
            btn_Checker.Enabled = False
        End If

        If folderPath <> "" AndAlso System.IO.Directory.Exists(folderPath) = True Then
            btn_Folder.Enabled = True
        Else
            btn_Folder.Enabled = False
        End If


        'Word変換ボタン
        Try
            ' The Word buttons are enabled first and are disabled only if creating the
            ' Word.Application COM object throws. Quit closes the test instance.
            btn_OutputWord.Enabled = True
            btn_outputWordEnd.Enabled = True

            Dim OutputWord As Object = CreateObject("Word.Application")
            OutputWord.Visible = False
            OutputWord.Quit()

        Catch ex As Exception
            btn_OutputWord.Enabled = False
            btn_outputWordEnd.Enabled = False

        End Try

    End Sub

    Private Sub btn_NewData_Click(sender As Object, e As EventArgs) Handles btn_NewData.Click

        ' The string passed here picks the document type. The other buttons pass either this
        ' string or "開発中止届" to the same forms.
        Dim toForm As New Fm02_New("治験届")
        toForm.StartPosition = FormStartPosition.CenterScreen
        toForm.ShowDialog()
        Return

    End Sub

    Private Sub btn_LoadData_Click(sender As Object, e As EventArgs) Handles btn_LoadData.Click

        Dim toForm As New Fm03_Load("治験届")
        toForm.StartPosition = FormStartPosition.CenterScreen
        toForm.ShowDialog()
        Return

    End Sub

    Private Sub btn_OutputWord_Click(sender As Object, e As EventArgs) Handles btn_OutputWord.Click

        Dim toForm As New Fm10_outputWord("治験届")
        toForm.StartPosition = FormStartPosition.CenterScreen
        If toForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The message appears only on OK, so cancelling shows nothing.
            MsgBox("Word変換が完了しました。")
        End If
        Return

    End Sub

    Private Sub btn_NewEnd_Click(sender As Object, e As EventArgs) Handles btn_NewEnd.Click

        Dim toForm As New Fm02_New("開発中止届")
        toForm.StartPosition = FormStartPosition.CenterScreen
        toForm.ShowDialog()
        Return

    End Sub

    Private Sub btn_LoadEnd_Click(sender As Object, e As EventArgs) Handles btn_LoadEnd.Click

        Dim toForm As New Fm03_Load("開発中止届")
        toForm.StartPosition = FormStartPosition.CenterScreen
        toForm.ShowDialog()
        Return

    End Sub

    Private Sub btn_outputWordEnd_Click(sender As Object, e As EventArgs) Handles btn_outputWordEnd.Click

        Dim toForm As New Fm10_outputWord("開発中止届")
        toForm.StartPosition = FormStartPosition.CenterScreen
        If toForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            MsgBox("Word変換が完了しました。")
        End If
        Return

    End Sub

    Private Sub btn_Checker_Click(sender As Object, e As EventArgs) Handles btn_Checker.Click

        Dim checkerPath As String
        checkerPath = SettingXmlOpe.prCheckerPath
        If checkerPath <> "" AndAlso System.IO.File.Exists(checkerPath) = True Then
            System.Diagnostics.Process.Start(checkerPath)
        End If
        Return

    End Sub

    Private Sub btn_Folder_Click(sender As Object, e As EventArgs) Handles btn_Folder.Click

        Dim folderPath As String
        folderPath = SettingXmlOpe.prFolderPath
        If folderPath <> "" AndAlso System.IO.Directory.Exists(folderPath) = True Then
            ' Passing the folder as the argument to EXPLORER.EXE opens an Explorer window on that
            ' folder.
            System.Diagnostics.Process.Start("EXPLORER.EXE", folderPath)
        End If
        Return

    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click

        Me.Close()
        Return

    End Sub

    Private Sub 変更理由一覧編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 変更理由一覧編集ToolStripMenuItem.Click

        Dim toForm As New Fm94_ChangeReasonManager
        toForm.StartPosition = FormStartPosition.CenterScreen
        ' The dialog result is ignored, because the If block is empty.
        If toForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        End If
        Return

    End Sub

    Private Sub チェッカー設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles チェッカー設定ToolStripMenuItem.Click

        Dim toForm As New Fm91_Setting
        toForm.StartPosition = FormStartPosition.CenterScreen
        If toForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' The instance is replaced and the buttons are checked again, including the Word test,
            ' only when the settings dialog returns OK.
            SettingXmlOpe = New SettingOperation
            '設定の再読込
            checkToolBtn()    '任意

        End If
        Return

    End Sub
End Class
