' Validates a license key entered on the form. A wrong key shows a message and leaves the form
' open. On a match, the key is written to a temporary file, EncryptFile produces the key file from
' it, and the temporary file is deleted.
Imports System.IO

Public Class Fm00_Authentication

    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click

        Dim textValue As String = TextBox1.Text

        If textValue <> "ALLEREN02" Then
            MsgBox("ライセンスキーが違います。")
            Exit Sub
        End If

        Dim directoryPath As String = PATH_APP
        If Not (Directory.Exists(directoryPath)) Then
            Directory.CreateDirectory(directoryPath) ' ディレクトリの作成 
        End If

        Dim fs2 As New FileStream(directoryPath & "\data\key.tortedor_tmp", FileMode.Create, FileAccess.Write)
        Dim sw As New StreamWriter(fs2)
        sw.Write("ALLEREN02")
        sw.Close()
        fs2.Close()

        EncryptFile(PATH_APP & "\data\key.tortedor_tmp", PATH_APP & "\data\key.tortedor", "TORTEDOR_PASS")
        ' テンポラリーデータの削除
        File.Delete(PATH_APP & "\data\key.tortedor_tmp")

        ' Setting DialogResult closes a modally shown form and reports success to its caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
