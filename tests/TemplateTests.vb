Imports R = 治験計画届作成ツール.My.Resources

Public Class TemplateTests

    <Fact>
    Public Sub EveryTagInfoXPathSelectsANodeInTheTemplate()
        NewAppData() ' Globals fills the loop groups, as the program does.
        Dim doc As New XmlDocument
        doc.LoadXml(R.XML_TEMPLATE)
        Dim paths As New List(Of String)
        ' Each public String() field named Tag_ contributes the XPath held at index KEY_XPATH; the
        ' loop groups then add their own key paths and each member field's path.
        For Each f As Reflection.FieldInfo In GetType(TagInfo).GetFields().Where(Function(x) x.Name.StartsWith("Tag_") AndAlso x.FieldType Is GetType(String()))
            paths.Add(CType(f.GetValue(Nothing), String())(TagInfo.KEY_XPATH))
        Next
        For Each group As KeyValuePair(Of String, List(Of String())) In TagInfo.Tag_LoopList
            paths.Add(group.Key)
            paths.AddRange(group.Value.Select(Function(field) field(TagInfo.KEY_XPATH)))
        Next
        ' The count guard stops the test from passing when reflection finds no fields; filtering
        ' to the missing paths makes a failure show exactly which ones select nothing.
        Assert.True(paths.Count > 150)
        Assert.Empty(paths.Where(Function(p) doc.SelectSingleNode(p) Is Nothing))
    End Sub

End Class
