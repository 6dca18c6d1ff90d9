' Looks up a university number from its name and writes it into the caller's text box. The
' constructor reads a tab-separated file: column 0 is the number and column 1 is the name. It keys
' the entries by name, so a repeated name keeps its last number. Typing in or selecting from the
' name combo updates the number, and Save copies that number into the parent box.
Imports System.IO

Public Class Fm93_FindNumMedicalSchool

    Private dicNumMedical As New Dictionary(Of String, String)
    Private tbNumMedical As New TextBox

    Sub New(ByVal parentTextBox As TextBox)

        InitializeComponent()
        ' The caller's box is kept so that Save can write into it directly.
        tbNumMedical = parentTextBox

        '大学番号リスト読み込み
        Using s As New StreamReader(Path.Combine(PATH_APP, PATH_NUMMEDICALSCHOOL), False)
            While s.Peek() >= 0
                Dim sLine() As String = Split(s.ReadLine(), vbTab)
                dicNumMedical(sLine(1)) = sLine(0)
            End While
        End Using

        '大学番号コンボボックスへの値挿入
        For Each strUniv As KeyValuePair(Of String, String) In dicNumMedical
            Me.cb_大学名.Items.Add(strUniv.Key)
        Next

    End Sub

    Private Sub findNumMedical()

        Dim key As String = Me.cb_大学名.Text

        If dicNumMedical.ContainsKey(key) Then
            Me.tb_大学番号.Text = dicNumMedical.Item(key)
        Else
            Me.tb_大学番号.Text = ""
        End If

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        tbNumMedical.Text = Me.tb_大学番号.Text
        Me.Close()

    End Sub

    ''' <summary>
    ''' KeyPress fires before the typed character reaches Text, so the lookup uses the text without
    ''' the latest key.
    ''' </summary>
    Private Sub cb_大学名_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cb_大学名.KeyPress

        Me.findNumMedical()

    End Sub

    Private Sub cb_大学名_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_大学名.SelectedIndexChanged

        Me.findNumMedical()

    End Sub

End Class
