Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class 列印_預告訂單

    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private N1, N2, N3, N4, N5, N6, N7, N8, N10, Q1 As Integer
    ''' <summary>
    ''' Both flags are passed unchanged to 樣品單列印格式.部件列格式 by DD, along with its computed position.
    ''' </summary>
    Private ww1, ww2 As Boolean
    Private ReadOnly ds3 As New DataSet

    ''' <summary>The header, taken from the first row of DataGridView1.</summary>
    Private Sub 列印1()
        樣品單列印格式.表頭(xlSheet, "PRE-ADVICE ORDER (預告訂單)", DataGridView1.Rows(0),
                      "PAO", "版次", "SO", "季節", "客戶", "BUYER", "工廠", "型體號碼", "型體名稱", "總數量", "ETD", "ISSUE_DATE", "FOB")
    End Sub

    ''' <summary>
    ''' Passes N9 + 14 to 樣品單列印格式.色塊格式 on xlSheet; for example, N9 = 3 gives 17.
    ''' </summary>
    Private Sub BB(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        樣品單列印格式.色塊格式(xlSheet, N9 + 14)
    End Sub

    ''' <summary>
    ''' Passes N10 + 17 to 樣品單列印格式.類別格式, so N10 = 0 gives 17.
    ''' </summary>
    Private Sub CC(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        樣品單列印格式.類別格式(xlSheet, N10 + 17)
    End Sub

    ''' <summary>
    ''' Passes N11 + 18 to 樣品單列印格式.部件列格式, with ww1 and ww2.
    ''' </summary>
    Private Sub DD(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        樣品單列印格式.部件列格式(xlSheet, N11 + 18, ww1, ww2)
    End Sub

End Class
