''' <summary>
''' Drives the settings forms the way a user would, through the top form's menu items and buttons,
''' and checks both the forms' messages and what persists. Each test starts from a fresh application
''' data folder from NewAppData. Inside a Dialogs block, a callback fills in the form that a menu
''' item opens, and the message texts shown are collected in order. Values saved through the forms
''' are read back with a new SettingOperation, so they must have reached storage rather than stayed
''' in the open form. Button states are checked on the same Fm01_TOP instance, so saving updates it
''' without reopening.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub CheckerSettingsStoreExistingPathsRefuseMissingOnesAndEnableTheButtons()
        Dim dir As String = NewAppData()
        Dim checker As String = Script(Path.Combine(dir, "checker"), "")
        Dim top As New Fm01_TOP()
        ' With no stored paths, both buttons start disabled.
        Assert.False(top.btn_Checker.Enabled Or top.btn_Folder.Enabled)
        Using d As New Dialogs()
            d.On(Of Fm91_Setting)(Sub(s)
                                      Assert.Equal("", s.tb_Checker.Text & s.tb_Folder.Text)
                                      ' Script created only the path without the extension, so
                                      ' this save is refused with the checker message.
                                      s.tb_Checker.Text = checker & ".exe"
                                      s.btn_Save.PerformClick()
                                      s.tb_Checker.Text = checker
                                      ' With a valid checker, the missing folder is refused with
                                      ' the second message; the third save, with both paths
                                      ' existing, shows nothing, so exactly two messages are
                                      ' expected.
                                      s.tb_Folder.Text = Path.Combine(dir, "none")
                                      s.btn_Save.PerformClick()
                                      s.tb_Folder.Text = dir
                                      s.btn_Save.PerformClick()
                                  End Sub)
            Raise(top.チェッカー設定ToolStripMenuItem)
            Assert.Equal({"治験届XMLチェッカーのパスが存在しません", "スキーマフォルダのパスが存在しません"}, d.Messages)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.True(top.btn_Checker.Enabled And top.btn_Folder.Enabled)
        ' A fresh SettingOperation reads from storage, which proves the accepted values were
        ' written and not just held in the form.
        Dim stored As New SettingOperation()
        Assert.Equal(checker, stored.prCheckerPath)
        Assert.Equal(dir, stored.prFolderPath)
        Using d As New Dialogs()
            d.On(Of Fm91_Setting)(Sub(s)
                                      Assert.Equal(checker, s.tb_Checker.Text)
                                      ' An empty checker path is accepted and disables only the
                                      ' checker button, leaving the folder button enabled.
                                      s.tb_Checker.Text = ""
                                      s.btn_Save.PerformClick()
                                  End Sub)
            Raise(top.チェッカー設定ToolStripMenuItem)
        End Using
        Assert.False(top.btn_Checker.Enabled)
        Assert.True(top.btn_Folder.Enabled)
    End Sub

    <Fact>
    Public Sub ChangeReasonsAreAddedRefusedAndDeletedAndOfferedByTheChangeInformation()
        NewAppData()
        Dim top As New Fm01_TOP()
        ' The queued answers go to the message boxes in order: OK to the empty-input and duplicate
        ' warnings, then No to the first delete confirmation and Yes to the second.
        Using d As New Dialogs(DialogResult.OK, DialogResult.OK, DialogResult.No, DialogResult.Yes)
            d.On(Of Fm94_ChangeReasonManager)(Sub(m)
                                                  ' Trace: 誤記修正 is added, the empty text and the
                                                  ' repeated 誤記修正 are refused, then 計画変更 and 症例追加 are
                                                  ' added, giving 誤記修正, 計画変更, 症例追加.
                                                  For Each reason As String In {"誤記修正", "", "誤記修正", "計画変更", "症例追加"}
                                                      m.tb_追加変更理由.Text = reason
                                                      Find(Of Button)(m, "btn_Add").PerformClick()
                                                  Next
                                                  ' Index 1 selects 計画変更; the first delete is answered
                                                  ' No and keeps it, the second Yes removes it, so
                                                  ' both confirmations end with that reason.
                                                  m.lb_変更理由一覧.SelectedIndex = 1
                                                  Find(Of Button)(m, "btn_Del").PerformClick()
                                                  Find(Of Button)(m, "btn_Del").PerformClick()
                                                  m.Close()
                                              End Sub)
            Raise(top.変更理由一覧編集ToolStripMenuItem)
            Assert.Equal({"追加する変更理由を入力してください", "入力された変更理由は既に登録されています"}, d.Messages.Take(2))
            Assert.Equal(2, d.Messages.Skip(2).Count(Function(m) m.StartsWith("以下の変更理由を削除してよろしいでしょうか？") AndAlso m.EndsWith("計画変更")))
        End Using
        Assert.Equal({"誤記修正", "症例追加"}, New SettingOperation().getChangeReason())

        NewNotice()
        Dim info As New Fm92_ChangeInfo(Data.SelectSingleNode(TagInfo.Tag_治験成分記号(1)), Data)
        ' The change information form's reason box offers the stored reasons in the same order.
        Assert.Equal({"誤記修正", "症例追加"}, info.cb_変更理由.Items.Cast(Of String))
        info.Dispose()
    End Sub

    <Fact>
    Public Sub TheCheckerButtonStartsTheCheckerAndTheFolderButtonOpensTheSchemaFolder()
        Dim dir As String = NewAppData()
        Dim marker As String = Path.Combine(dir, "ran")
        ' The script appends a line to the marker file; WaitFor is needed because the button
        ' starts the program without the test waiting for it to finish.
        Dim checker As String = Script(Path.Combine(dir, "checker"), "echo checker >> '" & marker & "'")
        Dim bin As String = NewFolder()
        ' A script named EXPLORER.EXE records its first argument; putting its folder first on
        ' PATH, with the colon separator, makes the folder button run it, so the marker should
        ' hold the schema folder path.
        Script(Path.Combine(bin, "EXPLORER.EXE"), "echo ""$1"" >> '" & marker & "'")
        Dim settings As New SettingOperation()
        settings.prCheckerPath = checker
        settings.prFolderPath = dir
        Dim top As New Fm01_TOP()
        Raise(top.btn_Checker)
        Assert.Equal("checker" & vbLf, WaitFor(marker))
        ' Deleting the marker keeps the checker's line out of the folder button's result.
        IO.File.Delete(marker)
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Raise(top.btn_Folder)
            Assert.Equal(dir & vbLf, WaitFor(marker))
        Finally
            ' PATH is restored even on failure so later tests in the same process see the original
            ' search path.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

End Class
