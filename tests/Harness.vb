Imports System.Reflection

''' <summary>
''' Test helpers: a temporary app-data folder holding a copy of the shipped data/, and a watcher
''' that answers the message boxes and modal forms the program opens.
''' </summary>
Public Module Harness

    ''' <summary>
    ''' Points 治験計画届作成ツール.Globals.PATH_APP at a new temporary folder holding a copy of data/ and returns it.
    ''' </summary>
    Public Function NewAppData() As String
        Dim dir As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(dir, "data"))
        For Each f As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(f, Path.Combine(dir, "data", Path.GetFileName(f)))
        Next
        治験計画届作成ツール.Globals.PATH_APP = dir
        Return dir
    End Function

    Public Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "clin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Shows the form as the user sees it and clicks the button.</summary>
    Public Sub Click(ByVal btn As Button)
        Dim f As Form = btn.FindForm()
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        btn.PerformClick()
    End Sub

    ''' <summary>Runs a click handler of a form that is not shown, such as Fm01_TOP, whose Load
    ''' holds the licence check.</summary>
    Public Sub Raise(ByVal item As Object)
        item.GetType().GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
    End Sub

    ''' <summary>Writes an executable shell script.</summary>
    Public Function Script(ByVal file As String, ByVal body As String) As String
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & body & vbLf)
        Process.Start("chmod", "+x " & file).WaitForExit()
        Return file
    End Function

    Public Function WaitFor(ByVal file As String) As String
        For i As Integer = 1 To 100
            If IO.File.Exists(file) AndAlso IO.File.ReadAllText(file).EndsWith(vbLf) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>Double-clicks a grid row as the user does.</summary>
    Public Sub DoubleClick(ByVal grid As DataGridView, ByVal row As Integer)
        Dim f As Form = grid.FindForm()
        If Not f.Visible Then f.Show()
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>The 変更情報 button whose Tag names the element.</summary>
    Public Function ChangeButton(ByVal f As Form, ByVal tag As String) As Button
        Return AllControls(f).OfType(Of Button).First(Function(b) b.Text = "変更情報" AndAlso CStr(b.Tag) = tag)
    End Function

    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Function Rows(ByVal grid As DataGridView) As String()()
        If Not grid.FindForm().Visible Then grid.FindForm().Show()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToArray()).ToArray()
    End Function

    ''' <summary>Finds a control by name anywhere inside the parent.</summary>
    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).First(), T)
    End Function

    Public Function Load(ByVal xmlPath As String) As XmlDocument
        Dim doc As New XmlDocument
        doc.Load(xmlPath)
        Return doc
    End Function

    ''' <summary>Makes a new 治験届 file from the template as 新規 does, and loads it into XML_DATA.</summary>
    Public Function NewNotice(Optional ByVal template As String = Nothing) As String
        Dim file As String = Path.Combine(NewFolder(), "n.xml")
        治験計画届作成ツール.Globals.PATH_SAVE_XML = file
        Data.LoadXml(If(template, Global.治験計画届作成ツール.My.Resources.XML_TEMPLATE))
        ClinXml.saveClinXML()
        治験計画届作成ツール.Globals.DOC_TYPE = If(template Is Nothing, "治験届", "開発中止届")
        Return file
    End Function

    Public ReadOnly Property Data As XmlDocument
        Get
            Return 治験計画届作成ツール.Globals.XML_DATA
        End Get
    End Property

    ''' <summary>Gives a repeating group one more entry, a copy of all it holds but its label.</summary>
    Public Sub AddEntry(ByVal group As XmlNode)
        For Each child As XmlNode In group.SelectNodes("*[not(self::VARIABLELABEL)]").Cast(Of XmlNode).ToList()
            group.AppendChild(child.CloneNode(True))
        Next
    End Sub

    Public Function Text(ByVal xpath As String, Optional ByVal index As Integer = 0) As String
        Dim n As XmlNode = Data.SelectNodes(xpath)(index)
        Return If(n?.SelectSingleNode("./text()")?.Value, "")
    End Function
End Module

''' <summary>
''' While alive, answers each message box (recording its text) and hands each modal form to the
''' handler queued for its type. A modal form with no handler is closed and recorded as unexpected.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Unexpected As New List(Of String)
    ''' <summary>Answers for the message boxes in turn; Yes when none is left.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly handlers As New Dictionary(Of Type, Queue(Of Action(Of Form)))
    Private ReadOnly seen As New Dictionary(Of Form, DateTime)
    Private WithEvents timer As New Timer With {.Interval = 40}

    Public Sub New(ParamArray answers() As DialogResult)
        For Each a As DialogResult In answers
            Me.Answers.Enqueue(a)
        Next
        timer.Start()
    End Sub

    Public Function [On](Of T As Form)(ByVal handler As Action(Of T)) As Dialogs
        If Not handlers.ContainsKey(GetType(T)) Then handlers(GetType(T)) = New Queue(Of Action(Of Form))
        handlers(GetType(T)).Enqueue(Sub(f) handler(CType(f, T)))
        Return Me
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If seen.ContainsKey(f) AndAlso f.Modal AndAlso DateTime.Now - seen(f) > TimeSpan.FromSeconds(20) Then
                ' A dialog the handler left open would hang the test: close it and fail.
                If failure Is Nothing Then failure = New Exception(f.GetType().Name & " was left open")
                f.Close()
            End If
            If seen.ContainsKey(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
            seen(f) = DateTime.Now
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
            ElseIf handlers.ContainsKey(f.GetType()) AndAlso handlers(f.GetType()).Count > 0 Then
                ' Run from the message loop, not inside the tick: a tick does not fire again while
                ' it runs, so the dialogs that the handler opens would never be answered.
                Dim handler As Action(Of Form) = handlers(f.GetType()).Dequeue()
                Dim target As Form = f
                f.BeginInvoke(New MethodInvoker(Sub() Run(handler, target)))
            Else
                Unexpected.Add(f.GetType().Name)
                f.Close()
            End If
        Next
    End Sub

    Private failure As Exception

    Private Sub Run(ByVal handler As Action(Of Form), ByVal f As Form)
        Try
            handler(f)
        Catch ex As Exception
            If failure Is Nothing Then failure = ex
            If Not f.IsDisposed Then f.Close()
        End Try
    End Sub

    ' Stops answering, and rethrows the first failure of a handler.
    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
        If failure IsNot Nothing Then Throw New Exception("dialog handler failed", failure)
    End Sub
End Class
