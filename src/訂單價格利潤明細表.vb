Imports Microsoft.Office.Interop
Partial Public Class 訂單價格利潤明細表

#Region "Excel套表"
    ''' <summary>Detail sheet format: title, header filter and freeze, borders from A3 to the last row (N1), date/amount/margin formats.</summary>
    Private Sub CC(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        ' Font name and size go on the whole sheet first, so the A1 title and A3 header settings
        ' after them override it.
        xlSheet.Cells.Font.Name = "微軟正黑體"
        xlSheet.Cells.Font.Size = 10
        xlSheet.Range("A1").Font.Size = 16
        xlSheet.Range("A1").Font.Bold = True
        xlSheet.Range("A3:AH3").Font.Bold = True
        xlSheet.Range("A3:AH3").WrapText = True
        ' AutoFilter on A3:AH3 puts drop-downs on the header row and treats the rows below as the
        ' filtered data.
        xlSheet.Range("A3:AH3").AutoFilter() 'Auto filter
        框線(xlSheet.Range("A3:AH" & CStr(N1 + 4)))
        xlSheet.Range("J:K").NumberFormatLocal = "yyyy/mm/dd"
        ' Comma is a built-in Excel cell style applied to the amount columns; J:K and X keep their
        ' own number formats.
        xlSheet.Range("L:M,O:Q,T:V,Y:AE").Style = "Comma"
        xlSheet.Range("X:X").NumberFormatLocal = "0.00%"
        xlSheet.Range("A:AH").ColumnWidth = 11
        xlSheet.Range("D:F").ColumnWidth = 16
        ' FreezePanes freezes above and left of the active cell, so selecting A4 locks rows 1 to 3
        ' and no columns; it acts on the active window, so xlSheet must be the sheet shown there.
        xlSheet.Range("A4").Select()
        myExcel.ActiveWindow.FreezePanes = True 'Freeze panes
        myExcel.ActiveWindow.Zoom = 90
    End Sub

    ''' <summary>Summary sheet format: title, A3:J7 borders, column widths and amount format.</summary>
    Private Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        xlSheet.Cells.Font.Name = "微軟正黑體"
        xlSheet.Cells.Font.Size = 12
        xlSheet.Range("A2").Font.Size = 18
        xlSheet.Range("A2").Font.Bold = True
        xlSheet.Range("A3:J3,A4:A6").Font.Bold = True
        框線(xlSheet.Range("A3:J6"))
        xlSheet.Range("A:A").ColumnWidth = 22
        xlSheet.Range("B:J").ColumnWidth = 16
        xlSheet.Range("B4:J7").Style = "Comma"
        myExcel.ActiveWindow.DisplayGridlines = False 'Gridline setting
    End Sub

    Private Shared Sub 框線(ByVal 範圍 As Excel.Range)
        ' The six indices cover the outer edges and the inner dividers, so every cell in the range
        ' gets a thin line on each side.
        For Each 邊 In {Excel.XlBordersIndex.xlEdgeLeft, Excel.XlBordersIndex.xlEdgeTop, Excel.XlBordersIndex.xlEdgeBottom,
                       Excel.XlBordersIndex.xlEdgeRight, Excel.XlBordersIndex.xlInsideVertical, Excel.XlBordersIndex.xlInsideHorizontal}
            範圍.Borders(邊).LineStyle = Excel.XlLineStyle.xlContinuous
            範圍.Borders(邊).Weight = Excel.XlBorderWeight.xlThin
        Next
    End Sub
#End Region

End Class
