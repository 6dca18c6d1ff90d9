''' <summary>
''' Builds a modal input dialog for one row of a repeating group of XML fields. A row is the Nth
''' occurrence of each field element under a group node of the global XML_DATA. createInputForm
''' reads the template resource at MY_XPATH and adds a label, a TextBox or ComboBox, and a
''' change-info button for each field, stacked 32 pixels apart. One constructor stages an empty row
''' in a private template copy; the other fills the controls from a grid row and edits the
''' ROW_INDEX-th occurrences in place. Save, delete and change-info all find their XML through each
''' control's Tag, which holds the field element name.
''' </summary>
Public Class Fm07_99_LoopInputForm

    ''' <summary>
    ''' XPath of the repeating group; also the key into Tag_LoopList and the path into the template.
    ''' </summary>
    Private MY_XPATH As String = String.Empty

    ''' <summary>
    ''' True for a new row; decides whether save, change-info and button colouring work on the
    ''' staged template copy or on XML_DATA.
    ''' </summary>
    Private ADD_FLG As Boolean = False

    ''' <summary>
    ''' Group node in XML_DATA chosen by the constructors; rows are read from it and written under
    ''' it.
    ''' </summary>
    Private xRoot As Xml.XmlElement

    ''' <summary>
    ''' Which occurrence of each field element the edited row is; set only in edit mode.
    ''' </summary>
    Private ROW_INDEX As Integer

    ''' <summary>
    ''' Add mode only: a private copy of the template whose field elements collect the new values
    ''' before they are imported into xRoot.
    ''' </summary>
    Private xDocument As New Xml.XmlDocument
    Private xElement As Xml.XmlElement

    ''' <summary>
    ''' Change-info buttons gathered after the form is built; used both for wiring clicks and for
    ''' colouring.
    ''' </summary>
    Private chgInfoButtonList As New List(Of Button)

    ''' <summary>
    ''' 医療機関情報追加用前設定ロード
    ''' </summary>
    ''' <param name="myXpath"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal iMedicalIndex As Integer, ByVal myXpath As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        MY_XPATH = myXpath
        ADD_FLG = True
        ' Takes the iMedicalIndex-th match of MY_XPATH, so the index is zero-based within that
        ' match list.
        xRoot = XML_DATA.SelectNodes(MY_XPATH)(iMedicalIndex)

        ' A new row has nothing in XML_DATA to delete yet.
        btn_Delete.Enabled = False
        xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        ' xElement is set only here, so in edit mode it stays Nothing and every use of it is
        ' guarded by ADD_FLG.
        xElement = xDocument.DocumentElement.SelectSingleNode(MY_XPATH)

        createInputForm()

        ' Runs after createInputForm so the generated change-info buttons are already on the form
        ' when the list is gathered.
        getChgInfoBtnList(chgInfoButtonList, Me)
        For Each myChgInfoBtn As Button In chgInfoButtonList
            AddHandler myChgInfoBtn.Click, AddressOf ChangeInfo_btn_Click
        Next
    End Sub

    ''' <summary>
    ''' Replaced by the generated NUMMEDICALSCHOOL box when the group has that field; the search
    ''' button hands it to the search dialog.
    ''' </summary>
    Private tbNumMedical As New TextBox

    Private Sub createInputForm()

        ' This is a separate template load, shadowing the field of the same name, so building the
        ' layout never touches the copy that save writes into.
        Dim xDocument As New Xml.XmlDocument
        xDocument.LoadXml(My.Resources.XML_TEMPLATE)
        Dim xTemplateRoot As Xml.XmlElement = xDocument.DocumentElement
        ' Rows are counted from 1; row n sits 32*n pixels below the designer controls Label1,
        ' tb_順序番号 and Button1, which act as row 0.
        Dim cnt As Integer = 1
        Dim Lbl_Name As String = String.Empty

        Dim myTagList As List(Of String()) = Tag_LoopList.Item(MY_XPATH)
        For Each xObject In xTemplateRoot.SelectSingleNode(MY_XPATH).ChildNodes
            If TypeOf xObject Is Xml.XmlElement Then
                Dim xChild As Xml.XmlElement = xObject
                Select Case xChild.Name
                    Case "VARIABLELABEL"
                        Lbl_Name = xChild.InnerText
                    ' Serial number elements get no generated row and bind to the existing box
                    ' instead; if both appear, the later element's name stays in its Tag.
                    Case "SERIALNO1", "SERIALNO2"
                        With Me.tb_順序番号
                            .Tag = xChild.Name
                            .MaxLength = 3
                            AddHandler .KeyPress, AddressOf InputOnlyNumber
                        End With

                    Case Else
                        ' For example, with cnt 2 the second field sits 64 pixels below the row-0
                        ' controls.
                        Dim yPos As Integer = 32 * cnt
                        Dim myLabel As New Label
                        With myLabel
                            .Text = xChild.SelectSingleNode("./VARIABLELABEL").InnerText
                            .AutoSize = True
                            .Location = New Point(Label1.Location.X, Label1.Location.Y + yPos)
                            .Anchor = Label1.Anchor
                        End With

                        Me.GroupBox1.Controls.Add(myLabel)


                        ' Widens the form by the overlap. For example, a label at X 10 that is 120
                        ' wide ends at 130; with the box at X 100 the form grows by 30.
                        If myLabel.Location.X + myLabel.Width > tb_順序番号.Location.X Then
                            Me.Width = Me.Width + ((myLabel.Location.X + myLabel.Width) - tb_順序番号.Location.X)
                        End If


                        Dim myTagInfo() As String
                        ' Every field element needs an entry in Tag_LoopList. The last matching
                        ' entry wins.
                        For Each strInfo() As String In myTagList
                            If strInfo(KEY_TAG) = xChild.Name Then
                                myTagInfo = strInfo
                            End If
                        Next

                        ' None and Num produce a TextBox, while Combo and ComboInput produce a
                        ' ComboBox; any other type gets only the label and the change-info button.
                        Select Case myTagInfo(KEY_TYPE)
                            Case "None", "Num"
                                Dim myTbx As New TextBox
                                With myTbx
                                    .Name = "tb_" & xChild.SelectSingleNode("./VARIABLELABEL").InnerText
                                    .Tag = xChild.Name
                                    .Size = tb_順序番号.Size
                                    .Anchor = tb_順序番号.Anchor
                                    .BorderStyle = tb_順序番号.BorderStyle
                                    .TextAlign = tb_順序番号.TextAlign
                                    .Multiline = tb_順序番号.Multiline
                                    .Location = New Point(tb_順序番号.Location.X, tb_順序番号.Location.Y + yPos)
                                    ' CInt throws if the limit entry is not numeric.
                                    .MaxLength = CInt(myTagInfo(KEY_LIMIT))

                                    If myTagInfo(KEY_TYPE) = "Num" Then
                                        AddHandler .KeyPress, AddressOf InputOnlyNumber
                                    End If
                                End With
                                Me.GroupBox1.Controls.Add(myTbx)

                                ' This field shares its row with a narrower box and a search
                                ' button placed 50 pixels left of Button1's column.
                                If xChild.Name = "NUMMEDICALSCHOOL" Then
                                    myTbx.Width -= 50

                                    Dim btnSearch As New Button
                                    With btnSearch
                                        .Text = "検索"
                                        .Anchor = Button1.Anchor
                                        .TabStop = Button1.TabStop
                                        .Height = Button1.Height
                                        .Width = 45
                                        .BackColor = Button1.BackColor
                                        .Location = New Point(Button1.Location.X - 50, Button1.Location.Y + yPos)
                                    End With
                                    AddHandler btnSearch.Click, AddressOf findButton_Click
                                    Me.GroupBox1.Controls.Add(btnSearch)

                                    tbNumMedical = myTbx
                                End If

                            Case "Combo", "ComboInput"
                                '   コンボボックス表示項目作成
                                Dim myCbx As New ComboBox
                                With myCbx
                                    .Name = "cb_" & xChild.SelectSingleNode("./VARIABLELABEL").InnerText
                                    .Tag = xChild.Name
                                    .Size = tb_順序番号.Size
                                    .Anchor = tb_順序番号.Anchor
                                    .Location = New Point(tb_順序番号.Location.X, tb_順序番号.Location.Y + yPos)
                                    .MaxLength = CInt(myTagInfo(KEY_LIMIT))

                                    ' Combo restricts input to the listed items; ComboInput also
                                    ' accepts typed text.
                                    If myTagInfo(KEY_TYPE) = "Combo" Then
                                        .DropDownStyle = ComboBoxStyle.DropDownList
                                    ElseIf myTagInfo(KEY_TYPE) = "ComboInput" Then
                                        .DropDownStyle = ComboBoxStyle.DropDown
                                    End If

                                    ' Tag_ComboData must hold an entry for this element name, or
                                    ' Item throws.
                                    For Each txtDat As String In Tag_ComboData.Item(xChild.Name)
                                        .Items.Add(txtDat)
                                    Next
                                End With
                                Me.GroupBox1.Controls.Add(myCbx)
                        End Select

                        '   変更情報ボタン作成
                        Dim myChgBtn As New Button
                        With myChgBtn
                            .Text = Button1.Text
                            ' The Tag ties the button to its field element so ChangeInfo_btn_Click
                            ' can locate the XML node.
                            .Tag = xChild.Name
                            .Anchor = Button1.Anchor
                            .TabStop = Button1.TabStop
                            .Size = Button1.Size
                            .BackColor = Button1.BackColor
                            .Location = New Point(Button1.Location.X, Button1.Location.Y + yPos)
                        End With
                        Me.GroupBox1.Controls.Add(myChgBtn)
                        cnt += 1

                End Select
            End If
        Next

        ' After n fields cnt is n+1, so three fields grow the form and the group box by 96 pixels.
        Me.Height = Me.Height + (32 * (cnt - 1))
        Me.Text = Lbl_Name
        Me.GroupBox1.Height = Me.GroupBox1.Height + (32 * (cnt - 1))
        Me.GroupBox1.Text = Lbl_Name

        ' Equal minimum and maximum sizes lock the computed size so the user cannot resize the
        ' dialog.
        Me.MinimumSize = Me.Size
        Me.MaximumSize = Me.Size

    End Sub

    ''' <summary>
    ''' コンストラクタ(修正用)
    ''' </summary>
    ''' <param name="dgvRow"></param>
    ''' <param name="iRowIndex"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dgvRow As DataGridViewRow, ByVal iRowIndex As Integer, ByVal iMedicalIndex As Integer, ByVal myXpath As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        MY_XPATH = myXpath

        ' Same group lookup as in add mode.
        xRoot = XML_DATA.SelectNodes(MY_XPATH)(iMedicalIndex)
        ADD_FLG = False
        ROW_INDEX = iRowIndex

        btn_Delete.Enabled = True

        createInputForm()

        ' Cells are consumed one per TextBox or ComboBox, in GroupBox1.Controls order, so the
        ' grid's column order must match that control order.
        Dim i As Integer = 0
        For Each myobject In GroupBox1.Controls
            If TypeOf myobject Is TextBox Then
                CType(myobject, TextBox).Text = CStr(dgvRow.Cells(i).Value)
                i += 1
            ElseIf TypeOf myobject Is ComboBox Then
                If CType(myobject, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                    CType(myobject, ComboBox).Text = CStr(dgvRow.Cells(i).Value)
                    i += 1
                Else
                    CType(myobject, ComboBox).Text = CStr(dgvRow.Cells(i).Value)
                    i += 1
                End If
            End If
        Next

        getChgInfoBtnList(chgInfoButtonList, Me)
        For Each myChgInfoBtn As Button In chgInfoButtonList
            AddHandler myChgInfoBtn.Click, AddressOf ChangeInfo_btn_Click
        Next

        ' Colours the buttons for the loaded row; this needs the list gathered just above.
        chgBtnColor()

    End Sub

    Private Sub chgBtnColor()
        If ADD_FLG Then
            ' Add mode passes the staged template element with -1 as the row; edit mode passes the
            ' group node and the edited row.
            common.setChangeInfoBtnColor(xElement, chgInfoButtonList, -1)
        Else
            common.setChangeInfoBtnColor(xRoot, chgInfoButtonList, ROW_INDEX)
        End If

    End Sub

    ''' <summary>
    ''' 登録ボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If ADD_FLG Then

            For Each myobject In GroupBox1.Controls
                If TypeOf myobject Is TextBox Then
                    Dim wkTextbox As TextBox = myobject
                    ' Appends the typed text to the template's field element, which is expected to
                    ' appear once in the template copy.
                    xElement.SelectSingleNode("./" & wkTextbox.Tag).AppendChild(xDocument.CreateTextNode(wkTextbox.Text))
                    wkTextbox = Nothing
                ElseIf TypeOf myobject Is ComboBox Then
                    Dim wkCombobox As ComboBox = myobject
                    xElement.SelectSingleNode("./" & wkCombobox.Tag).AppendChild(xDocument.CreateTextNode(wkCombobox.Text))
                    wkCombobox = Nothing
                End If
            Next

            ' ImportNode deep-copies each field into XML_DATA, because nodes from the template
            ' document cannot be appended there directly; the label element is skipped. Appending
            ' places the new row after the existing ones, so its index equals the previous
            ' occurrence count.
            For Each xChild As Xml.XmlElement In xElement.ChildNodes
                If xChild.Name <> "VARIABLELABEL" Then
                    xRoot.AppendChild(XML_DATA.ImportNode(xChild, True))
                End If
            Next

        Else

            For Each myobject In GroupBox1.Controls
                If TypeOf myobject Is TextBox Then
                    Dim ctlTextbox As TextBox = myobject
                    ' Overwrites the ROW_INDEX-th occurrence of this field through setXmlTextData.
                    setXmlTextData(xRoot.SelectNodes("./" & ctlTextbox.Tag)(ROW_INDEX), ctlTextbox.Text)
                    ctlTextbox = Nothing
                ElseIf TypeOf myobject Is ComboBox Then
                    Dim ctlCombobox As ComboBox = myobject
                    setXmlTextData(xRoot.SelectNodes("./" & ctlCombobox.Tag)(ROW_INDEX), ctlCombobox.Text)
                    ctlCombobox = Nothing
                End If
            Next


        End If

        ' OK tells the caller that data changed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ChangeInfo_btn_Click(sender As Object, e As System.EventArgs)

        Dim myChgBtn As Button = sender
        ' Relative path to the field element named by the button's Tag.
        Dim wkXpath As String = "./" & CStr(myChgBtn.Tag)

        Dim wkXmlElement As Xml.XmlElement
        Dim wkXmlDocument As Xml.XmlDocument

        ' Add mode edits the staged element, so the change info travels with the row when save
        ' imports it.
        If ADD_FLG Then
            wkXmlElement = xElement.SelectSingleNode(wkXpath)
            wkXmlDocument = xDocument
        Else
            wkXmlElement = xRoot.SelectNodes(wkXpath).Item(ROW_INDEX)
            wkXmlDocument = XML_DATA
        End If

        Dim myForm As New Fm92_ChangeInfo(wkXmlElement, wkXmlDocument)
        myForm.StartPosition = FormStartPosition.CenterScreen
        If myForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Recolours only when the change dialog returns OK.
            chgBtnColor()

        End If


    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As System.EventArgs) Handles btn_Delete.Click


        Dim result As DialogResult = MessageBox.Show("この項目を削除してよろしいでしょうか？" & vbCrLf & "削除するともとには戻せません",
                "質問",
                MessageBoxButtons.YesNo,
                MessageBoxIcon.Exclamation,
                MessageBoxDefaultButton.Button2)

        ' 何が選択されたか調べる
        If result = DialogResult.Yes Then
            '「はい」が選択された時
            Dim lastFlg As Boolean = False

            For Each myobject In GroupBox1.Controls

                ' Removes the ROW_INDEX-th occurrence of every bound field, so the whole row
                ' disappears.
                If (TypeOf myobject Is TextBox) Or (TypeOf myobject Is ComboBox) Then

                    Dim wkTag As String = String.Empty
                    If TypeOf myobject Is TextBox Then
                        wkTag = CType(myobject, TextBox).Tag
                    ElseIf TypeOf myobject Is ComboBox Then
                        wkTag = CType(myobject, ComboBox).Tag
                    End If

                    Dim xChildList As Xml.XmlNodeList = xRoot.SelectNodes("./" & wkTag)
                    Dim removeXElement As Xml.XmlElement = xChildList.Item(ROW_INDEX)

                    ' A field with a single occurrence is kept and flagged, so the group always
                    ' keeps at least one row.
                    If xChildList.Count = 1 Then
                        lastFlg = True
                    Else
                        xRoot.RemoveChild(removeXElement)
                    End If

                End If

            Next

            If lastFlg Then
                MsgBox("最後の1件は削除できません。" & vbCrLf & _
                       "テキストを削除してください。")
            Else
                ' Setting DialogResult on the modal dialog closes it and reports OK; on the
                ' last-row path the dialog stays open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If

    End Sub

    Private Sub findButton_Click(sender As Object, e As EventArgs)

        If Not TypeOf sender Is Button Then Exit Sub
        ' The search dialog receives the box itself, so it can write a chosen value straight into
        ' it.
        Dim myForm As New Fm93_FindNumMedicalSchool(tbNumMedical)
        myForm.StartPosition = FormStartPosition.CenterScreen
        myForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' 閉じるボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Closes without setting DialogResult, so the caller sees Cancel.
        Me.Close()
    End Sub

End Class
