' Shows the per-site medical institution records held in the shared XML_DATA document as a grid,
' and edits that document in place. The constructor gathers the change-info buttons and gives them
' one Click handler, colours them, fills the grid and then loads the footnote. The grid is rebuilt
' from XML_DATA by loadInfoEachMedicalInstitut after every change: a row edit, an added site or an
' import. Save writes the footnote back into XML_DATA and then calls saveClinXML.
Imports System.Xml

Public Class Fm07_00_InfoMedicalInstitut

    ''' <summary>
    ''' Base path for the change-info buttons; each button's Tag holds a path relative to it.
    ''' </summary>
    Dim MY_XPATH As String = "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT"
    ''' <summary>
    ''' Filled once in the constructor and then shared by chgInfoButton_Click and chgBtnColor.
    ''' </summary>
    Dim chgInfoButtonList As New List(Of Button)

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        'CRF取り込み機能非表示
        Btn_Import_InfoEachMedicalInstitut.Visible = False
        ' While these stay hidden, the two import handlers at the end of the class can't be
        ' reached from the screen.
        Btn_Import_InfoQuantitiesInvestProduct.Visible = False


        ' 変更情報ボタン一覧取得
        common.getChgInfoBtnList(chgInfoButtonList, Me)
        ' Every button shares one handler, which tells them apart by their Tag.
        For Each btn In chgInfoButtonList
            AddHandler btn.Click, AddressOf chgInfoButton_Click
        Next

        ' 変更情報ボタン表示色変更
        chgBtnColor()

        ' 実施医療機関情報取得
        loadInfoEachMedicalInstitut()

        ' 脚注取得
        With tb_脚注
            .Text = getXmlTextData(Tag_脚注(KEY_XPATH))
            ' The limit is parsed with CInt, so a limit value that isn't numeric throws here.
            .MaxLength = CInt(Tag_脚注(KEY_LIMIT))
        End With


    End Sub

    Private Sub loadInfoEachMedicalInstitut()

        ' The labels serve both as the DataTable column names and as the grid's DataPropertyName
        ' values, which links the two.
        Dim columnTitles As List(Of String) = New List(Of String)()
        columnTitles.Add(Tag_実施医療機関ごとの事項_順序番号(KEY_LABEL))
        columnTitles.Add(Tag_実施医療機関ごとの事項_実施医療機関の名称(KEY_LABEL))
        columnTitles.Add(Tag_実施医療機関ごとの事項_実施診療科(KEY_LABEL))
        columnTitles.Add(Tag_実施医療機関ごとの事項_所在地１(KEY_LABEL))
        columnTitles.Add(Tag_実施医療機関ごとの事項_所在地２(KEY_LABEL))
        columnTitles.Add(Tag_実施医療機関ごとの事項_電話番号(KEY_LABEL))

        Dim dt As DataTable = New DataTable()
        ' The designer's columns are kept and bound by name further down, instead of being
        ' generated from the table.
        dgv_実施医療機関ごとの事項.AutoGenerateColumns = False

        For Each columnTitle As String In columnTitles
            dt.Columns.Add(columnTitle, GetType(String))
        Next

        Dim i As Integer

        Dim XnlsSiteJunban As XmlNodeList
        Dim XnlsMedicalInstitutNm As XmlNodeList
        Dim XnlsSiteDept As XmlNodeList
        Dim XnlsSitePrefCity As XmlNodeList
        Dim XnlsSiteAddBuild As XmlNodeList
        Dim XnlsTEL As XmlNodeList

        ' Each query returns one field for all sites, so the six lists are matched up by position.
        XnlsSiteJunban = XML_DATA.SelectNodes(Tag_実施医療機関ごとの事項_順序番号(KEY_XPATH))
        XnlsMedicalInstitutNm = XML_DATA.SelectNodes(Tag_実施医療機関ごとの事項_実施医療機関の名称(KEY_XPATH))
        XnlsSiteDept = XML_DATA.SelectNodes(Tag_実施医療機関ごとの事項_実施診療科(KEY_XPATH))
        XnlsSitePrefCity = XML_DATA.SelectNodes(Tag_実施医療機関ごとの事項_所在地１(KEY_XPATH))
        XnlsSiteAddBuild = XML_DATA.SelectNodes(Tag_実施医療機関ごとの事項_所在地２(KEY_XPATH))
        XnlsTEL = XML_DATA.SelectNodes(Tag_実施医療機関ごとの事項_電話番号(KEY_XPATH))

        ' The 順序番号 list sets the row count. For example, three sites give rows 0 to 2, and row i
        ' takes node i from each list. A shorter list yields Nothing at an index past its end.
        For i = 0 To XnlsSiteJunban.Count - 1
            ' The table starts empty, so the row just added is always at index i.
            dt.Rows.Add()
            dt.Rows(i).Item(0) = getXmlTextData(XnlsSiteJunban(i))
            dt.Rows(i).Item(1) = getXmlTextData(XnlsMedicalInstitutNm(i))
            dt.Rows(i).Item(2) = getXmlTextData(XnlsSiteDept(i))
            dt.Rows(i).Item(3) = getXmlTextData(XnlsSitePrefCity(i))
            dt.Rows(i).Item(4) = getXmlTextData(XnlsSiteAddBuild(i))
            dt.Rows(i).Item(5) = getXmlTextData(XnlsTEL(i))
        Next

        Dim dtv As DataView = New DataView(dt)

        dgv_実施医療機関ごとの事項.DataSource = dtv

        i = 0
        ' DataPropertyName is set by column index, so columnTitles must stay in the grid's column
        ' order: 順序番号, 名称, 実施診療科, 所在地1, 所在地2, 電話番号.
        For Each columnTitle As String In columnTitles
            dgv_実施医療機関ごとの事項.Columns(i).DataPropertyName = columnTitle
            i = i + 1
        Next

        ' Re-evaluated on every reload, so the add button follows the grid's current contents.
        btn_Add_InfoEachMedicalInstitut.Enabled = judgeDgvBtnEnabled(dgv_実施医療機関ごとの事項)

    End Sub

    '***************************************************
    '　ダブルクリックされた場合、実施医療機関ごとの事項画面表示
    '***************************************************
    Private Sub dgv_実施医療機関ごとの事項_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_実施医療機関ごとの事項.CellDoubleClick

        ' The header row reports index -1 and has no record to edit.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' 実施医療機関情報編集
        Dim fm = New Fm07_01_InfoEachMedicalInstitut(e.RowIndex)
        fm.StartPosition = FormStartPosition.CenterScreen
        ' This form stays hidden while the editor is modal and comes back whatever the result.
        Me.Hide()

        If fm.ShowDialog() = DialogResult.OK Then
            ' The grid is reloaded only when the editor returns OK.
            loadInfoEachMedicalInstitut()
        End If

        Me.Show()

    End Sub

    Private Sub btn_Add_InfoEachMedicalInstitut_Click(sender As Object, e As EventArgs) Handles btn_Add_InfoEachMedicalInstitut.Click

        Dim result As DialogResult
        Dim targetNode As XmlElement
        Dim xmlDoc As XmlDocument

        ' Button2 makes No the default, so pressing Enter does not add a record.
        result = MessageBox.Show("実施医療機関ごとの事項を追加します。" + vbCrLf + "よろしいでしょうか。",
                                 "質問",
                                 MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Exclamation,
                                 MessageBoxDefaultButton.Button2)

        If result = DialogResult.Yes Then

            xmlDoc = New XmlDocument()
            ' A fresh copy of the template is parsed on each add.
            xmlDoc.LoadXml(My.Resources.XML_TEMPLATE)

            ' Every template child except VARIABLELABEL is deep-imported and appended, so after
            ' the reload the new site appears as the last row.
            For Each targetNode In xmlDoc.DocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT").ChildNodes
                If targetNode.Name <> "VARIABLELABEL" Then
                    XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT").AppendChild(XML_DATA.ImportNode(targetNode, True))
                End If
            Next

            ' 画面リロード
            loadInfoEachMedicalInstitut()

        End If

    End Sub

    '**************************************************
    '　変更情報ボタンクリック処理
    '**************************************************
    Private Sub chgInfoButton_Click(sender As Object, e As EventArgs)

        Dim btn As Button = sender
        ' The Tag is joined to MY_XPATH to find the element that the change-info form edits.
        Dim xpath As String = btn.Tag
        Dim xml As XmlElement = XML_DATA.SelectSingleNode(MY_XPATH + "/" + xpath)

        ' 変更情報入力フォーム起動
        Dim fm92 As Fm92_ChangeInfo = New Fm92_ChangeInfo(xml, XML_DATA)
        fm92.StartPosition = FormStartPosition.CenterScreen

        If fm92.ShowDialog() = DialogResult.OK Then
            chgBtnColor()
        End If

    End Sub

    '*************************************************
    '変更情報ボタン表示色変更処理
    '*************************************************
    Private Sub chgBtnColor()
        ' The -1 is passed through unchanged; the colours are worked out from the whole MY_XPATH
        ' subtree.
        setChangeInfoBtnColor(XML_DATA.SelectSingleNode(MY_XPATH), chgInfoButtonList, -1)
    End Sub

    Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click

        ' 脚注保存
        setXmlTextData(Tag_脚注(KEY_XPATH), tb_脚注.Text, 0)
        ' ローカルファイル書き込み
        saveClinXML()

        Me.Close()

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Btn_Import_InfoEachMedicalInstitut_Click(sender As Object, e As EventArgs) Handles Btn_Import_InfoEachMedicalInstitut.Click

        ' The two import handlers differ only in the string passed to the import form and in the
        ' message shown afterwards.
        Dim fm02 As Fm07_02_Import_Excel = New Fm07_02_Import_Excel("施設")
        fm02.StartPosition = FormStartPosition.CenterScreen

        If fm02.ShowDialog() = DialogResult.OK Then
            loadInfoEachMedicalInstitut()
            MsgBox("実施医療機関情報の取り込みが完了しました。")
        End If

    End Sub

    Private Sub Btn_Import_InfoQuantitiesInvestProduct_Click(sender As Object, e As EventArgs) Handles Btn_Import_InfoQuantitiesInvestProduct.Click

        Dim fm02 As Fm07_02_Import_Excel = New Fm07_02_Import_Excel("数量")
        fm02.StartPosition = FormStartPosition.CenterScreen

        If fm02.ShowDialog() = DialogResult.OK Then
            ' The site grid is reloaded after this import as well.
            loadInfoEachMedicalInstitut()
            MsgBox("治験使用薬、治験使用機器相当、治験使用製品相当数量情報の取り込みが完了しました。")
        End If

    End Sub


End Class
