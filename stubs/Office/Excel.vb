' Stand-in for Microsoft.Office.Interop.Excel: Excel is not on this machine. It holds only the
' members UseExcel calls, and Workbooks.Open reports that Excel is not available.
Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal filename As String) As Workbook
            Throw New NotSupportedException("Excel is not available on this machine.")
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As Sheets
    End Class

    Public Class Sheets
        ''' <summary>
        ''' Every index gives Nothing in this stub, whereas Excel returns the matching worksheet or
        ''' raises an error for an index with no sheet.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Object) As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public ReadOnly Property UsedRange As Range
        Public ReadOnly Property Range(ByVal cell1 As Object, ByVal cell2 As Object) As Range
            Get
                Return Nothing
            End Get
        End Property
    End Class

    Public Class Range
        Public ReadOnly Property Rows As Range
        Public ReadOnly Property Columns As Range
        Public ReadOnly Property Count As Integer
        Public Property Value As Object
        Default Public ReadOnly Property Item(ByVal row As Object, ByVal column As Object) As Range
            Get
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
