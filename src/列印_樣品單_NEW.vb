Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 列印_樣品單_NEW

    ''' <summary>Draws borders around the colors, quantities, sizes and the parts table (A16 to the last part row); part names in bold.</summary>
    Private Sub BB(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        xlSheet.Range("A16:E" & N1 + 19).Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        xlSheet.Range("A16:A" & N1 + 19).Font.Bold = True
    End Sub

    ''' <summary>Header format: column widths, company and title fonts, label columns in bold.</summary>
    Private Sub CC(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        xlSheet.Columns("A:A").ColumnWidth = 24
        xlSheet.Columns("B:E").ColumnWidth = 32
        xlSheet.Range("A1").Font.Size = 14
        xlSheet.Range("D1").Font.Size = 14
        xlSheet.Range("A1:E1").Font.Bold = True
        xlSheet.Range("A5:A14,C5:C12").Font.Bold = True
    End Sub

    ''' <summary>Remarks rows (below the parts to N5): B to E merged, wrapped and bordered.</summary>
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
