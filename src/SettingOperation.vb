Imports System.IO
Imports System.Xml
Public Class SettingOperation
    ''' <summary>
    ''' Settings document shared by all members: each setter or edit method changes it in memory and
    ''' then writes the whole document back to PATH_SETTING under PATH_APP through saveXML.
    ''' </summary>
    Public setXml As XmlDocument = New XmlDocument

    Public Sub New()
        ' When the file is missing the constructor only shows a message and returns, leaving
        ' setXml empty; every XPath lookup then finds nothing, and the property getters throw
        ' NullReferenceException.
        If File.Exists(Path.Combine(Globals.PATH_APP, Globals.PATH_SETTING)) Then
            setXml.Load(Path.Combine(Globals.PATH_APP, Globals.PATH_SETTING))
        Else
            MsgBox("設定ファイルが存在しません。管理者にご相談ください（リリースモード）" & vbCrLf & Path.Combine(Globals.PATH_APP, Globals.PATH_SETTING))
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' XMLの変更を保存する
    ''' </summary>
    Private Sub saveXML()
        Try
            ' A failed save is reported only by a message box; the change stays in memory and the
            ' caller gets no error.
            setXml.Save(Path.Combine(Globals.PATH_APP, Globals.PATH_SETTING))
        Catch ex As Exception
            MsgBox("保存に失敗しました。もう一度保存してください。")
        End Try
    End Sub

    ''' <summary>
    ''' パスを取得する
    ''' </summary>
    Public Property prCheckerPath As String
        Get
            ' Requires an item element named path under Setting/Checker; if it is absent
            ' SelectSingleNode returns Nothing and both getter and setter throw.
            Return setXml.SelectSingleNode("//Setting/Checker/item[@name='path']").InnerText
        End Get
        Set(value As String)
            setXml.SelectSingleNode("//Setting/Checker/item[@name='path']").InnerText = value
            saveXML()
        End Set
    End Property

    ''' <summary>
    ''' フォルダを取得する
    ''' </summary>
    Public Property prFolderPath As String
        Get
            Return setXml.SelectSingleNode("//Setting/Checker/item[@name='folder']").InnerText
        End Get
        Set(value As String)
            setXml.SelectSingleNode("//Setting/Checker/item[@name='folder']").InnerText = value
            saveXML()
        End Set
    End Property


#Region "変更理由"

    ''' <summary>
    ''' 変更理由のリストを取得する
    ''' </summary>
    Public Function getChangeReason() As List(Of String)
        Dim strList As New List(Of String)

        ' Document order of the item elements defines the indexes; setChangeReason and
        ' delChangeReason select with the same XPath, so an index from this list addresses the
        ' same element there.
        Dim changeReasonList As XmlNodeList = setXml.SelectNodes("//Setting/ChangeReason/item")
        If Not changeReasonList Is Nothing Then
            For Each changeReason As Object In changeReasonList
                If TypeOf changeReason Is XmlElement Then
                    strList.Add(CType(changeReason, XmlElement).InnerText)
                End If
            Next
        End If
        Return strList
    End Function

    ''' <summary>
    ''' 変更理由を追加する
    ''' </summary>
    Public Sub addChangeReason(ByVal addText As String)
        Dim changeReasonChild As XmlElement = setXml.SelectSingleNode("//Setting/ChangeReason")
        Dim newNode As XmlElement = setXml.CreateElement("item")
        newNode.InnerText = addText
        ' The new item goes last, so it takes the highest index in getChangeReason; a missing
        ' ChangeReason element makes this line throw.
        changeReasonChild.AppendChild(newNode)
        saveXML()
    End Sub

    ''' <summary>
    ''' 変更理由を更新する
    ''' </summary>
    Public Sub setChangeReason(ByVal setText As String, ByVal setCnt As Integer)
        ' XmlNodeList.Item returns Nothing for an index out of range, so a bad index changes
        ' nothing and skips the save.
        Dim changeReasonParent As XmlElement = setXml.SelectNodes("//Setting/ChangeReason/item").Item(setCnt)
        If Not changeReasonParent Is Nothing Then
            changeReasonParent.InnerText = setText
            saveXML()
        End If

    End Sub

    ''' <summary>
    ''' 変更理由を削除する
    ''' </summary>
    Public Sub delChangeReason(ByVal delCnt As Integer)
        Dim changeReasonParent As XmlElement = setXml.SelectNodes("//Setting/ChangeReason/item").Item(delCnt)
        If Not changeReasonParent Is Nothing Then
            ' Removal shifts later indexes down by one: deleting index 1 of three items turns the
            ' old index 2 into 1.
            changeReasonParent.ParentNode.RemoveChild(changeReasonParent)
            saveXML()
        End If
    End Sub

#End Region


End Class
