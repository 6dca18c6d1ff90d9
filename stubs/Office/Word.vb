' Stand-in for Microsoft.Office.Interop.Word: Word is not on this machine. It holds only the
' members Fm10_outputWord and Fm01_TOP.checkToolBtn call. Text set on a range becomes one
' paragraph a line; SaveAs2 writes a real .docx through DocumentFormat.OpenXml.
Imports System.Runtime.InteropServices
Imports W = DocumentFormat.OpenXml.Wordprocessing
Imports DocumentFormat.OpenXml.Packaging

Namespace Microsoft.Office.Interop.Word

    Public Enum WdColor
        wdColorYellow = 65535
    End Enum

    Public Enum WdLineSpacing
        wdLineSpaceSingle = 0
        wdLineSpaceExactly = 4
    End Enum

    Public Enum WdHeaderFooterIndex
        wdHeaderFooterPrimary = 1
    End Enum

    <ProgId("Word.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As New Documents
        ''' <summary>
        ''' SaveChanges is ignored and Quit does nothing here, unlike Word, which shuts the
        ''' application down.
        ''' </summary>
        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Documents
        Public Function Add() As Document
            Return New Document
        End Function
    End Class

    Public Class Document
        Friend ReadOnly Items As New List(Of Paragraph)
        Public ReadOnly Property Sections As New Sections
        Public ReadOnly Property PageSetup As New PageSetup

        Public ReadOnly Property Content As Range
            Get
                Return New Range(Me, Items)
            End Get
        End Property

        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(Me)
            End Get
        End Property

        Public Sub SaveAs2(ByVal FileName As Object)
            Using pkg As WordprocessingDocument = WordprocessingDocument.Create(CStr(FileName), DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                Dim main As MainDocumentPart = pkg.AddMainDocumentPart()
                Dim body As New W.Body
                For Each p As Paragraph In Items
                    body.Append(p.ToOpenXml())
                Next
                Dim sect As New W.SectionProperties
                If Sections(1).Footers(WdHeaderFooterIndex.wdHeaderFooterPrimary).PageNumbers.Added Then
                    Dim footer As FooterPart = main.AddNewPart(Of FooterPart)()
                    footer.Footer = New W.Footer(New W.Paragraph(
                        New W.ParagraphProperties(New W.Justification With {.Val = W.JustificationValues.Center}),
                        New W.SimpleField With {.Instruction = " PAGE "}))
                    sect.Append(New W.FooterReference With {.Type = W.HeaderFooterValues.Default, .Id = main.GetIdOfPart(footer)})
                End If
                sect.Append(New W.PageMargin With {
                    .Top = CInt(PageSetup.TopMargin * 20), .Bottom = CInt(PageSetup.BottomMargin * 20),
                    .Left = CUInt(PageSetup.LeftMargin * 20), .Right = CUInt(PageSetup.RightMargin * 20)})
                body.Append(sect)
                main.Document = New W.Document(body)
                main.Document.Save()
            End Using
        End Sub

        ''' <summary>
        ''' Close does nothing in this stub, while Word closes the document and its window.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class Paragraphs
        Private ReadOnly doc As Document

        Friend Sub New(ByVal owner As Document)
            doc = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Paragraph
            Get
                Return doc.Items(index - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return doc.Items.Count
            End Get
        End Property

        Public Function Add() As Paragraph
            Dim p As New Paragraph(doc)
            doc.Items.Add(p)
            Return p
        End Function

        Public WriteOnly Property CharacterUnitFirstLineIndent As Single
            Set(value As Single)
                doc.Items.ForEach(Sub(p) p.CharacterUnitFirstLineIndent = value)
            End Set
        End Property

        Public WriteOnly Property LineSpacingRule As WdLineSpacing
            Set(value As WdLineSpacing)
                doc.Items.ForEach(Sub(p) p.LineSpacingRule = value)
            End Set
        End Property

        Public WriteOnly Property LineSpacing As Single
            Set(value As Single)
                doc.Items.ForEach(Sub(p) p.LineSpacing = value)
            End Set
        End Property
    End Class

    Public Class Paragraph
        Private ReadOnly doc As Document
        Friend Text As String = String.Empty
        Friend FontName As String
        Friend FontSize As Single
        Friend Shade As WdColor?
        Public Property CharacterUnitFirstLineIndent As Single
        Public Property LineSpacingRule As WdLineSpacing = WdLineSpacing.wdLineSpaceSingle
        Public Property LineSpacing As Single = 12

        Friend Sub New(ByVal owner As Document)
            doc = owner
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(doc, New List(Of Paragraph) From {Me})
            End Get
        End Property

        Friend Function ToOpenXml() As W.Paragraph
            Dim pPr As New W.ParagraphProperties
            If Shade.HasValue Then
                pPr.Append(New W.Shading With {.Val = W.ShadingPatternValues.Clear, .Fill = ColorHex(Shade.Value)})
            End If
            ' Only exact and single spacing are honoured: any other rule is written as single
            ' spacing and LineSpacing is ignored, though Word also supports rules such as multiple
            ' and at-least.
            If LineSpacingRule = WdLineSpacing.wdLineSpaceExactly Then
                pPr.Append(New W.SpacingBetweenLines With {.Line = CStr(CInt(LineSpacing * 20)), .LineRule = W.LineSpacingRuleValues.Exact})
            Else
                pPr.Append(New W.SpacingBetweenLines With {.Line = "240", .LineRule = W.LineSpacingRuleValues.Auto})
            End If
            If CharacterUnitFirstLineIndent < 0 Then
                Dim chars As Integer = CInt(-CharacterUnitFirstLineIndent * 100)
                pPr.Append(New W.Indentation With {.LeftChars = chars, .HangingChars = chars})
            ElseIf CharacterUnitFirstLineIndent > 0 Then
                pPr.Append(New W.Indentation With {.FirstLineChars = CInt(CharacterUnitFirstLineIndent * 100)})
            End If
            Dim para As New W.Paragraph(pPr)
            Dim rPr As New W.RunProperties
            If FontName IsNot Nothing Then
                rPr.Append(New W.RunFonts With {.Ascii = FontName, .HighAnsi = FontName, .EastAsia = FontName})
            End If
            If FontSize > 0 Then
                rPr.Append(New W.FontSize With {.Val = CStr(CInt(FontSize * 2))})
            End If
            Dim run As New W.Run(rPr)
            Dim parts() As String = Text.Split(ControlChars.Tab)
            For i As Integer = 0 To parts.Length - 1
                If i > 0 Then run.Append(New W.TabChar)
                run.Append(New W.Text(parts(i)) With {.Space = DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve})
            Next
            para.Append(run)
            Return para
        End Function

        Private Shared Function ColorHex(ByVal c As WdColor) As String
            ' WdColor holds blue, green and red from the high byte down.
            Dim v As Integer = CInt(c)
            Return String.Format("{0:X2}{1:X2}{2:X2}", v And &HFF, (v >> 8) And &HFF, (v >> 16) And &HFF)
        End Function
    End Class

    Public Class Range
        Private ReadOnly doc As Document
        Private ReadOnly covered As List(Of Paragraph)

        Friend Sub New(ByVal owner As Document, ByVal paragraphs As List(Of Paragraph))
            doc = owner
            covered = New List(Of Paragraph)(paragraphs)
        End Sub

        Public ReadOnly Property Font As Font
            Get
                Return New Font(covered)
            End Get
        End Property

        Public ReadOnly Property Shading As Shading
            Get
                Return New Shading(covered)
            End Get
        End Property

        ''' <summary>
        ''' This returns every paragraph of the document, not only those in the range as Word does,
        ''' so paragraph settings made through it reach the whole document.
        ''' </summary>
        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return New Paragraphs(doc)
            End Get
        End Property

        ''' <summary>
        ''' Each paragraph's text ends with its paragraph mark (CR). Setting the text replaces the
        ''' covered paragraphs with one paragraph a line, formatted like the first one replaced.
        ''' </summary>
        Public Property Text As String
            Get
                Return String.Concat(covered.Select(Function(p) p.Text & vbCr))
            End Get
            Set(value As String)
                Dim model As Paragraph = If(covered.Count > 0, covered(0), New Paragraph(doc))
                Dim at As Integer = If(covered.Count > 0, doc.Items.IndexOf(model), doc.Items.Count)
                doc.Items.RemoveAll(Function(p) covered.Contains(p))
                covered.Clear()
                For Each line As String In value.Split({vbCrLf}, StringSplitOptions.None)
                    Dim p As New Paragraph(doc) With {.Text = line, .FontName = model.FontName, .FontSize = model.FontSize,
                        .Shade = model.Shade, .LineSpacingRule = model.LineSpacingRule, .LineSpacing = model.LineSpacing,
                        .CharacterUnitFirstLineIndent = model.CharacterUnitFirstLineIndent}
                    covered.Add(p)
                Next
                doc.Items.InsertRange(at, covered)
            End Set
        End Property
    End Class

    Public Class Font
        Private ReadOnly covered As List(Of Paragraph)

        Friend Sub New(ByVal paragraphs As List(Of Paragraph))
            covered = paragraphs
        End Sub

        Public WriteOnly Property Size As Single
            Set(value As Single)
                covered.ForEach(Sub(p) p.FontSize = value)
            End Set
        End Property

        Public WriteOnly Property Name As String
            Set(value As String)
                covered.ForEach(Sub(p) p.FontName = value)
            End Set
        End Property
    End Class

    Public Class Shading
        Private ReadOnly covered As List(Of Paragraph)

        Friend Sub New(ByVal paragraphs As List(Of Paragraph))
            covered = paragraphs
        End Sub

        Public WriteOnly Property BackgroundPatternColor As WdColor
            Set(value As WdColor)
                covered.ForEach(Sub(p) p.Shade = value)
            End Set
        End Property
    End Class

    Public Class Sections
        Private ReadOnly first As New Section

        ''' <summary>
        ''' Any index gives the same single section in this stub, while Word counts sections from 1
        ''' and raises an error for an index past the last.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return first
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly primary As New HeaderFooter

        ''' <summary>
        ''' The index is ignored and the one primary footer comes back, whereas Word returns the
        ''' first-page or even-page footer for those indexes.
        ''' </summary>
        Public ReadOnly Property Footers(ByVal index As WdHeaderFooterIndex) As HeaderFooter
            Get
                Return primary
            End Get
        End Property
    End Class

    Public Class HeaderFooter
        Public ReadOnly Property PageNumbers As New PageNumbers
    End Class

    Public Class PageNumbers
        Friend Added As Boolean

        ''' <summary>
        ''' Both arguments are ignored in this stub, and SaveAs2 always writes a centred PAGE field,
        ''' whereas Word aligns the number as asked and can leave it off the first page.
        ''' </summary>
        Public Sub Add(ByVal PageNumberAlignment As Object, ByVal FirstPage As Object)
            Added = True
        End Sub
    End Class

    Public Class PageSetup
        Public Property TopMargin As Single = 72
        Public Property BottomMargin As Single = 72
        Public Property LeftMargin As Single = 90
        Public Property RightMargin As Single = 90
    End Class

End Namespace
