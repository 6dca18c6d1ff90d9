Imports R = 治験計画届作成ツール.My.Resources

''' <summary>
''' The reference loop form is filled through its control names, and the abort notice form is filled
''' through its own fields; changes are checked both in the grids and in the saved XML.
''' </summary>
Public Class ReferenceAndAbortTests

    ''' <summary>
    ''' Fills the six fields in the same order the grid shows them, so one array serves as both the
    ''' input and the expected row.
    ''' </summary>
    Private Shared Sub Fill(ByVal f As Form, ByVal values As String())
        Find(Of TextBox)(f, "tb_順序番号").Text = values(0)
        Find(Of ComboBox)(f, "cb_医薬品／医療機器／再生医療等製品の別").SelectedItem = values(1)
        Find(Of TextBox)(f, "tb_治験成分記号又は治験識別記号").Text = values(2)
        Find(Of TextBox)(f, "tb_届出回数").Text = values(3)
        Find(Of ComboBox)(f, "cb_参照の区分").SelectedItem = values(4)
        Find(Of TextBox)(f, "tb_参照の詳細").Text = values(5)
        Find(Of Button)(f, "btn_Save").PerformClick()
    End Sub

    <Fact>
    Public Sub ReferencesAreAddedEditedAndDeletedWithTheirCombosAndSaved()
        NewAppData()
        Dim file As String = NewNotice()
        Dim form As New Fm11_00_InfoRefclintrialPlannoter
        Dim grid As DataGridView = form.dgv_参照する治験届出情報
        Dim first As String() = {"1", "医薬品", "A-1", "2", "1", "詳細1"}
        Dim second As String() = {"2", "再生医療等製品", "B-2", "3", "2", "詳細2"}
        Using d As New Dialogs()
            d.On(Of Fm11_99_LoopInputForm)(Sub(f) Fill(f, first))
            ' Row 0 is the template's blank entry, which the first form fills; the add button then
            ' appends the second entry.
            DoubleClick(grid, 0)
            d.On(Of Fm11_99_LoopInputForm)(Sub(f) Fill(f, second))
            Click(form.btn_Add_InfoRefclintrialPlannoter)
            Assert.Equal({first, second}, Rows(grid))
            d.On(Of Fm11_99_LoopInputForm)(Sub(f)
                                               ' The combo shows the saved kind when the form
                                               ' reopens, before it is changed to 医療機器.
                                               Assert.Equal("再生医療等製品", Find(Of ComboBox)(f, "cb_医薬品／医療機器／再生医療等製品の別").Text)
                                               Find(Of ComboBox)(f, "cb_医薬品／医療機器／再生医療等製品の別").SelectedItem = "医療機器"
                                               Find(Of Button)(f, "btn_Save").PerformClick()
                                           End Sub)
            DoubleClick(grid, 1)
            d.On(Of Fm11_99_LoopInputForm)(Sub(f) Find(Of Button)(f, "btn_Delete").PerformClick())
            ' Deleting row 0 leaves only the second entry, with its kind changed.
            DoubleClick(grid, 0)
            Assert.Empty(d.Unexpected)
        End Using
        second(1) = "医療機器"
        Assert.Equal({second}, Rows(grid))
        Click(form.btn_Save)
        Dim saved As XmlDocument = Load(file)
        ' The saved text nodes, labels excluded, equal the remaining row field for field and in
        ' order.
        Assert.Equal(second, saved.SelectNodes(TagInfo.Path_参照する治験届出情報 & "/*[not(self::VARIABLELABEL)]/text()").Cast(Of XmlNode).Select(Function(n) n.Value))
    End Sub

    <Fact>
    Public Sub TheAbortNoticeFieldsLoadAndSaveAndClosingUnsavedAsks()
        NewAppData()
        ' Starts from an abort file made from the end template.
        Dim file As String = NewNotice(R.XML_END_TEMPLATE)
        ClinXml.setXmlTextData(TagInfo.Tag_治験成分記号(1), "ABC-1")
        ClinXml.setXmlTextData(TagInfo.Tag_治験の種類(1), "2")
        ClinXml.setXmlTextData(TagInfo.Tag_届出区分(1), "3")
        ClinXml.setXmlTextData(TagInfo.Tag_届出分類(1), "開発中止届")
        Dim form As New Fm09_DevelopAbort
        ' The form loads the four values set through ClinXml above.
        Assert.Equal({"ABC-1", "2", "3", "開発中止届"}, {form.tb_治験成分記号.Text, form.cb_治験の種類.Text, form.cb_届出区分.Text, form.cb_届出分類.Text})
        form.tb_中止日年月日.Text = "20261201"
        form.tb_中止理由.Text = "開発方針の変更"
        form.tb_備考.Text = "備考"
        ' Index 1 saves as "1", replacing the "3" set above.
        form.cb_届出区分.SelectedIndex = 1
        ' No to the unsaved-close prompt leaves the form open with its edits; the later save
        ' closes and disposes it.
        Using d As New Dialogs(DialogResult.No)
            Click(form.btn_close)
            Assert.Single(d.Messages)
        End Using
        Assert.False(form.IsDisposed)
        Click(form.btn_Save)
        Assert.True(form.IsDisposed)
        Dim saved As XmlDocument = Load(file)
        ' Each tag is read at index 1, as in the setXmlTextData calls.
        Assert.Equal({"ABC-1", "2", "1", "20261201", "開発方針の変更", "備考"},
                     {TagInfo.Tag_治験成分記号, TagInfo.Tag_治験の種類, TagInfo.Tag_届出区分, TagInfo.Tag_中止日年月日, TagInfo.Tag_中止理由, TagInfo.Tag_届出書添付資料_備考}.Select(Function(t) saved.SelectSingleNode(t(1) & "/text()").Value))
    End Sub

    <Fact>
    Public Sub TheAbortNoticeGridsWorkWithoutChangeInformation()
        NewAppData()
        Dim file As String = NewNotice(R.XML_END_TEMPLATE)
        Dim form As New Fm09_DevelopAbort
        Using d As New Dialogs()
            ' Each pair is a grid and the name of the loop-form control that holds its content;
            ' both grids open Fm06_99_LoopInputForm.
            For Each g As Object() In {({form.dgv_備考, "cb_内容"}), ({form.dgv_資料名情報, "tb_資料名"})}
                d.On(Of Fm06_99_LoopInputForm)(Sub(f)
                                                   ' No visible 変更情報 button appears in the abort
                                                   ' notice's loop forms.
                                                   Assert.DoesNotContain(AllControls(f).OfType(Of Button), Function(b) b.Text = "変更情報" AndAlso b.Visible)
                                                   Find(Of TextBox)(f, "tb_順序番号").Text = "1"
                                                   Find(Of Control)(f, CStr(g(1))).Text = "記載"
                                                   Find(Of Button)(f, "btn_Save").PerformClick()
                                               End Sub)
                DoubleClick(CType(g(0), DataGridView), 0)
                ' Double-clicking row 0 fills the template's blank entry instead of adding a row.
                Assert.Equal({({"1", "記載"})}, Rows(CType(g(0), DataGridView)))
            Next
            d.On(Of Fm06_01_InfoPersonFillNote)(Sub(f)
                                                    Assert.DoesNotContain(AllControls(f).OfType(Of Button), Function(b) b.Text = "変更情報" AndAlso b.Visible)
                                                    f.tb_順序番号.Text = "1"
                                                    f.tb_届出者の名称.Text = "テスト製薬"
                                                    f.btn_Save.PerformClick()
                                                End Sub)
            DoubleClick(form.dgv_治験届出者に関する情報, 0)
            d.On(Of Fm06_01_InfoPersonFillNote)(Sub(f)
                                                    f.tb_順序番号.Text = "2"
                                                    f.btn_Save.PerformClick()
                                                End Sub)
            ' The add button appends a second notifier, numbered 2.
            Click(form.btn_Add_InfoPersonFillNote)
            Assert.Empty(d.Unexpected)
        End Using
        Assert.Equal({"1", "2"}, Rows(form.dgv_治験届出者に関する情報).Select(Function(r) r(0)))
        Click(form.btn_Save)
        Dim saved As XmlDocument = Load(file)
        Assert.Equal("テスト製薬", saved.SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_届出者の名称(1) & "/text()").Value)
        ' The document name entered in the grid is saved under NAMEDOC.
        Assert.Equal("記載", saved.SelectSingleNode(TagInfo.Path_届出書添付資料_資料名情報 & "/NAMEDOC/text()").Value)
    End Sub

End Class
