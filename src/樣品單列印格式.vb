Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>列印_樣品單與列印_預告訂單共用的表頭與格式；兩張單的色塊只差起始列 (13 與 14)。</summary>
Module 樣品單列印格式

    ''' <summary>新增一張工作表 (加在作用中的工作表之前並成為作用中)。</summary>
    Friend Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function

    ''' <summary>第 1 到 12 列的表頭 (每頁重複列印)：公司、標題，再把各欄名稱與值寫在第 5 列起，每 7 欄換一組。</summary>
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

    ''' <summary>一個顏色的色塊：標題列、值列與部件標題列 (首列起三列)，標題粗體、值列下畫線。</summary>
    Friend Sub 色塊格式(xlSheet As Excel.Worksheet, 首列 As Integer)
        xlSheet.Range("A" & 首列 & ":AH" & 首列 & ",A" & 首列 + 2 & ":AH" & 首列 + 2).Font.Bold = True
        xlSheet.Range("A" & 首列 + 1 & ":AH" & 首列 + 1).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
    End Sub

    ''' <summary>部件類別標題列：粗體。</summary>
    Friend Sub 類別格式(xlSheet As Excel.Worksheet, 列 As Integer)
        xlSheet.Range("B" & 列 & ":AH" & 列).Font.Bold = True
    End Sub

    ''' <summary>一列小部件：細下框線；材料名稱或備註過長時該欄自動換行並加高列高。</summary>
    Friend Sub 部件列格式(xlSheet As Excel.Worksheet, 列 As Integer, 長材料 As Boolean, 長備註 As Boolean)
        xlSheet.Range("A" & 列 & ":AA" & 列).Borders(Excel.XlBordersIndex.xlEdgeBottom).Weight = Excel.XlBorderWeight.xlHairline
        If 長材料 Then xlSheet.Range("H" & 列 & ":M" & 列).WrapText = True
        If 長備註 Then xlSheet.Range("X" & 列 & ":AA" & 列).WrapText = True
        If 長材料 Or 長備註 Then xlSheet.Range("A" & 列 & ":AH" & 列).RowHeight = 30
    End Sub

End Module
