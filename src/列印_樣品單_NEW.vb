Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 列印_樣品單_NEW

    ''' <summary>顏色、數量、尺寸與部件表 (A16 到最後一個部件列) 畫框線，部件名稱粗體。</summary>
    Private Sub BB(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        xlSheet.Range("A16:E" & N1 + 19).Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        xlSheet.Range("A16:A" & N1 + 19).Font.Bold = True
    End Sub

    ''' <summary>表頭格式：欄寬、公司與標題字型、標籤欄粗體。</summary>
    Private Sub CC(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        xlSheet.Columns("A:A").ColumnWidth = 24
        xlSheet.Columns("B:E").ColumnWidth = 32
        xlSheet.Range("A1").Font.Size = 14
        xlSheet.Range("D1").Font.Size = 14
        xlSheet.Range("A1:E1").Font.Bold = True
        xlSheet.Range("A5:A14,C5:C12").Font.Bold = True
    End Sub

    ''' <summary>備註列 (部件下方到 N5)：B 到 E 合併、自動換行並畫框線。</summary>
    Private Sub FF(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        If N5 < N1 + 20 Then Exit Sub
        For r = N1 + 20 To N5
            xlSheet.Range("B" & r & ":E" & r).Merge()
        Next
        With xlSheet.Range("A" & N1 + 20 & ":E" & N5)
            .WrapText = True
            .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        End With
    End Sub

End Class
