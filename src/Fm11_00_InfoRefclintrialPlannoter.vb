''' <summary>
''' Form listing, in a grid, the XML entries found at MY_XPATH, filled at construction; the save
''' button calls ClinXml.saveClinXML and then closes, while the close button only closes.
''' </summary>
Public Class Fm11_00_InfoRefclintrialPlannoter

    ''' <summary>
    ''' XPath passed to common.loadLoopInfo to pick which repeated section the grid shows.
    ''' </summary>
    Private MY_XPATH As String = "//CLINTRIALPLANNOTE/INFOREFCLINTRIALPLANNOTER"

    ''' <summary>
    ''' loadLoopInfo must run after InitializeComponent, which creates the grid and button it
    ''' receives.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        common.loadLoopInfo(MY_XPATH, dgv_参照する治験届出情報, btn_Add_InfoRefclintrialPlannoter)

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ClinXml.saveClinXML()
        Me.Close()
        Return
    End Sub
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
        Return
    End Sub

End Class
