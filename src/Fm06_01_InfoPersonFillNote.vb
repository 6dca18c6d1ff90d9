' Dialog for adding or editing one notifier entry under INFOPERSONFILLNOTE, chosen by which
' constructor is used. In add mode the fields are built in a private copy of the XML template and,
' on save, copied into the shared XML_DATA. In edit mode the controls are prefilled from a grid
' row, and each field is written back to XML_DATA at ROW_INDEX, the entry's position among
' matching nodes. Change-info buttons open Fm92_ChangeInfo on the element named by the button's
' Tag, in whichever document the mode uses, and then recolor the buttons.
Imports System.Xml

Public Class Fm06_01_InfoPersonFillNote

#Region "宣言エリア"

    ''' <summary>
    ''' Path of the repeating entries; change-info lookups append a field name to it, so it must
    ''' stay an element path.
    ''' </summary>
    Private MY_XPATH As String = "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE"
    ''' <summary>
    ''' Selects the document every later handler works on: the private template copy when True, or
    ''' the shared XML_DATA at ROW_INDEX when False.
    ''' </summary>
    Private ADD_FLG As Boolean = False
    ''' <summary>
    ''' Set only by the edit constructor; it indexes the n-th node matching a field path, so 0 is
    ''' the first entry.
    ''' </summary>
    Private ROW_INDEX As Integer

    ''' <summary>
    ''' Scratch copy of the template; a new entry is assembled here so nothing touches XML_DATA
    ''' until Save.
    ''' </summary>
    Private xDocument As XmlDocument = New XmlDocument
    Private xElement As XmlElement

    ''' <summary>
    ''' Filled by common.getChgInfoBtnList from this form's controls; each button's Tag must be a
    ''' child element name under MY_XPATH.
    ''' </summary>
    Private chgInfoButtonList As List(Of Button) = New List(Of Button)


#End Region

#Region "コンストラクタ"

    Public Sub New()      '新規登録用

        Me.InitializeComponent()
        Me.ADD_FLG = True

        ' An unsaved entry has nothing in XML_DATA to delete.
        Me.btn_Delete.Enabled = False

        Me.iniInputForm()

        common.getChgInfoBtnList(Me.chgInfoButtonList, Me)

        '開発中止届の場合には、変更情報ボタン非表示
        If DOC_TYPE = "開発中止届" Then

            ' For 開発中止届 the buttons are hidden and get no click handler.
            For Each cbiBtn As Button In Me.chgInfoButtonList
                cbiBtn.Visible = False
            Next

        Else

            For Each cbiBtn As Button In Me.chgInfoButtonList
                AddHandler cbiBtn.Click, AddressOf ChangeInfo_btn_Click
            Next

        End If


        '最初の変更情報XMLをおとす
        Me.xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        ' Change-info clicks in add mode query xElement, so the template must be loaded before the
        ' form is shown.
        Me.xElement = Me.xDocument.DocumentElement

    End Sub

    ''' <summary>
    ''' Cells 0 to 10 must follow the field order below; cell 1 holds the notifier type as display
    ''' text.
    ''' </summary>
    Public Sub New(ByVal dgvRow As DataGridViewRow, ByVal iRowIndex As Integer)      'データグリッドビューからの修正登録用

        Me.InitializeComponent()
        Me.ADD_FLG = False
        Me.ROW_INDEX = iRowIndex
        Me.btn_Delete.Enabled = True

        Me.iniInputForm()

        Me.tb_順序番号.Text = dgvRow.Cells(0).Value

        With Me.cb_治験届出者の種別
            ' Relies on iniInputForm having added the items first; for example "治験国内管理人" gives
            ' index 2, while empty or unknown text gives 0, the blank item.
            Select Case dgvRow.Cells(1).Value
                Case "治験依頼者"
                    .SelectedIndex = 1
                Case "治験国内管理人"
                    .SelectedIndex = 2
                Case Else
                    .SelectedIndex = 0
            End Select
        End With

        Me.tb_届出者の名称.Text = dgvRow.Cells(2).Value
        Me.tb_代表者の氏名.Text = dgvRow.Cells(3).Value
        Me.tb_所在地1.Text = dgvRow.Cells(4).Value
        Me.tb_所在地2.Text = dgvRow.Cells(5).Value
        Me.tb_業者コード.Text = dgvRow.Cells(6).Value
        Me.tb_担当者の氏名.Text = dgvRow.Cells(7).Value
        Me.tb_担当者の所属.Text = dgvRow.Cells(8).Value
        Me.tb_電話番号.Text = dgvRow.Cells(9).Value
        Me.tb_FAX番号.Text = dgvRow.Cells(10).Value

        common.getChgInfoBtnList(Me.chgInfoButtonList, Me)

        '開発中止届の場合は非表示
        If DOC_TYPE = "開発中止届" Then

            For Each cbiBtn As Button In Me.chgInfoButtonList
                cbiBtn.Visible = False
            Next

        Else

            For Each cbiBtn As Button In Me.chgInfoButtonList
                AddHandler cbiBtn.Click, AddressOf ChangeInfo_btn_Click
            Next

            ' Edit mode colors the buttons at once from existing history; add mode colors them
            ' only after a change-info dialog returns OK.
            Me.chgBtnColor()

        End If


    End Sub


