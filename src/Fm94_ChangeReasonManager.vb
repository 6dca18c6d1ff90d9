''' <summary>
''' Lets the user view, add and delete change reasons kept by a SettingOperation instance. The list
''' box always mirrors that store: every add or delete goes to settingXmlOpe first, and renewListBox
''' then rebuilds the list from getChangeReason. Because of this, a list index also identifies a
''' stored reason, and the delete handler relies on that. Adding rejects empty text and entries
''' already in the list. Deleting asks for confirmation first.
''' </summary>
Public Class Fm94_ChangeReasonManager
    '-------------------------------------------------------------------------------
    '　クラス変数宣言
    '-------------------------------------------------------------------------------
    Private settingXmlOpe As New SettingOperation

    '-------------------------------------------------------------------------------
    '　機能: コンストラクタ
    '　引数: なし
    '　戻値: なし
    '-------------------------------------------------------------------------------
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        renewListBox()
    End Sub

    'リストボックスの中身を最新化
    Private Sub renewListBox()
        ' Clear first so that each rebuild replaces the items rather than appending a second copy
        ' of the stored reasons.
        lb_変更理由一覧.Items.Clear()
        For Each tmp As String In settingXmlOpe.getChangeReason()
            lb_変更理由一覧.Items.Add(tmp)
        Next
    End Sub

    'リストボックスに追加するボタンを押した時のイベント
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim change_reason As String = tb_追加変更理由.Text
        ' -1 passed as the start index makes FindStringExact search the whole list from the top;
        ' it returns -1 when there is no match.
        Dim reason_num As Integer = -1
        If change_reason = "" Then
            MsgBox("追加する変更理由を入力してください")
        Else
            ' Clear the old selection so that, on a duplicate, only the matching entry ends up
            ' highlighted.
            lb_変更理由一覧.ClearSelected()

            reason_num = lb_変更理由一覧.FindStringExact(change_reason, reason_num)
            If reason_num <> -1 Then
                ' Highlight the existing entry so the user can see which registered reason matches
                ' the input.
                lb_変更理由一覧.SetSelected(reason_num, True)
                MsgBox("入力された変更理由は既に登録されています")
            Else
                settingXmlOpe.addChangeReason(change_reason)
                renewListBox()
                ' Clear the input and return focus to it so another reason can be typed right
                ' away.
                tb_追加変更理由.Text = ""
                tb_追加変更理由.Focus()
            End If
        End If
    End Sub

    'リストボックスの中身を変更確定ボタンを押した時のイベント
    Private Sub btn_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the selected index, which is -1 when nothing is selected.
        MsgBox(lb_変更理由一覧.SelectedIndex)
    End Sub


    'リストボックス中の変更理由を削除するボタンを押した時のイベント
    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click
        If lb_変更理由一覧.SelectedIndex = -1 Then
            MsgBox("削除する変更理由を選択してください")
        Else
            Dim str As String = "以下の変更理由を削除してよろしいでしょうか？" & vbCrLf & vbCrLf & _
                lb_変更理由一覧.Items(lb_変更理由一覧.SelectedIndex).ToString
            ' Button2 (No) is the default, so pressing Enter on the dialog does not delete.
            Dim result As DialogResult = MessageBox.Show(str, _
                "確認", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button2)
            ' The list index is passed straight to delClassReason's store because renewListBox
            ' fills the list in the same order the store returns.
            If result = DialogResult.Yes Then
                '「はい」が選択された時
                settingXmlOpe.delChangeReason(lb_変更理由一覧.SelectedIndex)
                renewListBox()
            End If

        End If
    End Sub

    'このフォームを閉じる
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
