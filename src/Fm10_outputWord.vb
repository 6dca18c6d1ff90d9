' A Windows form that turns a clinical-trial XML file into a Word document. The user chooses the
' file by dialog or drag-and-drop, and the Save handler builds everything. It parse-checks the
' file, loads it into XML_DATA, checks it against the document kind given to the constructor, and
' builds one tab-separated text. It then has a hidden Word instance write that text, shade the
' changed items, set the layout and save a .docx next to the XML. getParentCnt provides the
' nesting depth that drives the indentation, and that indentation later decides which paragraphs
' get shaded.
Imports Microsoft.Office.Interop

''' <summary>
''' フォーム内容
''' </summary>
''' <remarks></remarks>
Public Class Fm10_outputWord
    ''' <summary>
    ''' Document kind given to the constructor. Only "治験届" and "開発中止届" get a validation check and an
    ''' addressee line; any other value skips both.
    ''' </summary>
    Private docType As String = String.Empty

    Public Sub New(ByVal type As String)
        InitializeComponent()
        docType = type
    End Sub

    ''' <summary>
    ''' Word変換を実行します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim xmlPath As String = tb_File.Text
        ' Precondition for the rest: the path in the text box must name an existing file,
        ' otherwise nothing is converted.
        If Not System.IO.File.Exists(xmlPath) Then
            MsgBox("XMLファイルが存在しません")
            Exit Sub
        End If

        Dim xmlDoc As Xml.XmlDocument
        Try
            xmlDoc = New Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            ' This load serves only as a parse check, so a malformed file stops here with a
            ' message before XML_DATA is loaded.
            xmlDoc.Load(xmlPath)
        Catch ex As Exception
            MsgBox("xmlファイルの読み込みに失敗しました。")
            Exit Sub
        End Try

        XML_DATA.Load(xmlPath)

        '文書種間違えてたら実行しない
        Select Case docType
            ' A 治験届 must contain the INFOMEDICALINSTITUT node, and a 開発中止届 must not, so the same
            ' XPath tells the two kinds apart.
            Case "治験届"
                If XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT") Is Nothing Then
                    MsgBox("ファイルが治験届ではありません。")
                    Exit Sub
                End If
            Case "開発中止届"
                If XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT") IsNot Nothing Then
                    MsgBox("ファイルが開発中止届ではありません。")
                    Exit Sub
                End If
        End Select

        Dim oApplication As Word.Application = Nothing
        Try
            Dim saveWordPath As String
            Dim wordText As String = String.Empty

            ' Each header line is a label, a tab and the value found by that tag's XPath. The
            ' first two lines become paragraphs 1 and 2, which the later formatting relies on.
            wordText &= TagInfo.Tag_届出年月日(TagInfo.KEY_LABEL) & vbTab
            wordText &= ClinXml.getXmlTextData(TagInfo.Tag_届出年月日(TagInfo.KEY_XPATH))
            wordText &= vbCrLf

            Select Case docType
                Case "治験届"
                    wordText &= "独立行政法人医薬品医療機器総合機構理事長　殿" & vbCrLf
                Case "開発中止届"
                    wordText &= "厚生労働省医薬・生活衛生局医薬品審査管理課長　殿" & vbCrLf
            End Select

            wordText &= TagInfo.Tag_治験届出者に関する情報_届出者の名称(TagInfo.KEY_LABEL) & vbTab
            wordText &= ClinXml.getXmlTextData(TagInfo.Tag_治験届出者に関する情報_届出者の名称(TagInfo.KEY_XPATH))
            wordText &= vbCrLf

            wordText &= TagInfo.Tag_治験届出者に関する情報_届出者の代表者の氏名(TagInfo.KEY_LABEL) & vbTab
            wordText &= ClinXml.getXmlTextData(TagInfo.Tag_治験届出者に関する情報_届出者の代表者の氏名(TagInfo.KEY_XPATH))
            wordText &= vbCrLf

            wordText &= TagInfo.Tag_治験届出者に関する情報_所在地１(TagInfo.KEY_LABEL) & vbTab
            wordText &= ClinXml.getXmlTextData(TagInfo.Tag_治験届出者に関する情報_所在地１(TagInfo.KEY_XPATH))
            wordText &= vbCrLf

            wordText &= TagInfo.Tag_治験届出者に関する情報_所在地２(TagInfo.KEY_LABEL) & vbTab
            wordText &= ClinXml.getXmlTextData(TagInfo.Tag_治験届出者に関する情報_所在地２(TagInfo.KEY_XPATH))
            wordText &= vbCrLf
            wordText &= vbCrLf
            wordText &= vbCrLf

            ' Every VARIABLELABEL below CLINTRIALPLANNOTE becomes one line, in document order.
            Dim vl As Xml.XmlNodeList = XML_DATA.SelectNodes("//CLINTRIALPLANNOTE//VARIABLELABEL")
            For Each item As Xml.XmlElement In vl
                Dim espcnt As Integer = getParentCnt(item, 0)

                Dim label As String = String.Empty
                ' The loop adds espcnt-2 full-width spaces when espcnt is 3 or more. For example,
                ' a depth of 5 gives three spaces of indent.
                For cnt As Integer = 3 To espcnt
                    label &= "　"
                Next
                Dim labeltext As String = ClinXml.getXmlTextData(item)

                ' After this step espcnt is the indent width. If it plus the label length exceeds
                ' 50, a break goes in at 50-espcnt. For example, depth 4 gives width 2, and a
                ' 60-character label is split at index 48.
                If espcnt >= 3 Then espcnt = espcnt - 2
                If labeltext.Count + espcnt > 50 Then
                    labeltext = labeltext.Insert(50 - espcnt, vbCrLf)
                End If

                wordText &= label & labeltext & vbTab

                ' The value is the parent element's own direct text node; if there is none, the
                ' line ends after the tab.
                If item.ParentNode.SelectSingleNode("./text()") IsNot Nothing Then
                    wordText &= item.ParentNode.SelectSingleNode("./text()").InnerText
                End If
                wordText &= vbCrLf

                Dim prtnode As Xml.XmlNode = item.ParentNode
                ' Parents with a STATUS other than NONE get extra date and reason lines, at the
                ' same indent as the label. An unknown status leaves statText empty, giving lines
                ' that start with 日付】 or 理由】.
                If prtnode.SelectSingleNode("./@STATUS") IsNot Nothing Then
                    Dim stat As String = prtnode.SelectSingleNode("./@STATUS").InnerText

                    If stat = "NONE" Then Continue For

                    Dim statText As String = String.Empty

                    Select Case stat
                        Case "UPDATE"
                            statText = "【変更"
                        Case "APPEND"
                            statText = "【追加"
                        Case "DELETE"
                            statText = "【削除"
                    End Select

                    If prtnode.SelectSingleNode("./CHANGEDATE") IsNot Nothing Then
                        wordText &= label & statText & "日付】" & vbTab & prtnode.SelectSingleNode("./CHANGEDATE").InnerText & vbCrLf
                    End If
                    If prtnode.SelectSingleNode("./CHANGEREASON") IsNot Nothing Then
                        wordText &= label & statText & "理由】" & vbTab & prtnode.SelectSingleNode("./CHANGEREASON").InnerText & vbCrLf
                    End If
                End If

            Next

            ' Drops one trailing CRLF so Word does not get an empty final paragraph. The string is
            ' never shorter than two characters because the header is always added.
            If wordText.Substring(wordText.Length - 2) = vbCrLf Then
                wordText = wordText.Remove(wordText.Length - 2)
            End If

            '出力パス指定
            saveWordPath = System.IO.Path.GetDirectoryName(xmlPath) & "/" & System.IO.Path.GetFileNameWithoutExtension(xmlPath) & ".docx"

            ' Word runs hidden. It is closed and quit after saving, or quit without saving on a
            ' failure, so no instance is left running.
            oApplication = CreateObject("Word.Application")
            oApplication.Visible = False
            Dim oDocument As Word.Document = oApplication.Documents.Add
            Dim oParagraph As Word.Paragraph = oDocument.Content.Paragraphs.Add
            With oParagraph.Range
                .Font.Size = 9
                .Font.Name = "ＭＳ 明朝"
                ' Each CRLF-separated line becomes its own paragraph, and the shading loop below
                ' walks those paragraphs.
                .Text = wordText
            End With

            Dim shadeFlg As Boolean = False
            Dim spcCnt As Integer = 0
            Dim color As Word.WdColor = Word.WdColor.wdColorYellow
            ' Starts at 3 to skip the date and addressee paragraphs. spccntTmp counts leading
            ' whitespace, which includes the full-width indent spaces.
            For docCnt As Integer = 3 To oDocument.Paragraphs.Count
                Dim doc As Word.Paragraph = oDocument.Paragraphs(docCnt)
                Dim text As String = doc.Range.Text
                Dim spccntTmp As Integer = text.Length - text.TrimStart.Length

                ' After an add or delete reason, shading continues over deeper-indented
                ' paragraphs. It stops at a shallower one, or at one with the same indent that
                ' starts with 順序番号. Other same-indent paragraphs stay shaded.
                If shadeFlg Then
                    If spcCnt < spccntTmp Then
                        doc.Range.Shading.BackgroundPatternColor = color
                    ElseIf spcCnt > spccntTmp Then
                        shadeFlg = False
                        spcCnt = 0
                    ElseIf text.TrimStart.IndexOf("順序番号") = 0 Then
                        shadeFlg = False
                        spcCnt = 0
                    Else
                        doc.Range.Shading.BackgroundPatternColor = color
                    End If
                End If

                ' A date line always directly follows its item's label line, so both that line and
                ' the previous paragraph are shaded.
                If text.Contains("日付】") Then
                    doc.Range.Shading.BackgroundPatternColor = color
                    oDocument.Paragraphs(docCnt - 1).Range.Shading.BackgroundPatternColor = color
                End If
                If text.Contains("【変更理由】") Then
                    doc.Range.Shading.BackgroundPatternColor = color
                ElseIf text.Contains("【追加理由】") Or text.Contains("【削除理由】") Then
                    doc.Range.Shading.BackgroundPatternColor = color
                    shadeFlg = True
                    spcCnt = spccntTmp
                End If

            Next

            With oDocument.Paragraphs
                ' A negative character-unit first-line indent creates a hanging indent for every
                ' paragraph, so wrapped value text sits away from the label start.
                .CharacterUnitFirstLineIndent = -21.5
                .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceExactly
                .LineSpacing = 16
            End With

            ' Paragraph 2 is the addressee line; it is enlarged and given single spacing instead
            ' of the exact 16-point spacing.
            With oDocument.Paragraphs(2)
                .Range.Font.Size = 14
                .LineSpacingRule = Word.WdLineSpacing.wdLineSpaceSingle
            End With

            ' The second argument True also puts a page number on the first page.
            oDocument.Sections(1).Footers(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.Add(1, True)

            With oDocument.PageSetup
                ' Converts centimetres to points, since one point is 0.03528 cm. For example, 3 cm
                ' is about 85 points.
                .TopMargin = 3 / 0.03528
                .BottomMargin = 2.5 / 0.03528
                .LeftMargin = 2.5 / 0.03528
                .RightMargin = 2.5 / 0.03528
            End With

            oDocument.SaveAs2(saveWordPath)

            oDocument.Close()
            oApplication.Quit()

            ' Tells the caller that the conversion finished and the file was saved.
            DialogResult = DialogResult.OK
            Close()

        Catch ex As Exception
            ' Quit(False) discards unsaved changes so the hidden Word process does not keep
            ' running after an error.
            If oApplication IsNot Nothing Then oApplication.Quit(False)
            MsgBox("Word変換に失敗しました。")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' エレメントの階層数を取得します。
    ''' </summary>
    ''' <param name="item"></param>
    ''' <param name="cnt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getParentCnt(ByVal item As Xml.XmlElement, ByVal cnt As Integer) As Integer
        ' Counts element ancestors only. The root element's parent is the XmlDocument, which stops
        ' the recursion. For /A/B/C/VARIABLELABEL the count is 3.
        If TypeOf item.ParentNode Is Xml.XmlElement AndAlso item.ParentNode IsNot Nothing Then
            cnt += 1
            cnt = getParentCnt(item.ParentNode, cnt)
        End If
        Return cnt
    End Function

    ''' <summary>
    ''' フォームにドラッグされた時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tb_File_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_File.DragEnter
        'ドラッグされたデータ形式を調べ、ファイルのときはコピーとする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Only file drops show the copy cursor, and other data is refused before DragDrop
            ' fires.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' フォームにドロップされたた時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tb_File_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tb_File.DragDrop
        'ドロップされたすべてのファイル名を取得する
        Dim fileName() As String = e.Data.GetData(DataFormats.FileDrop, False)

        'ファイル数が一つでない場合は取りやめ
        If fileName.Count <> 1 Then
            MsgBox("ファイルは一つだけドロップしてください")
            Exit Sub
        End If

        Dim strFile As String = fileName(0)

        'xmlファイル以外は実行しない
        If Not (Microsoft.VisualBasic.Right(strFile, 4) = ".xml" Or Microsoft.VisualBasic.Right(strFile, 4) = ".XML") Then
            MsgBox("XMLファイルをドロップしてください")
            Exit Sub
        End If

        ' Only the path is stored here; the conversion waits for the Save button.
        tb_File.Text = strFile

    End Sub

    ''' <summary>
    ''' XMLファイルが選択されたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        'OpenFileDialog の新しいインスタンスを生成する（デザイナからドラッグ＆ドロップで追加している場合は必要なし）
        Dim ofd As New OpenFileDialog()
        '[ファイルの種類]に表示される選択肢を指定する
        ofd.Filter = "治験届XMLファイル|*.xml"
        'タイトルを設定する
        ofd.Title = "編集したいXMLファイルを選択してください"
        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then

            ' The filter only shows *.xml files, but the existence and parse checks still run on
            ' Save.
            tb_File.Text = ofd.FileName
        End If
    End Sub

    ''' <summary>
    ''' 閉じるボタンを押されたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closes without setting DialogResult, so the caller does not receive OK from this path.
        Me.Close()
    End Sub

End Class
