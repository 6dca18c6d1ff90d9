' Shows the non-primary investigational product entries from the shared XML_DATA document in a
' grid, and lets the user edit a row, append a blank entry, or save. loadInfoCombination builds a
' string DataTable with one column per tag and fills it from six XPath node lists that are paired
' by position. It binds the table to the grid and sets whether the Add button is enabled. It runs
' at construction and again after each accepted edit or add, so the grid always mirrors XML_DATA.
Imports System.Xml

Public Class Fm12_00_InfoCombination

    ''' <summary>システムタグ名称</summary>
    ''' <remarks></remarks>
    Dim MY_XPATH As String = "//CLINTRIALPLANNOTE/INFOCOMBINATION"

#Region "コントロール処理"
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加してください。
        loadInfoCombination()

    End Sub

    ''' <summary>
    ''' 主たる被験薬以外の情報を読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub loadInfoCombination()
        Dim TagList As List(Of String) = New List(Of String)
        TagList.Add(TagInfo.Tag_主たる被験薬以外の情報_順序番号(TagInfo.KEY_LABEL))
        TagList.Add(TagInfo.Tag_主たる被験薬以外の情報_製品の別(TagInfo.KEY_LABEL))
        TagList.Add(TagInfo.Tag_主たる被験薬以外の情報_記号(TagInfo.KEY_LABEL))
        TagList.Add(TagInfo.Tag_主たる被験薬以外の情報_記号の種類(TagInfo.KEY_LABEL))
        TagList.Add(TagInfo.Tag_主たる被験薬以外の情報_薬などの区別(TagInfo.KEY_LABEL))
        TagList.Add(TagInfo.Tag_主たる被験薬以外の情報_承認(TagInfo.KEY_LABEL))

        Dim myDt As DataTable = New DataTable()
        ' Designer-defined columns are kept rather than generated, and the loop below maps them by
        ' position onto the DataTable columns. The grid must therefore have at least six columns,
        ' in the same order as TagList.
        dgv_主たる被験薬以外の情報.AutoGenerateColumns = False

        For Each TagName As String In TagList
            myDt.Columns.Add(TagName, GetType(String))
        Next

        Dim xml_順序番号 As XmlNodeList = XML_DATA.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_順序番号(TagInfo.KEY_XPATH))
        Dim xml_製品の別 As XmlNodeList = XML_DATA.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_製品の別(TagInfo.KEY_XPATH))
        Dim xml_記号 As XmlNodeList = XML_DATA.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_記号(TagInfo.KEY_XPATH))
        Dim xml_記号の種類 As XmlNodeList = XML_DATA.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_記号の種類(TagInfo.KEY_XPATH))
        Dim xml_薬などの区別 As XmlNodeList = XML_DATA.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_薬などの区別(TagInfo.KEY_XPATH))
        Dim xml_承認 As XmlNodeList = XML_DATA.SelectNodes(TagInfo.Tag_主たる被験薬以外の情報_承認(TagInfo.KEY_XPATH))

        ' The row count comes only from the 順序番号 list. Row i takes the i-th node of every list, so
        ' the third 順序番号 node is paired with the third 承認 node, and so on.
        For i As Integer = 0 To xml_順序番号.Count - 1

            myDt.Rows.Add()

            myDt.Rows(i).Item(0) = ClinXml.getXmlTextData(CType(xml_順序番号.Item(i), XmlElement))
            myDt.Rows(i).Item(1) = ClinXml.getXmlTextData(CType(xml_製品の別.Item(i), XmlElement))
            myDt.Rows(i).Item(2) = ClinXml.getXmlTextData(CType(xml_記号.Item(i), XmlElement))
            myDt.Rows(i).Item(3) = ClinXml.getXmlTextData(CType(xml_記号の種類.Item(i), XmlElement))
            myDt.Rows(i).Item(4) = ClinXml.getXmlTextData(CType(xml_薬などの区別.Item(i), XmlElement))
            myDt.Rows(i).Item(5) = ClinXml.getXmlTextData(CType(xml_承認.Item(i), XmlElement))

        Next

        Dim dv As DataView
        dv = New DataView(myDt)

        dgv_主たる被験薬以外の情報.DataSource = dv

        Dim iCol As Integer = 0
        For Each TagName As String In TagList
            dgv_主たる被験薬以外の情報.Columns(iCol).DataPropertyName = TagName
            iCol += 1
        Next

        '追加ボタンの有効・無効を設定
        btn_Add_InfoCombination.Enabled = common.judgeDgvBtnEnabled(dgv_主たる被験薬以外の情報)

    End Sub

    ''' <summary>
    ''' 主たる被験薬以外の情報DGVをダブルクリックした際に該当する行の編集画面へ遷移
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv_主たる被験薬以外の情報_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_主たる被験薬以外の情報.CellDoubleClick
        'ヘッダーがクリックされた場合は処理しない
        If e.RowIndex = -1 Then Exit Sub

        ' The grid row index is passed as the position of the entry to edit.
        Dim myFm As Fm12_01_InfoCombinationItem = New Fm12_01_InfoCombinationItem(e.RowIndex)
        myFm.StartPosition = FormStartPosition.CenterScreen

        ' This form stays hidden while the modal editor is open and is shown again whatever the
        ' result. The grid reloads only on OK.
        Me.Hide()
        If myFm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'XMLからデータを再度取得して表を描画
            Call loadInfoCombination()
        End If
        Me.Show()

    End Sub

    ''' <summary>
    ''' 治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報の追加処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Add_InfoCombination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add_InfoCombination.Click

        '確認メッセージを表示
        Dim result As Windows.Forms.DialogResult = MessageBox.Show("治験使用薬、治験使用機器相当、治験使用製品相当（主たる被験薬を除く。）の情報を追加します。" & vbCrLf & _
                                            "よろしいでしょうか。", "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If result = Windows.Forms.DialogResult.Yes Then

            'xml読込
            Dim xmlDoc As Xml.XmlDocument = New XmlDocument
            ' The template comes from the embedded resource and acts as the source of a fresh,
            ' empty entry.
            xmlDoc.LoadXml(My.Resources.XML_TEMPLATE)
            ' Every INFOCOMBINATION child except VARIABLELABEL is copied. ImportNode with
            ' deep=True re-owns the subtree under XML_DATA, which AppendChild requires. Because
            ' the copy is appended at the end, the new entry becomes the last grid row.
            For Each xmlEle As XmlElement In xmlDoc.DocumentElement.SelectSingleNode("//CLINTRIALPLANNOTE/INFOCOMBINATION").ChildNodes
                If xmlEle.Name <> "VARIABLELABEL" Then
                    XML_DATA.SelectSingleNode("//CLINTRIALPLANNOTE/INFOCOMBINATION").AppendChild(XML_DATA.ImportNode(xmlEle, True))
                End If
            Next

            'データグリッドをリロード
            loadInfoCombination()
        End If

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        ' Writes out XML_DATA, which already holds edits and additions made directly on it, and
        ' then closes the form.
        ClinXml.saveClinXML()

        Me.Close()

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click

        ' Closes without saving, but changes already applied to XML_DATA remain in memory.
        Me.Close()

    End Sub

#End Region

End Class
