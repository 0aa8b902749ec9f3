Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>Header and formats shared by 列印_樣品單 and 列印_預告訂單; the color blocks of the two sheets differ only in the starting row (13 and 14).</summary>
Module 樣品單列印格式

    ''' <summary>Adds a worksheet (before the active sheet, and it becomes the active one).</summary>
    Friend Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function

    ''' <summary>Header rows 1 to 12 (repeated on every page): company and title, then each column's name and value from row 5 on, a new group every 7 columns.</summary>
    Friend Sub 表頭(xlSheet As Excel.Worksheet, 標題 As String, 單 As DataGridViewRow, ParamArray 欄位() As String)
        xlSheet.Cells(1, 1) = "範例企業集團  Example Industries Group"
        xlSheet.Cells(1, 11) = 標題
        xlSheet.Cells(2, 1) = "示範市範例路100號"
        xlSheet.Cells(3, 1) = "TEL:000-00000000"
        xlSheet.Cells(3, 20) = "PRINT DATE :"
        xlSheet.Cells(3, 24) = "=TODAY()"
        For i = 0 To 欄位.Length - 1
            xlSheet.Cells(5 + i Mod 7, 1 + (i \ 7) * 11) = 欄位(i) & " :"
            xlSheet.Cells(5 + i Mod 7, 5 + (i \ 7) * 11) = 單.Cells(欄位(i)).Value
        Next
        xlSheet.Range("A1:AH1").Font.Bold = True
        xlSheet.Range("A1:AH1").Font.Size = 14
    End Sub

    ''' <summary>One color's block: title row, value row and part title row (three rows from the first), titles in bold, value row underlined.</summary>
    Friend Sub 色塊格式(xlSheet As Excel.Worksheet, 首列 As Integer)
        xlSheet.Range("A" & 首列 & ":AH" & 首列 & ",A" & 首列 + 2 & ":AH" & 首列 + 2).Font.Bold = True
        xlSheet.Range("A" & 首列 + 1 & ":AH" & 首列 + 1).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
    End Sub

    ''' <summary>Part category title row: bold.</summary>
    Friend Sub 類別格式(xlSheet As Excel.Worksheet, 列 As Integer)
        xlSheet.Range("B" & 列 & ":AH" & 列).Font.Bold = True
    End Sub

    ''' <summary>A small-part row: thin bottom border; a long material name or remark wraps in its column and makes the row taller.</summary>
    Friend Sub 部件列格式(xlSheet As Excel.Worksheet, 列 As Integer, 長材料 As Boolean, 長備註 As Boolean)
        xlSheet.Range("A" & 列 & ":AA" & 列).Borders(Excel.XlBordersIndex.xlEdgeBottom).Weight = Excel.XlBorderWeight.xlHairline
        If 長材料 Then xlSheet.Range("H" & 列 & ":M" & 列).WrapText = True
        If 長備註 Then xlSheet.Range("X" & 列 & ":AA" & 列).WrapText = True
        If 長材料 Or 長備註 Then xlSheet.Range("A" & 列 & ":AH" & 列).RowHeight = 30
    End Sub

End Module