#End Region

#Region "フォーム初期化処理"
    'フォーム項目の初期値設定
    Private Sub iniInputForm()

        With Me.tb_順序番号
            ' TagInfo entries give the length limit via KEY_LIMIT and, in save and delete, the
            ' XPath via KEY_XPATH.
            .MaxLength = TagInfo.Tag_治験届出者に関する情報_順序番号(TagInfo.KEY_LIMIT)
            ' The sequence number and business code both accept digits only, through the shared
            ' KeyPress handler.
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With

        With Me.cb_治験届出者の種別
            ' The blank item at index 0 stands for "not selected" and is saved as empty text.
            .Items.Add("")
            .Items.Add("治験依頼者")
            .Items.Add("治験国内管理人")
        End With

        Me.tb_届出者の名称.MaxLength = TagInfo.Tag_治験届出者に関する情報_届出者の名称(TagInfo.KEY_LIMIT)
        Me.tb_代表者の氏名.MaxLength = TagInfo.Tag_治験届出者に関する情報_届出者の代表者の氏名(TagInfo.KEY_LIMIT)
        Me.tb_所在地1.MaxLength = TagInfo.Tag_治験届出者に関する情報_所在地１(TagInfo.KEY_LIMIT)
        Me.tb_所在地2.MaxLength = TagInfo.Tag_治験届出者に関する情報_所在地２(TagInfo.KEY_LIMIT)

        With Me.tb_業者コード
            .MaxLength = TagInfo.Tag_治験届出者に関する情報_業者コード(TagInfo.KEY_LIMIT)
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
        End With

        Me.tb_担当者の氏名.MaxLength = TagInfo.Tag_治験届出者に関する情報_担当者の氏名(TagInfo.KEY_LIMIT)
        Me.tb_担当者の所属.MaxLength = TagInfo.Tag_治験届出者に関する情報_担当者の所属(TagInfo.KEY_LIMIT)
        Me.tb_電話番号.MaxLength = TagInfo.Tag_治験届出者に関する情報_電話番号(TagInfo.KEY_LIMIT)
        Me.tb_FAX番号.MaxLength = TagInfo.Tag_治験届出者に関する情報_ＦＡＸ番号(TagInfo.KEY_LIMIT)

    End Sub


    '変更履歴がある場合にフォーム上の変更情報ボタンの色を変える処理
    Private Sub chgBtnColor()

        If Me.ADD_FLG Then
            ' -1 is passed in add mode because the template holds a single entry rather than an
            ' indexed row.
            common.setChangeInfoBtnColor(DirectCast(Me.xElement.SelectSingleNode(Me.MY_XPATH), XmlElement), Me.chgInfoButtonList, -1)
        Else
            common.setChangeInfoBtnColor(DirectCast(XML_DATA.SelectSingleNode(Me.MY_XPATH), XmlElement), Me.chgInfoButtonList, Me.ROW_INDEX)
        End If

    End Sub

