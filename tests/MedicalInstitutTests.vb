''' <summary>
''' Drives three screens: the site list Fm07_00_InfoMedicalInstitut, a single site
''' Fm07_01_InfoEachMedicalInstitut opened by zero-based index, and that site's loop-input grids for
''' investigators and review boards. TwoSites writes and saves a notice with two sites through
''' ClinXml, giving the second site two investigators. Each test starts from that notice, answers
''' child forms through handlers registered with d.On, and then checks grid rows and the XML in Data
''' or in the saved file. An empty d.Unexpected confirms that no other dialog opened.
''' </summary>
Public Class MedicalInstitutTests

    ''' <summary>A notice with two sites, A病院 and B病院; B病院 has two investigators.</summary>
    Private Shared Function TwoSites() As String
        Dim file As String = NewNotice()
        ' AddEntry adds a second site entry, so index 1 in the setXmlTextData calls addresses it.
        AddEntry(Data.SelectSingleNode(TagInfo.Path_実施医療機関ごとの事項))
        For i As Integer = 0 To 1
            ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_順序番号(1), CStr(i + 1), i)
            ' "AB"(i) takes the i-th character, giving A病院 and B病院.
            ClinXml.setXmlTextData(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関の名称(1), "AB"(i) & "病院", i)
        Next
        ' The second site's investigator section gets a second entry, while the first site keeps
        ' its single empty entry.
        Dim investigators As XmlElement = Data.SelectNodes(TagInfo.Path_実施医療機関ごとの事項_責任医師に関する情報)(1)
        AddEntry(investigators)
        For i As Integer = 0 To 1
            ClinXml.setXmlTextData(investigators.SelectNodes("SERIALNO2")(i), CStr(i + 1))
            ClinXml.setXmlTextData(investigators.SelectNodes("CHIEFINVEST_NAME")(i), "医師" & (i + 1))
        Next
        ' Saved to disk so that tests reading the file start from these values.
        ClinXml.saveClinXML()
        Return file
    End Function

    <Fact>
    Public Sub TheSiteListShowsAddsAndOpensSitesAndSavesTheFootnote()
        NewAppData()
        Dim file As String = TwoSites()
        Dim form As New Fm07_00_InfoMedicalInstitut
        Dim grid As DataGridView = form.dgv_実施医療機関ごとの事項
        Assert.False(form.Btn_Import_InfoEachMedicalInstitut.Visible Or form.Btn_Import_InfoQuantitiesInvestProduct.Visible)
        Assert.Equal({({"1", "A病院", "", "", "", ""}), ({"2", "B病院", "", "", "", ""})}, Rows(grid))
        Using d As New Dialogs(DialogResult.Yes)
            ' The add click runs before the site handler is registered; that handler answers the
            ' form opened by double-clicking row 1, which is B病院.
            Click(form.btn_Add_InfoEachMedicalInstitut)
            d.On(Of Fm07_01_InfoEachMedicalInstitut)(Sub(site)
                                                         Assert.Equal("B病院", site.tb_実施医療機関の名称.Text)
                                                         site.tb_実施診療科.Text = "内科"
                                                         site.btn_Save.PerformClick()
                                                     End Sub)
            DoubleClick(grid, 1)
            Assert.Empty(d.Unexpected)
        End Using
        ' Two sites plus the added one.
        Assert.Equal(3, grid.Rows.Count)
        Assert.Equal("内科", Rows(grid)(1)(2))
        form.tb_脚注.Text = "脚注文"
        Click(form.btn_Save)
        Dim saved As XmlDocument = Load(file)
        Assert.Equal("脚注文", saved.SelectSingleNode(TagInfo.Tag_脚注(1) & "/text()").Value)
        ' The saved file has three sequence numbers and three review board sections, so adding a
        ' site adds a whole entry and not just a grid row.
        Assert.Equal(3, saved.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_順序番号(1)).Count)
        Assert.Equal(3, saved.SelectNodes(TagInfo.Path_実施医療機関ごとの事項_治験審査委員会に関する情報).Count)
    End Sub

    <Fact>
    Public Sub ASiteLoadsSavesAsksBeforeClosingUnsavedAndDeletes()
        NewAppData()
        Dim file As String = TwoSites()
        ' Index 1 opens the second site, B病院.
        Dim site As New Fm07_01_InfoEachMedicalInstitut(1)
        Assert.Equal({"2", "B病院"}, {site.tb_順序番号.Text, site.tb_実施医療機関の名称.Text})
        site.tb_実施医療機関予定被験者数.Text = "12"
        site.tb_その他.Text = "その他"
        Click(site.btn_Save)
        Assert.Equal(DialogResult.OK, site.DialogResult)
        Dim saved As XmlDocument = Load(file)
        ' InnerText includes the label child's text, so the label is stripped before comparing.
        Assert.Equal("12", saved.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_実施医療機関予定被験者数(1))(1).InnerText.Replace("実施医療機関予定被験者数", ""))
        ' Site 0's その他 has no text node, so saving site 1 wrote only into its own entry.
        Assert.Null(saved.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_その他(1))(0).SelectSingleNode("text()"))

        site = New Fm07_01_InfoEachMedicalInstitut(0)
        ' The two answers are used in order: No to the unsaved-close prompt keeps the form open,
        ' then Yes confirms the delete.
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes)
            Click(site.btn_close)
            Assert.False(site.IsDisposed)
            Click(site.btn_Delete)
            Assert.Equal(2, d.Messages.Count)
        End Using
        Assert.Equal(DialogResult.OK, site.DialogResult)
        ' Deleting site 0 removes its number and review board without renumbering, and B病院's two
        ' investigators remain.
        Assert.Equal({"2"}, Data.SelectNodes(TagInfo.Tag_実施医療機関ごとの事項_順序番号(1) & "/text()").Cast(Of XmlNode).Select(Function(n) n.Value))
        Assert.Equal(1, Data.SelectNodes(TagInfo.Path_実施医療機関ごとの事項_治験審査委員会に関する情報).Count)
        Assert.Equal(2, Data.SelectNodes(TagInfo.Path_実施医療機関ごとの事項_責任医師に関する情報 & "/SERIALNO2").Count)
    End Sub

    <Fact>
    Public Sub ASitesLoopGridsWorkForThatSiteOnly()
        Dim dir As String = NewAppData()
        ' A tab-separated list of number and name per line, which the school finder offers by
        ' name.
        IO.File.WriteAllText(Path.Combine(dir, 治験計画届作成ツール.Globals.PATH_NUMMEDICALSCHOOL), "101" & vbTab & "甲大学" & vbLf & "102" & vbTab & "乙大学" & vbLf)
        TwoSites()
        Dim site As New Fm07_01_InfoEachMedicalInstitut(1)
        Dim grid As DataGridView = site.dgv_責任医師に関する情報
        Assert.Equal({"1", "2"}, Rows(grid).Select(Function(r) r(0)))
        Using d As New Dialogs()
            d.On(Of Fm07_99_LoopInputForm)(Sub(f)
                                               Find(Of TextBox)(f, "tb_順序番号").Text = "3"
                                               Find(Of TextBox)(f, "tb_治験責任医師の氏名").Text = "医師3"
                                               ' Both handlers are registered before the add click;
                                               ' the search button opens the school finder, and
                                               ' choosing 乙大学 puts its number 102 into column 2.
                                               AllControls(f).OfType(Of Button).Single(Function(b) b.Text = "検索").PerformClick()
                                               Find(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub)
            d.On(Of Fm93_FindNumMedicalSchool)(Sub(f)
                                                   Assert.Equal({"甲大学", "乙大学"}, f.cb_大学名.Items.Cast(Of String))
                                                   f.cb_大学名.SelectedItem = "乙大学"
                                                   f.btn_Save.PerformClick()
                                               End Sub)
            Click(site.btn_Add_InfoInvestigator)
            Assert.Equal({"3", "医師3", "102", "", ""}, Rows(grid)(2))

            d.On(Of Fm07_99_LoopInputForm)(Sub(f)
                                               Assert.Equal("医師1", Find(Of TextBox)(f, "tb_治験責任医師の氏名").Text)
                                               Find(Of TextBox)(f, "tb_卒業年").Text = "2000"
                                               Find(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub)
            ' Row 0 gets graduation year 2000, then row 1 (医師2) is deleted.
            DoubleClick(grid, 0)
            d.On(Of Fm07_99_LoopInputForm)(Sub(f) Find(Of Button)(f, "btn_Delete").PerformClick())
            DoubleClick(grid, 1)

            d.On(Of Fm07_99_LoopInputForm)(Sub(f)
                                               Dim kind As ComboBox = Find(Of ComboBox)(f, "cb_院内・外部の区分")
                                               Assert.Equal({"院内ＩＲＢ", "共同ＩＲＢ", "外部ＩＲＢ", "専門ＩＲＢ"}, kind.Items.Cast(Of String))
                                               ' Index 2 selects 外部ＩＲＢ for this site's only board,
                                               ' which is node 1 among all sites' boards.
                                               kind.SelectedIndex = 2
                                               Find(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub)
            DoubleClick(site.dgv_治験審査委員会に関する情報, 0)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Equal({({"1", "医師1", "", "2000", ""}), ({"3", "医師3", "102", "", ""})}, Rows(grid))
        Dim investigators As XmlNodeList = Data.SelectNodes(TagInfo.Path_実施医療機関ごとの事項_責任医師に関する情報)
        ' The first site's investigator entry still has no text apart from labels, so the edits
        ' stayed within the second site.
        Assert.Empty(investigators(0).SelectNodes("*/text()").Cast(Of XmlNode).Where(Function(n) n.ParentNode.Name <> "VARIABLELABEL"))
        Assert.Equal("医師1医師3", String.Concat(investigators(1).SelectNodes("CHIEFINVEST_NAME/text()").Cast(Of XmlNode).Select(Function(n) n.Value)))
        Assert.Equal("外部ＩＲＢ", Text(TagInfo.Path_実施医療機関ごとの事項_治験審査委員会に関する情報 & "/TYPEIRB", 1))
        Assert.Equal("", Text(TagInfo.Path_実施医療機関ごとの事項_治験審査委員会に関する情報 & "/TYPEIRB", 0))
        Assert.Equal("FALSE", CType(Data.SelectNodes(TagInfo.Path_実施医療機関ごとの事項_治験審査委員会に関する情報)(1), XmlElement).GetAttribute("NOVALUE"))
    End Sub

End Class
