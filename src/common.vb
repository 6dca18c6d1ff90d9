Imports System.Xml
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
''' <summary>
''' Shared helpers for the input forms: binding repeating XML sections to grids, wiring their
''' handlers, colouring change-info buttons, checking input and DES file encryption.
''' </summary>
Public Class common

    ''' <summary>
    ''' DataGridに行を追加する前に追加ボタンの活性を判定する
    ''' </summary>
    ''' <param name="myDgv">判定を行うデータグリッドビュー</param>
    ''' <returns>追加ボタンの活性判定</returns>
    ''' <remarks>追加行が1行のままで一度も値を挿入していない場合、追加ボタンを非活性とする</remarks>
    Public Shared Function judgeDgvBtnEnabled(ByVal myDgv As DataGridView) As Boolean
        ' The add button is disabled in one case only: the grid has exactly one row and every cell
        ' in it is empty; with zero rows or two or more rows the result stays True. For example, a
        ' single row holding "", "" gives False, while "", "A" gives True.
        Dim result As Boolean = True
        With myDgv
            If .RowCount = 1 Then
                Dim hasOneValue = False

                For Each cell As DataGridViewCell In myDgv.Rows(0).Cells
                    If cell.Value <> "" Then
                        hasOneValue = True
                        Exit For
                    End If
                Next
                result = hasOneValue
            End If
        End With
        Return result
    End Function


    ''' <summary>
    ''' DataGridの行を追加した後に変更情報ムーブボタンの色を設定する
    ''' </summary>
    ''' <param name="ParentElement">取得したい要素の親要素のXmlElement</param>
    ''' <param name="chgInfoBtnList">該当のフォーム内にある変更情報ボタン List<Button></param>
    ''' <param name="rowIndex">取得したい要素のList index(Ex:List.Item(index))</param>
    ''' <remarks>List型の○○.item(○)で取得する要素を前提としておりますので、</remarks>
    Public Shared Sub setChangeInfoBtnColor(ByVal ParentElement As XmlElement,
                                            ByVal chgInfoBtnList As List(Of Button),
                                            Optional ByVal rowIndex As Integer = -1)

        Dim xpath As String = String.Empty
        Dim xElement As XmlElement

        For Each btn As Button In chgInfoBtnList
            ' Each button's Tag holds an XPath relative to ParentElement; with the default
            ' rowIndex of -1 the first matching element is used, otherwise the rowIndex-th element
            ' among the repeated matches.
            xpath = CStr(btn.Tag)
            If rowIndex = -1 Then
                xElement = DirectCast(ParentElement.SelectSingleNode("./" & xpath), XmlElement)
            Else
                xElement = DirectCast(ParentElement.SelectNodes("./" & xpath).Item(rowIndex), XmlElement)
            End If

            ' GetAttribute returns an empty string when STATUS is absent, so such an element also
            ' gets the highlight colour; a Tag path that matches nothing leaves xElement as
            ' Nothing and GetAttribute then throws.
            If Not xElement.GetAttribute("STATUS") = "NONE" Then
                btn.BackColor = Globals.COLOR_BTN_CHANGEINFO
            Else
                btn.BackColor = Globals.COLOR_BTN_DEFAULT
            End If
        Next

    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first and appends to the caller's list every button whose
    ''' caption contains 変更情報; the list is not cleared, so calling twice with the same list adds
    ''' each button twice.
    ''' </summary>
    Public Shared Sub getChgInfoBtnList(ByRef btnList As List(Of Button), ByVal cParent As Control)
        For Each cCont As Control In cParent.Controls
            If cCont.HasChildren Then
                getChgInfoBtnList(btnList, cCont)
            End If

            If TypeOf cCont Is Button Then
                Dim tempBtn As Button = CType(cCont, Button)
                If Not tempBtn.Text = "" Then
                    If 0 <= tempBtn.Text.IndexOf("変更情報") Then
                        btnList.Add(tempBtn)
                    End If
                End If
                tempBtn = Nothing
            End If
        Next
    End Sub


    ''' <summary>
    ''' 指定したコントロール配下内すべてのコントロールを配列に格納する
    ''' </summary>
    Public Shared Function GetAllControls(ByVal top As Control) As Control()
        Dim allControls As New ArrayList()

        ' Pre-order traversal: each control is followed by all of its descendants, so the result
        ' covers every nesting level; the click handlers scan it to find the grid or button
        ' sharing a Tag.
        For Each ctrl As Control In top.Controls
            allControls.Add(ctrl)
            allControls.AddRange(GetAllControls(ctrl))
        Next

        Return DirectCast(allControls.ToArray(GetType(Control)), Control())
    End Function

    ''' <summary>
    ''' コントロールの親のForm コントロールを返す
    ''' </summary>
    Public Shared Function getParentForm(ByVal cont As Control) As Control
        ' The control passed in is never tested itself, only its ancestors; if no ancestor is a
        ' Form the chain reaches Nothing and the next recursive call throws NullReferenceException
        ' on cont.Parent.
        Dim pCont As Control = cont.Parent
        If TypeOf (pCont) Is Form Then
        Else
            pCont = getParentForm(pCont)
        End If
        Return pCont
    End Function

    ''' <summary>
    ''' 入力制限の設定
    ''' </summary>
    Public Shared Sub setInputLimit()
    End Sub

    ''' <summary>
    ''' テキストボックスに対して数値入力のみを実行する
    ''' </summary>
    ''' <remarks>KeyPress イベント</remarks>
    Public Shared Sub InputOnlyNumber(sender As Object, e As KeyPressEventArgs)
        ' For example '7' and Backspace pass through, while 'a', '-', '.' and control characters
        ' such as Enter are swallowed.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            '0～9と、バックスペースで無い場合は、イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty box is accepted; otherwise the text must be exactly eight digits forming a real
    ''' calendar date, so a well-formed string with an impossible month or day also fails. The fixed
    ''' en-US culture keeps parsing independent of the user's regional settings. On failure focus
    ''' returns to the box, but the event is not cancelled.
    ''' </summary>
    Public Shared Sub checkDate(sender As Object, e As EventArgs)
        If Not TypeOf (sender) Is TextBox Then
            Exit Sub
        End If

        Dim tbx As TextBox = CType(sender, TextBox)
        Dim dateTxt As String = tbx.Text

        If Not dateTxt = "" Then
            Dim tempDate As Date
            If Not Date.TryParseExact(dateTxt, "yyyyMMdd", New Globalization.CultureInfo("en-US"), Globalization.DateTimeStyles.None, tempDate) Then
                MsgBox("yyyyMMdd形式で入力ください")
                tbx.Focus()
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' DataGridViewおよびDataGridViewの下にある追加ボタンの設定を行う
    ''' </summary>
    ''' <param name="parentXpath">DataGridViewの親要素(XMLのXPath)</param>
    ''' <param name="myDGV">設定を行うデータグリッドビュー</param>
    ''' <param name="myBtn">設定を行うDataGridView下のボタン</param>
    Public Shared Sub loadLoopInfo(parentXpath As String, myDGV As DataGridView, myBtn As Button)
        Dim titleList As New List(Of String)

        ' Column titles come from the KEY_LABEL entry of each loop definition for this XPath, in
        ' the order TagInfo returns them; RenewDataGridView later binds grid columns to these
        ' titles by position.
        Dim tagLoopList As List(Of String()) = TagInfo.Tag_LoopList(parentXpath)
        For Each loopCol As String() In tagLoopList
            titleList.Add(loopCol(TagInfo.KEY_LABEL))
        Next

        myDGV.Tag = parentXpath
        myBtn.Tag = parentXpath

        ' Grid and button share the XPath Tag set above, which the handlers use to find each
        ' other's partner; AddHandler adds rather than replaces, so calling loadLoopInfo twice for
        ' the same controls makes one click open the input form twice.
        AddHandler myDGV.CellDoubleClick, AddressOf dgv_CellDoubleClick
        AddHandler myBtn.Click, AddressOf btn_Add_Click

        RenewDataGridView(myDGV, myBtn, titleList)

    End Sub

    ''' <summary>
    ''' 渡されたボタンと、データグリッドビュー、データグリッドビューの行が染められたリストからデータグリッドビューを生成する
    ''' </summary>
    ''' <param name="MyDataGridView">再生成を行うデータグリッドビュー　Tagに親要素を設定している事が前提</param>
    ''' <param name="MyButton">表示するボタン</param>
    ''' <param name="RowsTextList">行のヘッダーテキストが格納されたList</param>
    Public Shared Sub RenewDataGridView(ByVal MyDataGridView As DataGridView,
                                        ByVal MyButton As Button,
                                        ByVal RowsTextList As List(Of String))
        Dim rtn As Boolean

        Dim myXpath As String = CStr(MyDataGridView.Tag)
        Dim dt As New DataTable
        ' With auto-generation off the grid keeps its designer columns; column i is bound to the
        ' i-th title below, so the grid needs at least as many columns as titles or Columns.Item
        ' throws.
        MyDataGridView.AutoGenerateColumns = False

        'タイトル情報を追加
        For Each strRowTitle As String In RowsTextList
            dt.Columns.Add(strRowTitle, GetType(String))
        Next

        Dim xml_data_list As List(Of Dictionary(Of String, String)) = New List(Of Dictionary(Of String, String))
        Dim cnt As Integer = 0
        ' Medical-institution and combination sections repeat, so the index of the entry being
        ' edited is read from the hosting form's Tag, which must convert to Integer; any other
        ' XPath uses entry 0 and leaves cnt at 0.
        If 0 <= myXpath.IndexOf("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT") Then
            cnt = CType(getParentForm(MyDataGridView).Tag, Integer)
            xml_data_list = ClinXml.getXmlTextLoop(myXpath, cnt)
        ElseIf 0 <= myXpath.IndexOf("//CLINTRIALPLANNOTE/INFOCOMBINATION") Then
            cnt = CType(getParentForm(MyDataGridView).Tag, Integer)
            xml_data_list = ClinXml.getXmlTextLoop(myXpath, cnt)
        Else
            xml_data_list = ClinXml.getXmlTextLoop(myXpath, 0)
        End If

        For Each data As Dictionary(Of String, String) In xml_data_list
            Dim strList As List(Of String) = New List(Of String)
            ' Values are placed in columns by position, so the order in which getXmlTextLoop fills
            ' each dictionary must match the title order.
            For Each dic As KeyValuePair(Of String, String) In data
                strList.Add(dic.Value)
            Next

            '追加するtextの数=ループのタグ数
            If strList.Count = dt.Columns.Count Then
                dt.Rows.Add()
                For j As Integer = 0 To strList.Count - 1
                    dt.Rows.Item(dt.Rows.Count - 1).Item(j) = strList.Item(j)
                Next
            End If
        Next

        Dim dataView = New DataView(dt)
        MyDataGridView.DataSource = dataView

        Dim cnt2 As Integer = 0
        For Each strRowTitle As String In RowsTextList
            MyDataGridView.Columns.Item(cnt2).DataPropertyName = strRowTitle
            cnt2 += 1
        Next

        rtn = judgeDgvBtnEnabled(MyDataGridView)
        MyButton.Enabled = rtn

        Dim myXpathString = CStr(MyDataGridView.Tag)

        ' Only the listed sections call ClinXml.setNoValue, passing True exactly when the grid
        ' holds a single all-empty row; the first group uses index 0 and the repeating second
        ' group the form index cnt, while any other XPath makes no call.
        Select Case myXpathString
            Case "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/CHARGEOUTPERSONCLINTRIAL",
                 "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOCOORDINVESTIGATOR",
                 "//CLINTRIALPLANNOTE/INFONOTE/SUMMARYPROTOCOL/INFOCRO",
                 "//CLINTRIALPLANNOTE/INFONOTE/INFOFOREIGNMANUFACTURER"
                ClinXml.setNoValue(myXpathString, Not rtn, 0)
            Case "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOSMOINMEDINST",
                 "//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT/INFOIRB",
                 "//CLINTRIALPLANNOTE/INFOCOMBINATION/COMB_INFONOTE/COMB_INFOFOREIGNMANUFACTURER"
                ClinXml.setNoValue(myXpathString, Not rtn, cnt)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' データグリッドビューのダブルクリックイベント Sender,Eが渡される前提で作成
    ''' </summary>
    Public Shared Sub dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
        'ヘッダークリック時は処理を行わない
        If e.RowIndex = -1 Then Exit Sub
        If Not TypeOf sender Is DataGridView Then Exit Sub

        Dim MyDataGridView As DataGridView = CType(sender, DataGridView)
        Dim myXpath As String = CStr(MyDataGridView.Tag)
        ' inputForm is typed Object, so StartPosition and ShowDialog are bound late at run time;
        ' each form class chosen below must expose them.
        Dim inputForm As Object
        Dim i As Integer

        ' The institution and combination checks match any XPath containing those prefixes, while
        ' the other three need an exact match; anything else opens Fm06_99_LoopInputForm. The
        ' clicked row and its index are passed so the form opens on that record.
        If 0 <= myXpath.IndexOf("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT") Then
            i = CType(getParentForm(MyDataGridView).Tag, Integer)
            inputForm = New Fm07_99_LoopInputForm(MyDataGridView.Rows(e.RowIndex), e.RowIndex, i, myXpath)
        ElseIf myXpath = "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE" Then
            inputForm = New Fm06_01_InfoPersonFillNote(MyDataGridView.Rows(e.RowIndex), e.RowIndex)
        ElseIf myXpath = "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOCOMBEQUIPMENT" Then
            inputForm = New Fm11_99_LoopInputForm(MyDataGridView.Rows(e.RowIndex), e.RowIndex, myXpath)
        ElseIf myXpath = "//CLINTRIALPLANNOTE/INFOREFCLINTRIALPLANNOTER" Then
            inputForm = New Fm11_99_LoopInputForm(MyDataGridView.Rows(e.RowIndex), e.RowIndex, myXpath)
        ElseIf 0 <= myXpath.IndexOf("//CLINTRIALPLANNOTE/INFOCOMBINATION") Then
            i = CType(getParentForm(MyDataGridView).Tag, Integer)
            inputForm = New Fm12_99_LoopInputForm(MyDataGridView.Rows(e.RowIndex), e.RowIndex, i, myXpath)
        Else
            inputForm = New Fm06_99_LoopInputForm(MyDataGridView.Rows(e.RowIndex), e.RowIndex, myXpath)
        End If

        inputForm.StartPosition = FormStartPosition.CenterScreen
        If inputForm.ShowDialog() = DialogResult.OK Then
            Dim titleList As New List(Of String)

            For Each col As DataGridViewColumn In MyDataGridView.Columns
                titleList.Add(col.DataPropertyName)
            Next

            Dim tmpBtn As New Button
            Dim tmpCont As Control = getParentForm(MyDataGridView)
            ' Looks for the add button by its 追加 caption and a Tag equal to the grid's; if several
            ' match the last wins, and if none does an unattached new Button receives the enabled
            ' state.
            For Each ctr As Control In GetAllControls(tmpCont)
                If TypeOf ctr Is Button Then
                    If CType(ctr, Button).Text = "追加" And CType(ctr, Button).Tag = MyDataGridView.Tag Then
                        tmpBtn = CType(ctr, Button)
                    End If
                End If
            Next
            RenewDataGridView(MyDataGridView, tmpBtn, titleList)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors dgv_CellDoubleClick with constructors that take no row, so the chosen form creates a
    ''' new record; on OK it rebuilds the grid whose Tag matches this button's.
    ''' </summary>
    Public Shared Sub btn_Add_Click(sender As Object, e As EventArgs)
        If Not TypeOf sender Is Button Then Exit Sub
        Dim MyButton As Button = CType(sender, Button)

        Dim myXpath As String = CStr(MyButton.Tag)
        Dim inputForm As Object
        Dim i As Integer

        If 0 <= myXpath.IndexOf("//CLINTRIALPLANNOTE/INFOMEDICALINSTITUT/INFOEACHMEDICALINSTITUT") Then
            i = CType(getParentForm(MyButton).Tag, Integer)
            inputForm = New Fm07_99_LoopInputForm(i, myXpath)
        ElseIf myXpath = "//CLINTRIALPLANNOTE/INFONOTE/INFOPERSONFILLNOTE" Then
            inputForm = New Fm06_01_InfoPersonFillNote()
        ElseIf myXpath = "//CLINTRIALPLANNOTE/INFONOTE/INFOOTHERS_PROTOCOL/INFOCOMBEQUIPMENT" Then
            inputForm = New Fm11_99_LoopInputForm(myXpath)
        ElseIf myXpath = "//CLINTRIALPLANNOTE/INFOREFCLINTRIALPLANNOTER" Then
            inputForm = New Fm11_99_LoopInputForm(myXpath)
        ElseIf 0 <= myXpath.IndexOf("//CLINTRIALPLANNOTE/INFOCOMBINATION") Then
            i = CType(getParentForm(MyButton).Tag, Integer)
            inputForm = New Fm12_99_LoopInputForm(i, myXpath)
        Else
            inputForm = New Fm06_99_LoopInputForm(myXpath)
        End If

        inputForm.StartPosition = FormStartPosition.CenterScreen
        If inputForm.ShowDialog() = DialogResult.OK Then
            Dim tmpDGV As New DataGridView

            Dim tmpCont As Control = getParentForm(MyButton)
            For Each ctr As Control In GetAllControls(tmpCont)
                If TypeOf ctr Is DataGridView Then
                    ' The last grid whose Tag equals the button's wins; if none matches, the
                    ' refresh runs against a new grid that sits on no form.
                    If MyButton.Tag = CType(ctr, DataGridView).Tag Then
                        tmpDGV = CType(ctr, DataGridView)
                    End If
                End If
            Next

            Dim titleList As New List(Of String)
            For Each col As DataGridViewColumn In tmpDGV.Columns
                titleList.Add(col.DataPropertyName)
            Next
            RenewDataGridView(tmpDGV, MyButton, titleList)
        End If
    End Sub

    Public Shared Sub EncryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)

        Dim fsInput As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
        Dim fsEncrypted As New FileStream(sOutputFilename, FileMode.Create, FileAccess.Write)
        ' Key and IV are both the ASCII bytes of sKey, so sKey must be eight ASCII characters to
        ' give the eight bytes DES requires; other lengths make the Key assignment throw.
        Dim DES As New DESCryptoServiceProvider

        ' 秘密鍵を設定
        DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
        ' 初期化ベクトルを設定
        DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)

        Dim desencrypt As ICryptoTransform = DES.CreateEncryptor()
        Dim cryptostream As New CryptoStream(fsEncrypted, _
            desencrypt, CryptoStreamMode.Write)

        ' The whole input is read into one array, zero-length for an empty file. With the default
        ' PKCS7 padding the output is rounded up to the next multiple of 8 bytes with at least one
        ' padding byte: 10 bytes become 16, 0 bytes become 8.
        Dim bytearrayinput(fsInput.Length - 1) As Byte
        fsInput.Read(bytearrayinput, 0, bytearrayinput.Length)
        cryptostream.Write(bytearrayinput, 0, bytearrayinput.Length)
        ' Closing the CryptoStream writes the final padded block to fsEncrypted, so it has to come
        ' before the file stream is closed or that last write fails.
        cryptostream.Close()

        fsEncrypted.Close()
        fsInput.Close()
    End Sub


    ' ■ ファイルの複号化関数
    Public Shared Sub DecryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Dim DES As New DESCryptoServiceProvider()
        'A 64 bit key and IV is required for this provider.
        '64ビット(8文字)のキーであること
        DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
        'Set the initialization vector.
        '64ビット(8文字)のキーであること
        DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)
        'Create a FileStream for the encrypted file.
        Dim fsread As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
        'Create a DES decryptor from the DES instance.
        Dim desdencrypt As ICryptoTransform = DES.CreateDecryptor()
        'Create crypto stream set to read and do a 
        'DES decryption transform on incoming bytes.
        Dim cryptostreamDecr As New CryptoStream(fsread, desdencrypt, CryptoStreamMode.Read)

        ' The output file is created or truncated before decryption starts, so a failed run can
        ' leave it empty. Decrypted bytes are decoded by StreamReader as text, UTF-8 unless a
        ' byte-order mark says otherwise, and written by StreamWriter as UTF-8, so the round trip
        ' restores text rather than arbitrary binary content.
        Dim writeStream As New StreamWriter(sOutputFilename)
        Try
            'StreamWriterを使って書き込む
            writeStream.Write(New StreamReader(cryptostreamDecr).ReadToEnd())
            writeStream.Flush()
            writeStream.Close()
            fsread.Close()
        Catch ex As Exception
            writeStream.Flush()
            writeStream.Close()
            fsread.Close()
            ' Any failure, such as a wrong key that makes the padding check fail, is replaced by a
            ' generic exception carrying only this message.
            Throw New Exception("複合化に失敗しました")
        End Try
    End Sub

End Class
