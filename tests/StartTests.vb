Imports System.Reflection
Imports App = 治験計画届作成ツール.My.MyApplication

Public Class StartTests

    <Fact>
    Public Sub TheMainFormIsFm01TopAndItsButtonsFollowTheShippedSettings()
        Dim dir As String = NewAppData()
        Dim checker As String = Path.Combine(dir, "checker.exe")
        File.WriteAllText(checker, "")
        ' Each empty path item in the shipped settings file is given an existing checker file
        ' before the main form is created, so the button states follow from that file rather than
        ' a blank setting.
        Dim settings As String = Path.Combine(dir, "data", "Setting.tortedor")
        File.WriteAllText(settings, File.ReadAllText(settings).Replace("<item name=""path""></item>", "<item name=""path"">" & checker & "</item>"))

        Dim app As New App()
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm and MainForm are non-public members of the application framework, so
        ' reflection runs the same creation step the program runs at start-up.
        GetType(App).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim top As Fm01_TOP = Assert.IsType(Of Fm01_TOP)(GetType(App).GetProperty("MainForm", flags).GetValue(app))

        Assert.True(top.btn_Checker.Enabled)
        Assert.False(top.btn_Folder.Enabled)
        Assert.True(top.btn_OutputWord.Enabled)
        Assert.True(top.btn_outputWordEnd.Enabled)
    End Sub

    <Fact>
    Public Sub TheLicenceDialogRefusesAWrongKeyAndWritesNoKeyFile()
        Dim dir As String = NewAppData()
        Dim f As New Fm00_Authentication
        ' A rejected key must show exactly one message, leave the dialog result other than OK and
        ' create no file starting with key in the data folder.
        f.TextBox1.Text = "alleren02"
        Using d As New Dialogs()
            Click(f.btn_Print)
            Assert.Equal({"ライセンスキーが違います。"}, d.Messages)
        End Using
        Assert.NotEqual(DialogResult.OK, f.DialogResult)
        Assert.Empty(Directory.GetFiles(Path.Combine(dir, "data"), "key*"))
        f.Dispose()
    End Sub

End Class
