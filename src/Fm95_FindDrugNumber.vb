''' <summary>
''' Picker for a drug classification number with three levels. The constructor reads a tab-separated
''' file of code and name pairs. It sorts each entry into a list by code length (1, 2 or 3
''' characters) and fills only lb_1. Picking an entry at one level shows its code and name in the
''' labels and fills the next list with entries that share its leading characters. Save copies the
''' displayed code into the caller's text box and closes the form.
''' </summary>
Public Class Fm95_FindDrugNumber
    Dim DRUG_NUMBER_1 As New List(Of String)
    Dim DRUG_NUMBER_2 As New List(Of String)
    Dim DRUG_NUMBER_3 As New List(Of String)
    ''' <summary>
    ''' Replaced in the constructor by the caller's text box, which Save writes to.
    ''' </summary>
    Dim tbDrugNumber As New System.Windows.Forms.TextBox

    Sub New(ByVal parentTextBox As TextBox)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        tbDrugNumber = parentTextBox
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Using sr As New System.IO.StreamReader(System.IO.Path.Combine(PATH_APP, _
                                                                       PATH_DRUGNUMBER), False)
            ' Peek returns -1 at end of file, so the loop reads every line.
            Do While sr.Peek() >= 0
                ' Field 0 is the code and field 1 the name. For example, the line "12<TAB>Name"
                ' becomes "12 - Name" in DRUG_NUMBER_2.
                Dim tmp() As String = Split(sr.ReadLine, vbTab)

                ' Lines whose code length is not 1, 2 or 3 fall through every case and are
                ' dropped.
                Select Case tmp(0).Length
                    Case Is = 1
                        DRUG_NUMBER_1.Add(tmp(0) & " - " & tmp(1))
                    Case Is = 2
                        DRUG_NUMBER_2.Add(tmp(0) & " - " & tmp(1))
                    Case Is = 3
                        DRUG_NUMBER_3.Add(tmp(0) & " - " & tmp(1))
                End Select
            Loop
        End Using
        ' Entries start with their code, so sorting the strings orders each list by code.
        DRUG_NUMBER_1.Sort()
        DRUG_NUMBER_2.Sort()
        DRUG_NUMBER_3.Sort()

        For Each temp As String In DRUG_NUMBER_1
            lb_1.Items.Add(temp)
        Next

    End Sub

    '選択した分類番号を呼び出し元に挿入してこのフォームを閉じる
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' The label holds the code from the most recent selection at any level.
        tbDrugNumber.Text = lbl_分類番号.Text
        Me.Close()
    End Sub

    'リスト1の値が変わった時のイベント
    Private Sub lb_1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_1.SelectedIndexChanged
        If Not (TypeOf sender Is System.Windows.Forms.ListBox) Then Return

        lb_2.Items.Clear()
        lb_3.Items.Clear()

        ' Splitting "12 - Name" on " - " gives "12" and "Name".
        Dim tmp() As String = Split(CType(sender, ListBox).Text, " - ")
        lbl_分類番号.Text = tmp(0)
        lbl_分類名.Text = tmp(1)

        For Each temp As String In DRUG_NUMBER_2
            ' temp(0) is the entry's first character. For example, selecting "1" lists "11 - …"
            ' and "12 - …".
            If tmp(0) = temp(0) Then
                lb_2.Items.Add(temp)
            End If
        Next
    End Sub

    'リスト2の値が変わった時のイベント
    Private Sub lb_2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_2.SelectedIndexChanged
        If Not (TypeOf sender Is System.Windows.Forms.ListBox) Then Return

        lb_3.Items.Clear()

        Dim tmp() As String = Split(CType(sender, ListBox).Text, " - ")
        lbl_分類番号.Text = tmp(0)
        lbl_分類名.Text = tmp(1)

        For Each temp As String In DRUG_NUMBER_3
            ' Matches the first two characters. For example, selecting "12" lists "121 - …" and
            ' "122 - …".
            If tmp(0)(0) = temp(0) AndAlso tmp(0)(1) = temp(1) Then
                lb_3.Items.Add(temp)
            End If
        Next
    End Sub

    'リスト3の値が変わった時のイベント
    Private Sub lb_3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lb_3.SelectedIndexChanged
        If Not (TypeOf sender Is System.Windows.Forms.ListBox) Then Return

        ' The deepest level has no list below it, so it only updates the labels.
        Dim tmp() As String = Split(CType(sender, ListBox).Text, " - ")
        lbl_分類番号.Text = tmp(0)
        lbl_分類名.Text = tmp(1)
    End Sub
End Class
