Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing
Imports R = 治験計画届作成ツール.My.Resources

Public Class WordTests

    ''' <summary>
    ''' One paragraph of the generated document: its text with tabs kept, and whether it has the
    ''' yellow FFFF00 fill that marks changed items.
    ''' </summary>
    Private Class Line
        Public Text As String
        Public Shaded As Boolean
    End Class

    ''' <summary>Runs Word変換 as Fm01_TOP opens it; returns the lines of the .docx, or Nothing.</summary>
    Private Shared Function Convert(ByVal type As String, ByVal file As String, ByVal messages As List(Of String)) As List(Of Line)
        Dim f As New Fm10_outputWord(type)
        f.tb_File.Text = file
        Using d As New Dialogs()
            Click(f.btn_Save)
            messages.AddRange(d.Messages)
        End Using
        Dim result As DialogResult = f.DialogResult
        f.Dispose()
        Dim docx As String = Path.ChangeExtension(file, ".docx")
        ' A refused conversion must leave no .docx beside the input; Nothing then tells the caller
        ' no document was made.
        If result <> DialogResult.OK Then
            Assert.False(IO.File.Exists(docx))
            Return Nothing
        End If
        Using doc As WordprocessingDocument = WordprocessingDocument.Open(docx, False)
            Dim main As MainDocumentPart = doc.MainDocumentPart
            Assert.Single(main.FooterParts)
            Dim margin As W.PageMargin = main.Document.Body.Descendants(Of W.PageMargin).Single()
            ' 3 cm in twips: 3 / 0.03528 cm per point is about 85.03 points, times 20 is about
            ' 1700.7, which CInt rounds to 1701.
            Assert.Equal(CInt(3 / 0.03528 * 20), margin.Top.Value, 1)
            Dim paras As List(Of W.Paragraph) = main.Document.Body.Elements(Of W.Paragraph).ToList()
            ' Font sizes are in half-points, so the title is 14 pt and the next paragraph 9 pt;
            ' hanging indentation is in hundredths of a character, so 2150 is a 21.5-character
            ' hang.
            Assert.Equal("28", paras(1).Descendants(Of W.FontSize).Single().Val.Value)
            Assert.Equal("18", paras(2).Descendants(Of W.FontSize).Single().Val.Value)
            Assert.Equal(W.LineSpacingRuleValues.Exact, paras(2).ParagraphProperties.SpacingBetweenLines.LineRule.Value)
            Assert.Equal(2150, paras(2).ParagraphProperties.Indentation.HangingChars.Value)
            ' Tab and text elements are joined in document order, so a label and its value come
            ' out as label, tab, value.
            Return paras.Select(Function(p) New Line With {
                .Text = String.Concat(p.Descendants().Select(Function(e) If(TypeOf e Is W.TabChar, vbTab, If(TypeOf e Is W.Text, e.InnerText, "")))),
                .Shaded = p.ParagraphProperties.Shading IsNot Nothing AndAlso p.ParagraphProperties.Shading.Fill.Value = "FFFF00"}).ToList()
        End Using
    End Function

    <Fact>
    Public Sub WordConversionOfANoticeWritesEveryLabelWithItsValueAndShadesTheChanges()
        NewAppData()
        Dim file As String = NewNotice()
        ' The edits are saved with saveClinXML before conversion because Convert works from the
        ' file path.
        ClinXml.setXmlTextData(TagInfo.Tag_届出年月日(1), "20261201")
        ClinXml.setXmlTextData(TagInfo.Tag_治験届出者に関する情報_届出者の名称(1), "テスト製薬")
        Dim code As XmlElement = Data.SelectSingleNode(TagInfo.Tag_治験成分記号(1))
        ' Marking the component code UPDATE with a date and reason should yield its value line
        ' followed by 【変更日付】 and 【変更理由】 lines, all three shaded.
        code.SetAttribute("STATUS", "UPDATE")
        code.InnerXml &= "<CHANGEDATE>20261101</CHANGEDATE><CHANGEREASON>誤記修正</CHANGEREASON>ABC-1"
        Dim remarks As XmlElement = Data.SelectSingleNode(TagInfo.Path_備考)
        remarks.InnerXml &= "<SERIALNO1 STATUS=""APPEND""><VARIABLELABEL>順序番号</VARIABLELABEL><CHANGEDATE>20261102</CHANGEDATE><CHANGEREASON>追記</CHANGEREASON>2</SERIALNO1>" &
                            "<DETAIL STATUS=""NONE""><VARIABLELABEL>内容</VARIABLELABEL>追加した備考</DETAIL>"
        ClinXml.saveClinXML()

        Dim msgs As New List(Of String)
        Dim lines As List(Of Line) = Convert("治験届", file, msgs)
        Assert.Empty(msgs)
        Dim texts As List(Of String) = lines.Select(Function(l) l.Text).ToList()
        Assert.Equal({"届出年月日" & vbTab & "20261201", "独立行政法人医薬品医療機器総合機構理事長　殿", "届出者の名称" & vbTab & "テスト製薬"}, texts.Take(3))
        Dim all As String = String.Concat(texts)
        ' Each label with its direct text is searched from the previous match onward, so the
        ' labels must appear in the same order as in the XML; a label with no text is searched as
        ' label and tab alone.
        Dim at As Integer = 0
        For Each label As XmlNode In Data.SelectNodes("//VARIABLELABEL")
            at = all.IndexOf(label.InnerText & vbTab & If(label.ParentNode.SelectSingleNode("./text()")?.Value, ""), at)
            Assert.True(at >= 0, label.InnerText)
        Next
        Dim i As Integer = texts.IndexOf("　主たる被験薬の治験成分記号" & vbTab & "ABC-1")
        Assert.Equal({"　【変更日付】" & vbTab & "20261101", "　【変更理由】" & vbTab & "誤記修正"}, texts.Skip(i + 1).Take(2))
        Assert.True(lines(i).Shaded And lines(i + 1).Shaded And lines(i + 2).Shaded)
        ' The shading stops at the lines just before and after the changed item.
        Assert.False(lines(i - 1).Shaded Or lines(i + 3).Shaded)
        Dim j As Integer = texts.IndexOf("　　順序番号" & vbTab & "2")
        Assert.Equal({"　　【追加日付】" & vbTab & "20261102", "　　【追加理由】" & vbTab & "追記", "　　内容" & vbTab & "追加した備考", "　届書添付資料" & vbTab}, texts.Skip(j + 1).Take(4))
        ' Of five lines from the serial number, it, its 【追加日付】 and 【追加理由】 lines and the 内容 detail
        ' marked NONE are shaded, while the following 届書添付資料 heading is not.
        Assert.Equal({True, True, True, True, False}, lines.Skip(j).Take(5).Select(Function(l) l.Shaded))
        Assert.False(lines(j - 2).Shaded)
    End Sub

    <Fact>
    Public Sub WordConversionOfAnAbortNoticeAddressesTheMinistry()
        NewAppData()
        Dim file As String = NewNotice(R.XML_END_TEMPLATE)
        Dim msgs As New List(Of String)
        Dim lines As List(Of Line) = Convert("開発中止届", file, msgs)
        Assert.Equal("厚生労働省医薬・生活衛生局医薬品審査管理課長　殿", lines(1).Text)
        ' The 中止情報 heading is written with a tab and no value.
        Assert.Contains("　中止情報" & vbTab, lines.Select(Function(l) l.Text))
    End Sub

    <Fact>
    Public Sub WordConversionRefusesMissingMalformedAndWrongKindsOfFiles()
        NewAppData()
        Dim folder As String = NewFolder()
        Dim bad As String = Path.Combine(folder, "bad.xml")
        IO.File.WriteAllText(bad, "<CLINTRIALPLANNOTE>")
        Dim notice As String = NewNotice()
        Dim abort As String = NewNotice(R.XML_END_TEMPLATE)
        Dim msgs As New List(Of String)
        ' Four refusals in turn: a missing path, an unclosed root element, an abort notice
        ' converted as a trial notice, and the reverse; each returns Nothing and adds its own
        ' message in that order.
        Assert.Null(Convert("治験届", Path.Combine(folder, "none.xml"), msgs))
        Assert.Null(Convert("治験届", bad, msgs))
        Assert.Null(Convert("治験届", abort, msgs))
        Assert.Null(Convert("開発中止届", notice, msgs))
        Assert.Equal({"XMLファイルが存在しません", "xmlファイルの読み込みに失敗しました。", "ファイルが治験届ではありません。", "ファイルが開発中止届ではありません。"}, msgs)
    End Sub

End Class
