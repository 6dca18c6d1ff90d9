' Opens a workbook through Excel COM interop with Excel hidden and reads the first worksheet. It
' trims the used range to the table's extent and returns the cell values as a 1-based
' two-dimensional Object array. The Finally block releases every COM object it obtained and quits
' Excel, whether or not reading succeeded. Log_array writes such an array to a UTF-8 text file for
' inspection.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.EnterpriseServices
Imports System.IO
Imports System.Text


Public Class UseExcel
    Public Shared Function getArrayFromExcel(ByVal readFilePath As String) As Object
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlSheets As Excel.Sheets
        Dim xlSheet As Excel.Worksheet

        xlApp = Nothing   'エクセルのアプリケーション設定
        xlBook = Nothing
        xlSheets = Nothing
        xlSheet = Nothing

        'Usedange は、Worksheetで一度でも触ったことがあるセル範囲を指す
        'Ragne.Texts       で　セルに入っているデータ配列
        'Range.Value      で　セルに入除菌データがコピーされてる形式のデータになる.ためExcel上の存在するSheetの書式を反映したデータではない
        Dim xlUsedRange As Excel.Range
        Dim xlFirstCell As Excel.Range
        Dim xlLastCell As Excel.Range
        Dim xlDataRange As Excel.Range

        xlFirstCell = Nothing
        xlLastCell = Nothing
        xlUsedRange = Nothing
        xlDataRange = Nothing


        Dim ArrayData(,) As Object
        Dim LogText As New StringBuilder()

        Try
            xlApp = New Excel.Application
            '「xlApp.」と入力するとVBも入力候補を表示する(インテリセンス)
            xlApp.Visible = False


            xlBook = xlApp.Workbooks.Open(readFilePath)

            xlSheets = xlBook.Worksheets

            '".Sheets["user"]"とも書ける
            xlSheet = CType(xlSheets(1), Excel.Worksheet)

            xlUsedRange = xlSheet.UsedRange
            ' These counts cover every cell ever touched and are narrowed by the scan below.
            Dim maxRow As Integer = xlUsedRange.Rows.Count
            Dim maxCol As Integer = xlUsedRange.Columns.Count

            LogText.Append("UsedRange行数: ").Append(maxRow).AppendLine()
            LogText.Append("UsedRange列数: ").Append(maxCol).AppendLine()

            Dim serialRowFound As Boolean = False
            ' The row count is cut before the first row whose column-1 cell is empty, so a blank
            ' row inside the table ends the data. The column count is cut only once, on the first
            ' row whose column-1 text ends with "順序番号", just before that row's first empty cell.
            ' For example, a used range of 40×12 with column 1 empty at row 31 and a gap at column
            ' 9 of the serial row yields 30×8.
            For r As Integer = 1 To maxRow
                If xlUsedRange(r, 1).Value Is Nothing Then
                    maxRow = r - 1
                    LogText.Append("チェック行数: ").Append(maxRow).AppendLine()

                    Exit For
                Else
                    'B列の「順序番号」のところが表の開始地点となる
                    If serialRowFound = False Then
                        Dim rValue As String
                        rValue = xlUsedRange(r, 1).Value.ToString()
                        If rValue.EndsWith("順序番号") Then
                            serialRowFound = True

                            For c As Integer = 1 To maxCol
                                If xlUsedRange(r, c).Value Is Nothing Then
                                    maxCol = c - 1
                                    LogText.Append("チェック列数: ").Append(maxCol).AppendLine()
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                End If
            Next

            ' These indices are relative to the used range, not to cell A1.
            xlFirstCell = CType(xlUsedRange(1, 1), Excel.Range)
            xlLastCell = CType(xlUsedRange(maxRow, maxCol), Excel.Range)
            ' The range starts at the used range's first cell, where the scan above counted from.
            xlDataRange = xlSheet.Range(xlFirstCell, xlLastCell)

            ArrayData = CType(xlDataRange.Value, Object(,))

            LogText.Append("array行数: ").Append(ArrayData.GetLength(0)).AppendLine()
            LogText.Append("array列数: ").Append(ArrayData.GetLength(1)).AppendLine()
            Return ArrayData
        Catch ex As Exception
            ' The bare Throw rethrows the exception with its original stack, and the Finally block
            ' still runs.
            Throw
        Finally
            'アプリケーション動的リードで取得した場合は解放処理を行う
            If Not (xlUsedRange Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlUsedRange)
                xlUsedRange = Nothing
            End If
            If Not (xlFirstCell Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlFirstCell)
                xlFirstCell = Nothing
            End If
            If Not (xlLastCell Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlLastCell)
                xlLastCell = Nothing
            End If
            If Not (xlDataRange Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlDataRange)
                xlDataRange = Nothing
            End If

            If Not (xlSheet Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlSheet)
            End If
            If Not (xlSheets Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlSheets)
            End If
            If Not (xlBook Is Nothing) Then
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlBook)
            End If
            xlSheet = Nothing
            xlSheets = Nothing
            xlBook = Nothing

            If Not (xlApp Is Nothing) Then
                xlApp.Quit()
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlApp)
            End If
            xlApp = Nothing

        End Try

    End Function

    Public Shared Sub Log_array(ByVal array As Object(,), ByVal filePath As String)
        Dim strLog As String = ""
        Dim line_strLog As New StringBuilder()

        ' Each line is ended with vbCr alone. The header gives the dimensions, and each cell
        ' follows as a [row,col] tag with its value, separated by tabs.
        strLog = "行数（縦）= " & CStr(array.GetLength(0)) & vbCr
        strLog &= "列数（横）= " & CStr(array.GetLength(1)) & vbCr

        For r As Integer = 1 To array.GetLength(0)
            For c As Integer = 1 To array.GetLength(1)
                line_strLog.Append("[").Append(r).Append(",").Append(c).Append("]")
                line_strLog.Append(Convert.ToString(array(r, c)))
                line_strLog.Append(vbTab)
            Next
            line_strLog.Append(vbCr)
            strLog &= line_strLog.ToString
            ' Resetting the length empties the builder, so each row's text is added to strLog only
            ' once.
            line_strLog.Length = 0
        Next

        ' Passing False overwrites any existing file, and the text is written as UTF-8.
        Dim writeStream As New StreamWriter(filePath, False, System.Text.Encoding.UTF8)
        writeStream.Write(strLog)
        writeStream.Close()

    End Sub


End Class
