''' <summary>
''' Shows and edits the change information held on one XML element: the STATUS attribute and the
''' CHANGEDATE and CHANGEREASON child elements. The constructor reads the current values into the
''' controls. Save checks the inputs and writes them back into the same element object. Delete sets
''' STATUS to NONE and removes both children. The element is held by reference, so the caller's
''' document changes directly, and DialogResult.OK tells the caller that the element was modified.
''' </summary>
Public Class Fm92_ChangeInfo

    Private xChgElement As Xml.XmlElement

    ''' <summary>
    ''' Kept only so that new children are created by the document that owns xChgElement; a node
    ''' made by a different document cannot be inserted under it.
    ''' </summary>
    Private xRootDocument As Xml.XmlDocument

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New(ByVal xElement As Xml.XmlElement, ByVal xDocument As Xml.XmlDocument)

        Me.InitializeComponent()
        xChgElement = xElement
        xRootDocument = xDocument

        '一覧の表示
        Dim sChangeStatus As String = xElement.GetAttribute("STATUS")
        Dim sChangeDate As String = String.Empty
        Dim sChangeReason As String = String.Empty
        With xElement

            If .SelectSingleNode("./CHANGEDATE") IsNot Nothing Then
                sChangeDate = .SelectSingleNode("./CHANGEDATE").InnerText
            End If
            If .SelectSingleNode("./CHANGEREASON") IsNot Nothing Then
                sChangeReason = .SelectSingleNode("./CHANGEREASON").InnerText
            End If
        End With

        ' SERIALNO1 and SERIALNO2 elements offer only APPEND and DELETE, while every other element
        ' offers only UPDATE. A stored status that the list does not offer selects nothing and
        ' turns the combo red, so the user can see the mismatch. NONE or any unknown value selects
        ' nothing and keeps the normal colour.
        If xElement.Name = "SERIALNO1" Or xElement.Name = "SERIALNO2" Then
            Me.cb_変更区分.Items.Add("追加(APPEND)")
            Me.cb_変更区分.Items.Add("削除(DELETE)")
            Select Case sChangeStatus
                Case "UPDATE"
                    Me.cb_変更区分.BackColor = System.Drawing.Color.Red
                Case "APPEND"
                    ' The index follows the order in which the items were added, so 0 is APPEND
                    ' and 1 is DELETE.
                    Me.cb_変更区分.SelectedIndex = 0
                Case "DELETE"
                    Me.cb_変更区分.SelectedIndex = 1
            End Select

        Else
            Me.cb_変更区分.Items.Add("変更(UPDATE)")
            Select Case sChangeStatus
                Case "UPDATE"
                    Me.cb_変更区分.SelectedIndex = 0
                Case "APPEND"
                    Me.cb_変更区分.BackColor = System.Drawing.Color.Red
                Case "DELETE"
                    Me.cb_変更区分.BackColor = System.Drawing.Color.Red
            End Select
        End If

        For Each sReasonString As String In New SettingOperation().getChangeReason
            Me.cb_変更理由.Items.Add(sReasonString)
        Next

        ' MaxLength 8 together with digits-only key input allows an eight-digit numeric date;
        ' checkDate runs when focus leaves the box.
        With tb_変更日
            .Text = sChangeDate
            .MaxLength = 8
            AddHandler .KeyPress, AddressOf common.InputOnlyNumber
            AddHandler .LostFocus, AddressOf common.checkDate
        End With

        ' The reason is set as free text after the list is filled, so a stored reason that is not
        ' in the settings list is still shown.
        Me.cb_変更理由.Text = sChangeReason

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        ' The checks run in order; the first empty field shows a message and returns before any
        ' XML is touched.
        If Me.cb_変更区分.Text = "" Then
            MsgBox("変更区分を選択してください")
            Exit Sub
        End If

        If Me.tb_変更日.Text = "" Then
            MsgBox("変更日を入力してください")
            Exit Sub
        End If

        If Me.cb_変更理由.Text = "" Then
            MsgBox("変更理由を入力してください")
            Exit Sub
        End If

        'XMLの保存処理
        '変更区分
        Select Case Me.cb_変更区分.Text
            Case "変更(UPDATE)"
                xChgElement.SetAttribute("STATUS", "UPDATE")
            Case "追加(APPEND)"
                xChgElement.SetAttribute("STATUS", "APPEND")
            Case "削除(DELETE)"
                xChgElement.SetAttribute("STATUS", "DELETE")
        End Select


        '変更日ノードがない場合は作成
        If xChgElement.SelectSingleNode("./CHANGEDATE") Is Nothing Then
            Dim posNode As Xml.XmlNode = xChgElement.SelectSingleNode("./VARIABLELABEL")
            Dim xChgDate As Xml.XmlElement = xRootDocument.CreateElement("CHANGEDATE")
            xChgDate.InnerText = Me.tb_変更日.Text
            xChgElement.InsertAfter(xChgDate, posNode)
        Else
            xChgElement.SelectSingleNode("./CHANGEDATE").InnerText = Me.tb_変更日.Text
        End If

        '変更理由ノードがない場合は作成
        If xChgElement.SelectSingleNode("./CHANGEREASON") Is Nothing Then
            ' This must run after the date block, which guarantees that CHANGEDATE exists, so the
            ' reason is always placed directly after the date.
            Dim posNode As Xml.XmlNode = xChgElement.SelectSingleNode("./CHANGEDATE")
            Dim xChgReason As Xml.XmlElement = xRootDocument.CreateElement("CHANGEREASON")
            xChgReason.InnerText = Me.cb_変更理由.Text
            xChgElement.InsertAfter(xChgReason, posNode)
        Else
            xChgElement.SelectSingleNode("./CHANGEREASON").InnerText = Me.cb_変更理由.Text
        End If

        '呼び出しもとへokを返す
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        ' Button2 (No) is the default, so pressing Enter does not delete.
        Dim result As DialogResult = MessageBox.Show("変更情報を削除してよろしいでしょうか？" & vbCrLf _
                                                     & "変更日タグと変更理由タグは削除され、変更区分はNONEとなります", _
        "質問", _
        MessageBoxButtons.YesNo, _
        MessageBoxIcon.Exclamation, _
        MessageBoxDefaultButton.Button2)

        Select Case result
            ' Only Yes changes the element; No leaves both the XML and the dialog as they were.
            Case Windows.Forms.DialogResult.Yes
                'はいをクリックしたときの処理
                '変更区分の書き込み
                xChgElement.SetAttribute("STATUS", "NONE")
                '変更情報ノードを削除
                If xChgElement.SelectSingleNode("./CHANGEDATE") IsNot Nothing Then
                    xChgElement.RemoveChild(xChgElement.SelectSingleNode("./CHANGEDATE"))
                End If
                If xChgElement.SelectSingleNode("./CHANGEREASON") IsNot Nothing Then
                    xChgElement.RemoveChild(xChgElement.SelectSingleNode("./CHANGEREASON"))
                End If
                'okを返す
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select

    End Sub

    ''' <summary>
    ''' Closes without writing anything to the element.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