#End Region


    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        ' Add mode writes into the template and then imports it; edit mode rewrites the
        ' ROW_INDEX-th match of each field in XML_DATA through setXmlTextData.
        If Me.ADD_FLG Then

            '新規追加
            Dim parentElement As XmlElement = DirectCast(XML_DATA.SelectSingleNode(Me.MY_XPATH), XmlElement)
            With Me.xElement
                ' Each field element is located by its KEY_XPATH in the template, and the control
                ' text is appended as a child text node created by the template's own document.
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_順序番号(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_順序番号.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_治験届出者の種別(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.cb_治験届出者の種別.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_届出者の名称(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_届出者の名称.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_届出者の代表者の氏名(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_代表者の氏名.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_所在地１(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_所在地1.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_所在地２(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_所在地2.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_業者コード(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_業者コード.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_担当者の氏名(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_担当者の氏名.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_担当者の所属(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_担当者の所属.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_電話番号(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_電話番号.Text))
                .SelectSingleNode(TagInfo.Tag_治験届出者に関する情報_ＦＡＸ番号(TagInfo.KEY_XPATH)).AppendChild(Me.xDocument.CreateTextNode(Me.tb_FAX番号.Text))
            End With

            '結果をインポート
            Dim bufferElementParent As XmlElement = DirectCast(Me.xElement.SelectSingleNode(Me.MY_XPATH), XmlElement)
            For Each loopNode As XmlElement In bufferElementParent.ChildNodes
                ' VARIABLELABEL stays in the template; only the data elements are copied into
                ' XML_DATA.
                If loopNode.Name <> "VARIABLELABEL" Then
                    ' Copies are appended under the first INFOPERSONFILLNOTE match in XML_DATA.
                    parentElement.AppendChild(XML_DATA.ImportNode(loopNode, True))
                End If
            Next
        Else

            '既存データの修正
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_順序番号(TagInfo.KEY_XPATH), Me.tb_順序番号.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_治験届出者の種別(TagInfo.KEY_XPATH), Me.cb_治験届出者の種別.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_届出者の名称(TagInfo.KEY_XPATH), Me.tb_届出者の名称.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_届出者の代表者の氏名(TagInfo.KEY_XPATH), Me.tb_代表者の氏名.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_所在地１(TagInfo.KEY_XPATH), Me.tb_所在地1.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_所在地２(TagInfo.KEY_XPATH), Me.tb_所在地2.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_業者コード(TagInfo.KEY_XPATH), Me.tb_業者コード.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_担当者の氏名(TagInfo.KEY_XPATH), Me.tb_担当者の氏名.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_担当者の所属(TagInfo.KEY_XPATH), Me.tb_担当者の所属.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_電話番号(TagInfo.KEY_XPATH), Me.tb_電話番号.Text, Me.ROW_INDEX)
            setXmlTextData(TagInfo.Tag_治験届出者に関する情報_ＦＡＸ番号(TagInfo.KEY_XPATH), Me.tb_FAX番号.Text, Me.ROW_INDEX)

        End If

        ' OK tells the caller that XML_DATA has changed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub


    '変更情報ボタンクリック時の処理
    Private Sub ChangeInfo_btn_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ChgInfoForm As Fm92_ChangeInfo
        ' The button's Tag names the field element whose change history is edited.
        Dim sPropName As String = DirectCast(sender, Button).Tag
        Dim changeInfoElement As XmlElement
        Dim changeInfoDoc As XmlDocument

        '既存データの修正の場合、VARIABLELABELノードがあることを必ず確認してから呼び出すこと

        If Me.ADD_FLG Then '新規追加の場合

            ' Add mode has a single entry, so the first match in the template is used.
            changeInfoElement = DirectCast(Me.xElement.SelectSingleNode(MY_XPATH & "/" & sPropName), XmlElement)
            changeInfoDoc = Me.xDocument

        Else '既存データを修正する場合

            ' For example, ROW_INDEX 2 takes the third matching element in XML_DATA.
            changeInfoElement = DirectCast(XML_DATA.SelectNodes(MY_XPATH & "/" & sPropName)(Me.ROW_INDEX), XmlElement)
            changeInfoDoc = XML_DATA

        End If

        ' The owning document is passed along with the element, and it differs between the two
        ' modes.
        ChgInfoForm = New Fm92_ChangeInfo(changeInfoElement, changeInfoDoc)
        ChgInfoForm.StartPosition = FormStartPosition.CenterScreen
        If ChgInfoForm.ShowDialog = DialogResult.OK Then
            ' Runs only when the change-info dialog reports OK, so cancelled edits leave the
            ' colors unchanged.
            Call chgBtnColor()
        End If

    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        ' The default button is No (Button2), so pressing Enter does not delete.
        Dim rtn As DialogResult = MessageBox.Show("この項目を削除してよろしいでしょうか？" & vbCrLf & _
                                          "削除するともとには戻せません", _
                                          "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If rtn = Windows.Forms.DialogResult.Yes Then
            ' Each call removes the ROW_INDEX-th node matching the field path.
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_順序番号(TagInfo.KEY_XPATH), Me.ROW_INDEX)
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_治験届出者の種別(TagInfo.KEY_XPATH), Me.ROW_INDEX)
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_届出者の名称(TagInfo.KEY_XPATH), Me.ROW_INDEX)
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_届出者の代表者の氏名(TagInfo.KEY_XPATH), Me.ROW_INDEX)
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_所在地１(TagInfo.KEY_XPATH), Me.ROW_INDEX)
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_所在地２(TagInfo.KEY_XPATH), Me.ROW_INDEX)
            delXmlTextLoop(TagInfo.Tag_治験届出者に関する情報_業者コード(TagInfo.KEY_XPATH), Me.ROW_INDEX)

            '下位の情報も削除
            delXmlTextLoop("//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE/INFOPERSONASSIGNNOTE", Me.ROW_INDEX)

            ' Setting DialogResult on a modal form closes it; answering No leaves the form open
            ' and the data unchanged.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closes without setting DialogResult to OK, so no XML is written from here.
        Me.Close()
    End Sub

End Class
