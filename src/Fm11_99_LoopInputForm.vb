' Lets the user add or edit one entry of a repeating XML group found at a given XPath.
' createInputForm builds a label, an input and optionally a change-info button for each child
' element of that path in the XML template, and it stores each element's name in the control's
' Tag. In add mode, the values and change info go into a private copy of the template, and Save
' imports the filled children under XML_DATA. In edit mode, values are written straight into
' XML_DATA at ROW_INDEX through ClinXml. Both constructors must call createInputForm before they
' load values or gather the change-info buttons.
Imports System.Xml

Public Class Fm11_99_LoopInputForm

    ''' <summary>
    ''' XPath of the repeating group, applied both to the template copy and to XML_DATA.
    ''' </summary>
    Private MY_XPATH As String = String.Empty
    ''' <summary>
    ''' Chooses between add mode and edit mode in every handler below.
    ''' </summary>
    Private ADD_FLG As Boolean = False
    ''' <summary>
    ''' Set only by the edit constructor; it selects which of the matching nodes in XML_DATA this
    ''' form edits.
    ''' </summary>
    Private ROW_INDEX As Integer

    ''' <summary>
    ''' Scratch copy of the template, used only in add mode, so that an unsaved entry can collect
    ''' values and change info before Save imports it.
    ''' </summary>
    Private xDocument As New XmlDocument
    Private xElement As XmlElement

    Private chgInfoButtonList As New List(Of Button)

    Public Sub New(ByVal myXpath As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ADD_FLG = True
        ' Delete is disabled because the new entry does not exist in XML_DATA yet.
        btn_Delete.Enabled = False
        MY_XPATH = myXpath

        xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        xElement = xDocument.DocumentElement

        '入力フォーム作成
        createInputForm()

        '文書設定情報ボタンリスト作成
        common.getChgInfoBtnList(chgInfoButtonList, Me)

        '文書情報ボタンイベント設定
        For Each iButton As Button In chgInfoButtonList
            ' The list is gathered after createInputForm, so the buttons that method adds already
            ' exist when the list is built.
            AddHandler iButton.Click, AddressOf ChangeInfo_btn_Click
        Next
    End Sub


    ''' <summary>
    ''' Edit mode: dgvRow supplies the current values and iRowIndex picks the matching occurrence in
    ''' XML_DATA.
    ''' </summary>
    Public Sub New(ByVal dgvRow As DataGridViewRow, ByVal iRowIndex As Integer, ByVal myXpath As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ADD_FLG = False
        ROW_INDEX = iRowIndex
        btn_Delete.Enabled = True
        MY_XPATH = myXpath

        '入力フォーム作成
        createInputForm()

        'データ設定
        Dim i As Integer = 0
        ' Values are assigned by position, so the i-th TextBox or ComboBox in GroupBox1.Controls,
        ' designer controls included, gets cell i. The grid's column order must therefore match
        ' the order of the control collection.
        For Each iObj As Object In GroupBox1.Controls
            If TypeOf iObj Is TextBox Then
                CType(iObj, TextBox).Text = dgvRow.Cells(i).Value
                i += 1
            ElseIf TypeOf iObj Is ComboBox Then
                With CType(iObj, ComboBox)
                    ' Both branches set Text the same way whatever the drop-down style.
                    If .DropDownStyle = ComboBoxStyle.DropDown Then
                        .Text = dgvRow.Cells(i).Value
                        i += 1
                    Else
                        .Text = dgvRow.Cells(i).Value
                        i += 1
                    End If
                End With
            End If
        Next

        '文書設定情報ボタンリスト作成
        common.getChgInfoBtnList(chgInfoButtonList, Me)

        '文書情報ボタンイベント設定
        For Each iButton As Button In chgInfoButtonList
            AddHandler iButton.Click, AddressOf ChangeInfo_btn_Click
        Next

        ' Only edit mode colors the buttons at construction; add mode starts from the unfilled
        ' template.
        chgBtnColor()

    End Sub
    ''' <summary>
    ''' Label1, tb_順序番号 and Button1 act as the row-0 templates. Each generated row copies their
    ''' layout and sits 32 px lower per row.
    ''' </summary>
    Private Sub createInputForm()
        Dim input_doc As New XmlDocument
        input_doc.LoadXml(My.Resources.XML_TEMPLATE)
        Dim input_node As XmlElement = input_doc.DocumentElement
        ' Starts at 1 so the first generated row sits 32 px below the designer row. After the
        ' loop, i - 1 is the number of generated rows.
        Dim i As Integer = 1 'フォームの項目の個数
        Dim iName As String = String.Empty

        Dim dataList As List(Of String()) = TagInfo.Tag_LoopList(MY_XPATH)
        ' Items are created in the template's child order. If MY_XPATH is absent from the
        ' template, SelectSingleNode returns Nothing and this line fails.
        For Each iXmlNode As Object In input_node.SelectSingleNode(MY_XPATH).ChildNodes
            If TypeOf iXmlNode Is XmlElement Then
                Dim iNode As XmlElement = CType(iXmlNode, XmlElement)
                Dim data() As String
                Select Case iNode.Name
                    Case "APPLICABLEORNOT"
                        Continue For
                    Case "VARIABLELABEL"
                        ' The group's own label becomes the form and group box title.
                        iName = iNode.InnerText
                    ' The serial number reuses the designer text box, limited to three digits. Its
                    ' Tag makes Save write it back; if both serial elements exist, the later one
                    ' keeps the Tag.
                    Case "SERIALNO1", "SERIALNO2"
                        With tb_順序番号
                            .Tag = iNode.Name
                            .MaxLength = 3
                            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
                        End With
                        If (DOC_TYPE = "開発中止届") Then
                            Button1.Visible = False
                        End If
                    Case Else
                        ' Example: the second generated row has i = 2, so posY = 64.
                        Dim posY As Integer = 32 * i
                        Dim newLbl As New Label
                        With newLbl
                            .Text = iNode.SelectSingleNode("./VARIABLELABEL").InnerText
                            .AutoSize = True
                            .Location = New Point(Label1.Location.X, Label1.Location.Y + posY)
                            .Anchor = Label1.Anchor
                        End With

                        GroupBox1.Controls.Add(newLbl)

                        ' Widens the form by the overlap so a long label never runs under the
                        ' input column.
                        If (newLbl.Location.X + newLbl.Width > tb_順序番号.Location.X) Then
                            Me.Width += (newLbl.Location.X + newLbl.Width) - tb_順序番号.Location.X
                        End If

                        ' If several entries match, the last one wins. If none matches, data stays
                        ' Nothing and data(TagInfo.KEY_TYPE) fails.
                        For Each iData As String() In dataList
                            If (iData(TagInfo.KEY_TAG) = iNode.Name) Then
                                data = iData
                            End If
                        Next

                        ' None and Num create a TextBox, Combo and ComboInput create a ComboBox.
                        ' Any other type code adds no input, although the label and button are
                        ' still added.
                        Select Case data(TagInfo.KEY_TYPE)
                            Case "None", "Num"
                                Dim newTbx As New TextBox
                                With newTbx
                                    .Name = "tb_" & iNode.SelectSingleNode("./VARIABLELABEL").InnerText
                                    .Tag = iNode.Name
                                    .Size = tb_順序番号.Size
                                    .Anchor = tb_順序番号.Anchor
                                    .BorderStyle = tb_順序番号.BorderStyle
                                    .TextAlign = tb_順序番号.TextAlign
                                    .Multiline = tb_順序番号.Multiline
                                    .Location = New Point(tb_順序番号.Location.X, tb_順序番号.Location.Y + posY)
                                    ' KEY_LIMIT must hold integer text, otherwise CInt throws.
                                    .MaxLength = CInt(data(TagInfo.KEY_LIMIT))

                                    If (data(TagInfo.KEY_TYPE) = "Num") Then
                                        AddHandler .KeyPress, AddressOf common.InputOnlyNumber
                                    End If
                                End With
                                GroupBox1.Controls.Add(newTbx)

                            Case "Combo", "ComboInput"
                                Dim newCmb As New ComboBox
                                With newCmb
                                    .Name = "cb_" & iNode.SelectSingleNode("./VARIABLELABEL").InnerText
                                    .Tag = iNode.Name
                                    .Size = tb_順序番号.Size
                                    .Anchor = tb_順序番号.Anchor
                                    .Location = New Point(tb_順序番号.Location.X, tb_順序番号.Location.Y + posY)
                                    .MaxLength = CInt(data(TagInfo.KEY_LIMIT))

                                    If (data(TagInfo.KEY_TYPE) = "Combo") Then
                                        ' DropDownList limits the choice to the loaded items,
                                        ' while DropDown also accepts free text.
                                        .DropDownStyle = ComboBoxStyle.DropDownList
                                    ElseIf (data(TagInfo.KEY_TYPE) = "ComboInput") Then
                                        .DropDownStyle = ComboBoxStyle.DropDown
                                    End If

                                    For Each cmbStr As String In TagInfo.Tag_ComboData(iNode.Name)
                                        .Items.Add(cmbStr)
                                    Next

                                End With
                                GroupBox1.Controls.Add(newCmb)
                        End Select

                        ' Every row except NAMEDOC gets its own change-info button, and its Tag
                        ' names the element that ChangeInfo_btn_Click opens. For NAMEDOC, the
                        ' designer Button1 is hidden instead.
                        If (DOC_TYPE <> "開発中止届") Then
                            Select Case iNode.Name
                                Case "NAMEDOC"

                                    Button1.Visible = False

                                Case Else

                                    Dim newBtn As New Button
                                    With newBtn
                                        .Text = Button1.Text
                                        .Tag = iNode.Name
                                        .Anchor = Button1.Anchor
                                        .TabStop = Button1.TabStop
                                        .Size = Button1.Size
                                        .BackColor = Button1.BackColor
                                        .Location = New Point(Button1.Location.X, Button1.Location.Y + posY)
                                    End With
                                    GroupBox1.Controls.Add(newBtn)

                            End Select
                        End If

                        i += 1
                End Select
            End If
        Next

        ' Example: three generated rows leave i = 4, so the form and group box each grow by 96 px.
        Me.Height += 32 * (i - 1)
        Me.Text = iName
        GroupBox1.Height += 32 * (i - 1)
        GroupBox1.Text = iName

        ' Equal minimum and maximum sizes stop the user from resizing the generated layout.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size
    End Sub

    Private Sub chgBtnColor()
        If (ADD_FLG) Then
            ' Add mode colors from the scratch node with row index -1; edit mode uses the stored
            ' occurrence in XML_DATA.
            common.setChangeInfoBtnColor(CType(xElement.SelectSingleNode(MY_XPATH), XmlElement), chgInfoButtonList, -1)
        Else
            common.setChangeInfoBtnColor(CType(XML_DATA.SelectSingleNode(MY_XPATH), XmlElement), chgInfoButtonList, ROW_INDEX)
        End If
    End Sub

    'Save Click
    Private Sub btn_Save_Click(sender As System.Object, e As System.EventArgs) Handles btn_Save.Click
        If (ADD_FLG) Then
            Dim updateElement As XmlElement = CType(XML_DATA.SelectSingleNode(MY_XPATH), XmlElement)
            Dim newElement As XmlElement = CType(xElement.SelectSingleNode(MY_XPATH), XmlElement)

            '分岐しないコントロール
            For Each iObj As Object In GroupBox1.Controls
                If TypeOf iObj Is TextBox Then
                    With CType(iObj, TextBox)
                        ' Each value is appended as a text node to the template element named by
                        ' the control's Tag.
                        newElement.SelectSingleNode("./" & .Tag).AppendChild(xDocument.CreateTextNode(.Text))
                    End With
                ElseIf TypeOf iObj Is ComboBox Then
                    With CType(iObj, ComboBox)
                        newElement.SelectSingleNode("./" & .Tag).AppendChild(xDocument.CreateTextNode(.Text))
                    End With
                End If
            Next

            'XmlDataに追加
            Dim iElement As XmlElement
            ' Every child is copied, including elements with no input on the form, so change info
            ' entered through ChangeInfo_btn_Click travels with the entry.
            For Each iChldNode As Object In newElement.ChildNodes
                iElement = CType(iChldNode, XmlElement)
                Select Case iElement.Name
                    Case "VARIABLELABEL"
                        Continue For
                    Case "APPLICABLEORNOT"
                        Continue For
                    Case Else
                        ' ImportNode with deep = True copies the subtree into XML_DATA, because
                        ' nodes owned by xDocument cannot be appended to another document
                        ' directly.
                        updateElement.AppendChild(XML_DATA.ImportNode(iElement, True))
                End Select

            Next
        Else
            For Each iObj As Object In GroupBox1.Controls
                If TypeOf iObj Is TextBox Then
                    With CType(iObj, TextBox)
                        ' Each value is written at MY_XPATH/Tag for the occurrence ROW_INDEX.
                        ClinXml.setXmlTextData(MY_XPATH & "/" & .Tag, .Text, ROW_INDEX)
                    End With
                ElseIf TypeOf iObj Is ComboBox Then
                    With CType(iObj, ComboBox)
                        ClinXml.setXmlTextData(MY_XPATH & "/" & .Tag, .Text, ROW_INDEX)
                    End With
                End If
            Next
        End If

        ' OK tells the caller that the data changed.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub


    'Change Click
    Private Sub ChangeInfo_btn_Click(sender As Object, e As System.EventArgs)

        ' The button's Tag holds the element name set in createInputForm.
        Dim iTagName As String = DirectCast(sender, Button).Tag
        Dim changeInfoNode As XmlElement
        Dim changeInfoDoc As XmlDocument

        If (ADD_FLG) Then
            changeInfoNode = CType(xElement.SelectSingleNode(MY_XPATH & "/" & iTagName), XmlElement)
            changeInfoDoc = xDocument
        Else
            ' Takes the ROW_INDEX-th element among all matches, which keeps the change info
            ' aligned with the grid row being edited.
            changeInfoNode = CType(XML_DATA.SelectNodes(MY_XPATH & "/" & iTagName)(ROW_INDEX), XmlElement)
            changeInfoDoc = XML_DATA
        End If

        ' The form receives both the node and the document that owns it, either the scratch copy
        ' or XML_DATA.
        Dim changeInfoForm As New Fm92_ChangeInfo(changeInfoNode, changeInfoDoc)

        changeInfoForm.StartPosition = FormStartPosition.CenterScreen
        If (changeInfoForm.ShowDialog = DialogResult.OK) Then
            ' Colors are refreshed only when the change-info form confirms.
            chgBtnColor()
        End If

    End Sub


    'btn_Delete_Click
    Private Sub btn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        ' MessageBoxDefaultButton.Button2 makes No the default answer.
        Dim result As DialogResult = MessageBox.Show("この項目を削除してよろしいでしょうか？" & _
                         Chr(13) & Chr(10) & "削除するともとには戻せません", _
                         "質問", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

        If (result = DialogResult.Yes) Then
            Dim lastFlg As Boolean = False

            For Each iObj As Object In GroupBox1.Controls
                If TypeOf iObj Is TextBox Then
                    With CType(iObj, TextBox)
                        ' lastFlg is overwritten on every pass, so only the result for the last
                        ' TextBox or ComboBox visited decides the message below.
                        lastFlg = ClinXml.delXmlTextLoop(MY_XPATH & "/" & .Tag, ROW_INDEX)
                    End With
                ElseIf TypeOf iObj Is ComboBox Then
                    With CType(iObj, ComboBox)
                        lastFlg = ClinXml.delXmlTextLoop(MY_XPATH & "/" & .Tag, ROW_INDEX)
                    End With
                End If
            Next

            If (lastFlg) Then
                MsgBox("最後の1件は削除できません。" & vbCrLf & "テキストを削除してください。")
            Else
                ' Setting DialogResult closes the modal form and signals the caller to refresh.
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    'btn_Close_Click
    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        ' Closing without setting DialogResult returns Cancel to ShowDialog, so the caller sees no
        ' change.
        Me.Close()
    End Sub

End Class
