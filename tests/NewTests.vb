''' <summary>
''' Drives Fm02_New, which writes the template for the given notice type as a new file in the chosen
''' folder and then opens Fm04_WRITE_TOP on it. The tests cover the refusals for an empty name, a
''' missing folder and an existing file, and confirm that a refused save leaves the existing file
''' untouched. They also check that an abort notice gets the end template and shows only the notice
''' button, which leads to Fm09_DevelopAbort.
''' </summary>
Public Class NewTests

    <Fact>
    Public Sub NewNoticeSavesTheTemplateAndOpensTheEditingTop()
        NewAppData()
        Dim folder As String = NewFolder()
        Dim f As New Fm02_New("治験届")
        f.tb_Folder.Text = folder
        Dim shown As String = Nothing
        Using d As New Dialogs()
            d.On(Of Fm04_WRITE_TOP)(Sub(top)
                                        shown = top.lbl_FileName.Text
                                        Assert.True(top.btn_Common.Visible)
                                        top.Close()
                                    End Sub)
            ' The first save, with no file name, only raises the name message; the second creates
            ' a.xml and opens the top form.
            Click(f.btn_Save)
            f.tb_FileName.Text = "a"
            Click(f.btn_Save)
            Assert.Equal({"ファイル名を入力してください"}, d.Messages)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Equal("a.xml", shown)
        Dim doc As XmlDocument = Load(Path.Combine(folder, "a.xml"))
        ' The saved file comes from the full notice template, which has the site section and the
        ' notice label at the root.
        Assert.NotNull(doc.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT"))
        Assert.Equal("治験計画届", doc.SelectSingleNode("/CLINTRIALPLANNOTE/VARIABLELABEL").InnerText)
    End Sub

    <Fact>
    Public Sub NewNoticeRefusesAMissingFolderAndAnExistingFile()
        NewAppData()
        Dim folder As String = NewFolder()
        File.WriteAllText(Path.Combine(folder, "a.xml"), "")
        Dim f As New Fm02_New("治験届")
        f.tb_FileName.Text = "a"
        Using d As New Dialogs()
            f.tb_Folder.Text = Path.Combine(folder, "none")
            Click(f.btn_Save)
            f.tb_Folder.Text = folder
            Click(f.btn_Save)
            Assert.Equal({"フォルダが存在しません", "同一名ファイルが存在します。ファイル名を変更してください"}, d.Messages)
        End Using
        ' The existing empty a.xml still reads empty, so neither refused save wrote to it.
        Assert.Equal("", File.ReadAllText(Path.Combine(folder, "a.xml")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub NewAbortNoticeSavesTheEndTemplateAndOpensOnlyTheAbortScreen()
        NewAppData()
        Dim folder As String = NewFolder()
        Dim f As New Fm02_New("開発中止届")
        f.tb_Folder.Text = folder
        f.tb_FileName.Text = "e"
        Dim abortShown As Boolean = False
        Using d As New Dialogs()
            d.On(Of Fm04_WRITE_TOP)(Sub(top)
                                        ' The four section buttons other than the notice button
                                        ' are hidden for an abort notice.
                                        Assert.False(top.btn_Common.Visible Or top.btn_InfoMedical.Visible Or top.btn_InfoCombi.Visible Or top.btn_InfoRef.Visible)
                                        Assert.Equal("開発中止届", top.btn_InfoNote.Text)
                                        ' The notice button opens the abort form, which the second
                                        ' handler answers.
                                        top.btn_InfoNote.PerformClick()
                                        top.Close()
                                    End Sub)
            d.On(Of Fm09_DevelopAbort)(Sub(abort)
                                           abortShown = True
                                           Assert.Equal("開発中止届", abort.cb_届出分類.Text)
                                           abort.Close()
                                       End Sub)
            Click(f.btn_Save)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.True(abortShown)
        Dim doc As XmlDocument = Load(Path.Combine(folder, "e.xml"))
        ' The end template has a version element but no site section.
        Assert.Null(doc.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT"))
        Assert.NotNull(doc.SelectSingleNode("//CLINTRIALPLANNOTE/INFOFORMVERSION"))
        Assert.Equal("開発中止届", doc.SelectSingleNode(TagInfo.Tag_届出分類(1) & "/text()").Value)
    End Sub

End Class
