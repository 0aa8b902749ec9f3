' Builds a report of order prices and profits as a new Excel workbook through COM automation when
' the print button is clicked. The click handler writes three sheets in turn: a FIRST COST detail
' sheet from 清單2_dgv, a LANDED BRANDED detail sheet from 清單1_dgv, and a 彙總 summary sheet filled
' from the form's total text boxes. Each detail sheet has headers in row 3, SUBTOTAL totals in
' rows 1–2 and one row per grid row from row 4, where formulas derive the amounts. Each finished
' detail sheet is passed to CC, and the summary sheet is passed to AA.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Worksheets.Add inserts the new sheet in front of the active one, so the tabs end up
    ''' ordered 彙總, LANDED BRANDED, FIRST COST, followed by the workbook's default sheets.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        '1:FIRST COST 2:LANDED BRANDED 3:彙總

        If 列印用SQL = "" Then
            MsgBox("請先搜尋資料後再行列印")
            Exit Sub
        End If
        ' CreateObject starts a separate Excel instance through late binding. It is made visible
        ' so the user can watch the sheets fill.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        xlSheet = xlBook.Worksheets.Add

        ' The sheet just added sits at index 1 and becomes the active sheet, which is why renaming
        ' Sheets(1) renames xlSheet.
        xlApp.Sheets(1).Name = "FIRST COST"
        xlBook.Activate()
        xlSheet.Activate()


        ' The headers are written out of column order. Together they label columns A–AH (1–34),
        ' matching the cells the loop below fills for each data row.
        xlSheet.Cells(3, 1) = "BUYER"
        xlSheet.Cells(3, 7) = "顏色"
        xlSheet.Cells(3, 13) = "銷售金額"
        xlSheet.Cells(3, 19) = "Remark1"
        xlSheet.Cells(3, 25) = "Commission"
        xlSheet.Cells(3, 2) = "年份季度"
        xlSheet.Cells(3, 8) = "楦型"

        xlSheet.Cells(3, 14) = "備註"
        xlSheet.Cells(3, 20) = "Fty price"
        xlSheet.Cells(3, 26) = "Remark2"
        xlSheet.Cells(3, 3) = "訂單流水號"
        xlSheet.Cells(3, 9) = "訂單數量"
        xlSheet.Cells(3, 15) = "Price"
        xlSheet.Cells(3, 21) = "Mold cost"
        xlSheet.Cells(3, 27) = "客戶付款"
        xlSheet.Cells(3, 4) = "客戶訂單號"
        xlSheet.Cells(3, 10) = "交期開始"
        xlSheet.Cells(3, 16) = "Discount price"
        xlSheet.Cells(3, 22) = "Collected mold cost"
        xlSheet.Cells(3, 28) = "預收款項"
        xlSheet.Cells(3, 5) = "型體號碼"
        xlSheet.Cells(3, 11) = "交期結束"
        xlSheet.Cells(3, 17) = "Selling price"
        xlSheet.Cells(3, 23) = "Amortization qty"
        xlSheet.Cells(3, 29) = "成本金額"
        xlSheet.Cells(3, 6) = "型體名稱"
        xlSheet.Cells(3, 12) = "單價"
        xlSheet.Cells(3, 18) = "HTS code"
        xlSheet.Cells(3, 24) = "Profit"
        xlSheet.Cells(3, 30) = "利潤"
        xlSheet.Cells(1, 8) = "Total-PRS"
        ' SUBTOTAL with function 9 sums I4 down to row 99999 and skips rows hidden by a filter.
        ' Data rows past 99999 are not counted.
        xlSheet.Cells(2, 8) = "=SUBTOTAL(9,I4:I$99999)"

        xlSheet.Cells(1, 24) = "Total-Commission"
        xlSheet.Cells(2, 24) = "=SUBTOTAL(9,Y4:Y$99999)"
        xlSheet.Cells(3, 31) = "實際收款"
        xlSheet.Cells(3, 32) = "Currency"
        xlSheet.Cells(3, 33) = "Exchange"
        xlSheet.Cells(3, 34) = "年份"
        xlSheet.Cells(1, 26) = "合計"
        ' Z1 labels this row of totals for columns AA–AE. The totals use the same SUBTOTAL range
        ' as H2 and X2.
        xlSheet.Cells(1, 27) = "=SUBTOTAL(9,AA4:AA$99999)"
        xlSheet.Cells(1, 28) = "=SUBTOTAL(9,AB4:AB$99999)"
        xlSheet.Cells(1, 29) = "=SUBTOTAL(9,AC4:AC$99999)"
        xlSheet.Cells(1, 30) = "=SUBTOTAL(9,AD4:AD$99999)"
        xlSheet.Cells(1, 31) = "=SUBTOTAL(9,AE4:AE$99999)"

        xlSheet.Cells(1, 1) = "FIRST COST"


        ' Grid row n goes to sheet row n+4, just below the header row. When the grid is empty the
        ' loop does not run, and the sheet keeps only its headers and totals.
        For 計數 As Integer = 0 To 清單2_dgv.Rows.Count - 1
            xlSheet.Cells(計數 + 4, 1) = 清單2_dgv.Rows(計數).Cells("BUYER").Value
            xlSheet.Cells(計數 + 4, 2) = 清單2_dgv.Rows(計數).Cells("年份季度").Value
            xlSheet.Cells(計數 + 4, 3) = 清單2_dgv.Rows(計數).Cells("訂單流水號").Value
            xlSheet.Cells(計數 + 4, 4) = 清單2_dgv.Rows(計數).Cells("客戶訂單號").Value
            xlSheet.Cells(計數 + 4, 5) = 清單2_dgv.Rows(計數).Cells("型體號碼").Value
            xlSheet.Cells(計數 + 4, 6) = 清單2_dgv.Rows(計數).Cells("型體名稱").Value
            xlSheet.Cells(計數 + 4, 7) = 清單2_dgv.Rows(計數).Cells("顏色").Value
            xlSheet.Cells(計數 + 4, 8) = 清單2_dgv.Rows(計數).Cells("楦型").Value
            xlSheet.Cells(計數 + 4, 9) = 清單2_dgv.Rows(計數).Cells("訂單數量").Value
            xlSheet.Cells(計數 + 4, 10) = 清單2_dgv.Rows(計數).Cells("交期開始").Value
            xlSheet.Cells(計數 + 4, 11) = 清單2_dgv.Rows(計數).Cells("交期結束").Value
            xlSheet.Cells(計數 + 4, 12) = 清單2_dgv.Rows(計數).Cells("單價").Value
            xlSheet.Cells(計數 + 4, 13) = 清單2_dgv.Rows(計數).Cells("銷售金額").Value
            xlSheet.Cells(計數 + 4, 14) = 清單2_dgv.Rows(計數).Cells("備註").Value
            xlSheet.Cells(計數 + 4, 15) = 清單2_dgv.Rows(計數).Cells("Price").Value
            xlSheet.Cells(計數 + 4, 16) = 清單2_dgv.Rows(計數).Cells("Discount price").Value
            xlSheet.Cells(計數 + 4, 17) = 清單2_dgv.Rows(計數).Cells("Selling price").Value
            xlSheet.Cells(計數 + 4, 18) = 清單2_dgv.Rows(計數).Cells("HTS code").Value
            xlSheet.Cells(計數 + 4, 19) = 清單2_dgv.Rows(計數).Cells("Remark1").Value
            xlSheet.Cells(計數 + 4, 20) = 清單2_dgv.Rows(計數).Cells("Fty price").Value
            xlSheet.Cells(計數 + 4, 21) = 清單2_dgv.Rows(計數).Cells("Mold cost").Value
            ' The + is evaluated before the &, so for 計數 = 0 this builds "=U4*I4", which is mold
            ' cost times quantity.
            xlSheet.Cells(計數 + 4, 22) = "=U" & 計數 + 4 & "*I" & 計數 + 4

            xlSheet.Cells(計數 + 4, 23) = 清單2_dgv.Rows(計數).Cells("Amortization qty").Value
            ' The margin divides the price left after factory price and mold cost by price minus
            ' mold cost, and returns 0 when that divisor is zero. With P=10, T=6, U=1 the result
            ' is (10-6-1)/(10-1) ≈ 0.333.
            xlSheet.Cells(計數 + 4, 24) = "=IF((P" & 計數 + 4 & "-U" & 計數 + 4 & ")=0,0,(P" & 計數 + 4 & "-T" & 計數 + 4 & "-U" & 計數 + 4 & ")/(P" & 計數 + 4 & "-U" & 計數 + 4 & "))"
            ' The per-pair margin times the quantity. With P=10, T=6, U=1 and I=100 the result is
            ' 3×100 = 300.
            xlSheet.Cells(計數 + 4, 25) = "=(P" & 計數 + 4 & "-T" & 計數 + 4 & "-U" & 計數 + 4 & ")*I" & 計數 + 4

            xlSheet.Cells(計數 + 4, 26) = 清單2_dgv.Rows(計數).Cells("Remark2").Value
            ' AA is the selling price times the quantity, and AB is the selling price's excess
            ' over the discount price times the quantity. With Q=12, P=10 and I=100 these are 1200
            ' and 200.
            xlSheet.Cells(計數 + 4, 27) = "=Q" & 計數 + 4 & "*I" & 計數 + 4
            xlSheet.Cells(計數 + 4, 28) = "=(Q" & 計數 + 4 & "-P" & 計數 + 4 & ")*I" & 計數 + 4
            ' AC is the cost, (factory price + mold cost) × quantity. AD subtracts it from the
            ' sales amount in M, and AE subtracts it from AA. With T=6, U=1, I=100 and AA=1200,
            ' AC=700 and AE=500.
            xlSheet.Cells(計數 + 4, 29) = "=(T" & 計數 + 4 & "+U" & 計數 + 4 & ")*I" & 計數 + 4
            xlSheet.Cells(計數 + 4, 30) = "=M" & 計數 + 4 & "-AC" & 計數 + 4
            xlSheet.Cells(計數 + 4, 31) = "=AA" & 計數 + 4 & "-AC" & 計數 + 4
            xlSheet.Cells(計數 + 4, 32) = 清單2_dgv.Rows(計數).Cells("Currency").Value
            xlSheet.Cells(計數 + 4, 33) = 清單2_dgv.Rows(計數).Cells("Exchange").Value
            xlSheet.Cells(計數 + 4, 34) = 清單2_dgv.Rows(計數).Cells("年份").Value


            ' The division yields a Double, which is converted to the Integer Value. The bar
            ' reaches 100 on the last row, and the guard in the loop bound means an empty grid
            ' never divides by zero.
            ProgressBar1.Value = ((計數 + 1) / 清單2_dgv.Rows.Count) * 100 '列印進度條
            ' When the loop ends, N1 holds the zero-based index of the last grid row written.
            N1 = 計數
        Next
        ' CC runs only once every row of this sheet has been written.
        CC(xlApp, xlSheet)

        '2:LANDED BRANDED

        xlSheet = xlBook.Worksheets.Add

        xlApp.Sheets(1).Name = "LANDED BRANDED"
        xlBook.Activate()
        xlSheet.Activate()


        xlSheet.Cells(3, 1) = "BUYER"
        xlSheet.Cells(3, 7) = "顏色"
        xlSheet.Cells(3, 13) = "銷售金額"
        xlSheet.Cells(3, 19) = "Remark1"
        xlSheet.Cells(3, 25) = "Commission"
        xlSheet.Cells(3, 2) = "年份季度"
        xlSheet.Cells(3, 8) = "楦型"

        xlSheet.Cells(3, 14) = "備註"
        xlSheet.Cells(3, 20) = "Fty price"
        xlSheet.Cells(3, 26) = "Remark2"
        xlSheet.Cells(3, 3) = "訂單流水號"
        xlSheet.Cells(3, 9) = "訂單數量"
        xlSheet.Cells(3, 15) = "Price"
        xlSheet.Cells(3, 21) = "Mold cost"
        xlSheet.Cells(3, 27) = "客戶付款"
        xlSheet.Cells(3, 4) = "客戶訂單號"
        xlSheet.Cells(3, 10) = "交期開始"
        xlSheet.Cells(3, 16) = "Discount price"
        xlSheet.Cells(3, 22) = "Collected mold cost"
        ' This sheet's layout matches FIRST COST except for column AB (未收款項) and columns Q–R
        ' (invoice amounts in place of Selling price and HTS code).
        xlSheet.Cells(3, 28) = "未收款項"
        xlSheet.Cells(3, 5) = "型體號碼"
        xlSheet.Cells(3, 11) = "交期結束"
        xlSheet.Cells(3, 17) = "Commercial invoice"
        xlSheet.Cells(3, 23) = "Amortization qty"
        xlSheet.Cells(3, 29) = "成本金額"
        xlSheet.Cells(3, 6) = "型體名稱"
        xlSheet.Cells(3, 12) = "單價"
        xlSheet.Cells(3, 18) = "Overage invoice"
        xlSheet.Cells(3, 24) = "Profit"
        xlSheet.Cells(3, 30) = "利潤"
        xlSheet.Cells(1, 8) = "Total-PRS"
        xlSheet.Cells(2, 8) = "=SUBTOTAL(9,I4:I$99999)"

        xlSheet.Cells(1, 24) = "Total-Commission"
        xlSheet.Cells(2, 24) = "=SUBTOTAL(9,Y4:Y$99999)"
        xlSheet.Cells(3, 31) = "實際收款"
        xlSheet.Cells(3, 32) = "Currency"
        xlSheet.Cells(3, 33) = "Exchange"
        xlSheet.Cells(3, 34) = "年份"
        xlSheet.Cells(1, 26) = "合計"
        xlSheet.Cells(1, 27) = "=SUBTOTAL(9,AA4:AA$99999)"
        xlSheet.Cells(1, 28) = "=SUBTOTAL(9,AB4:AB$99999)"
        xlSheet.Cells(1, 29) = "=SUBTOTAL(9,AC4:AC$99999)"
        xlSheet.Cells(1, 30) = "=SUBTOTAL(9,AD4:AD$99999)"
        xlSheet.Cells(1, 31) = "=SUBTOTAL(9,AE4:AE$99999)"


        xlSheet.Cells(1, 1) = "LANDED BRANDED"

        ' This loop repeats the row mapping for 清單1_dgv. The formula columns keep the same
        ' letters, so Q now holds the commercial invoice value.
        For 計數1 As Integer = 0 To 清單1_dgv.Rows.Count - 1
            xlSheet.Cells(計數1 + 4, 1) = 清單1_dgv.Rows(計數1).Cells("BUYER").Value
            xlSheet.Cells(計數1 + 4, 2) = 清單1_dgv.Rows(計數1).Cells("年份季度").Value
            xlSheet.Cells(計數1 + 4, 3) = 清單1_dgv.Rows(計數1).Cells("訂單流水號").Value
            xlSheet.Cells(計數1 + 4, 4) = 清單1_dgv.Rows(計數1).Cells("客戶訂單號").Value
            xlSheet.Cells(計數1 + 4, 5) = 清單1_dgv.Rows(計數1).Cells("型體號碼").Value
            xlSheet.Cells(計數1 + 4, 6) = 清單1_dgv.Rows(計數1).Cells("型體名稱").Value
            xlSheet.Cells(計數1 + 4, 7) = 清單1_dgv.Rows(計數1).Cells("顏色").Value
            xlSheet.Cells(計數1 + 4, 8) = 清單1_dgv.Rows(計數1).Cells("楦型").Value
            xlSheet.Cells(計數1 + 4, 9) = 清單1_dgv.Rows(計數1).Cells("訂單數量").Value
            xlSheet.Cells(計數1 + 4, 10) = 清單1_dgv.Rows(計數1).Cells("交期開始").Value
            xlSheet.Cells(計數1 + 4, 11) = 清單1_dgv.Rows(計數1).Cells("交期結束").Value
            xlSheet.Cells(計數1 + 4, 12) = 清單1_dgv.Rows(計數1).Cells("單價").Value
            xlSheet.Cells(計數1 + 4, 13) = 清單1_dgv.Rows(計數1).Cells("銷售金額").Value
            xlSheet.Cells(計數1 + 4, 14) = 清單1_dgv.Rows(計數1).Cells("備註").Value
            xlSheet.Cells(計數1 + 4, 15) = 清單1_dgv.Rows(計數1).Cells("Price").Value
            xlSheet.Cells(計數1 + 4, 16) = 清單1_dgv.Rows(計數1).Cells("Discount price").Value
            xlSheet.Cells(計數1 + 4, 17) = 清單1_dgv.Rows(計數1).Cells("Commercial invoice").Value
            xlSheet.Cells(計數1 + 4, 18) = 清單1_dgv.Rows(計數1).Cells("Overage invoice").Value
            xlSheet.Cells(計數1 + 4, 19) = 清單1_dgv.Rows(計數1).Cells("Remark1").Value
            xlSheet.Cells(計數1 + 4, 20) = 清單1_dgv.Rows(計數1).Cells("Fty price").Value
            xlSheet.Cells(計數1 + 4, 21) = 清單1_dgv.Rows(計數1).Cells("Mold cost").Value
            xlSheet.Cells(計數1 + 4, 22) = "=U" & 計數1 + 4 & "*I" & 計數1 + 4
            xlSheet.Cells(計數1 + 4, 23) = 清單1_dgv.Rows(計數1).Cells("Amortization qty").Value
            xlSheet.Cells(計數1 + 4, 24) = "=IF((P" & 計數1 + 4 & "-U" & 計數1 + 4 & ")=0,0,(P" & 計數1 + 4 & "-T" & 計數1 + 4 & "-U" & 計數1 + 4 & ")/(P" & 計數1 + 4 & "-U" & 計數1 + 4 & "))"
            xlSheet.Cells(計數1 + 4, 25) = "=(P" & 計數1 + 4 & "-T" & 計數1 + 4 & "-U" & 計數1 + 4 & ")*I" & 計數1 + 4
            xlSheet.Cells(計數1 + 4, 26) = 清單1_dgv.Rows(計數1).Cells("Remark2").Value
            xlSheet.Cells(計數1 + 4, 27) = "=Q" & 計數1 + 4 & "*I" & 計數1 + 4
            ' Here AB is the overage invoice amount times the quantity, not the price difference
            ' used on the FIRST COST sheet.
            xlSheet.Cells(計數1 + 4, 28) = "=R" & 計數1 + 4 & "*I" & 計數1 + 4
            xlSheet.Cells(計數1 + 4, 29) = "=(T" & 計數1 + 4 & "+U" & 計數1 + 4 & ")*I" & 計數1 + 4
            xlSheet.Cells(計數1 + 4, 30) = "=M" & 計數1 + 4 & "-AC" & 計數1 + 4
            xlSheet.Cells(計數1 + 4, 31) = "=AA" & 計數1 + 4 & "-AC" & 計數1 + 4
            xlSheet.Cells(計數1 + 4, 32) = 清單1_dgv.Rows(計數1).Cells("Currency").Value
            xlSheet.Cells(計數1 + 4, 33) = 清單1_dgv.Rows(計數1).Cells("Exchange").Value
            xlSheet.Cells(計數1 + 4, 34) = 清單1_dgv.Rows(計數1).Cells("年份").Value

            ProgressBar1.Value = ((計數1 + 1) / 清單1_dgv.Rows.Count) * 100 '列印進度條
            N1 = 計數1
        Next
        CC(xlApp, xlSheet)


        '3:彙總
        xlSheet = xlBook.Worksheets.Add

        xlApp.Sheets(1).Name = "彙總"
        xlBook.Activate()
        xlSheet.Activate() '開新工作表
        ' On the summary sheet, row 4 holds LANDED BRANDED, row 5 FIRST COST and row 6 the
        ' combined totals. Each row is filled from the matching total text boxes.
        xlSheet.Cells(2, 1) = "ORDER SUMMARY DATA COLLECTION"
        xlSheet.Cells(3, 2) = "平均單價"
        xlSheet.Cells(3, 3) = "總雙數"
        xlSheet.Cells(3, 4) = "銷售金額"
        xlSheet.Cells(3, 5) = "客戶付款"
        xlSheet.Cells(3, 6) = "未收款項"
        xlSheet.Cells(3, 7) = "預收款項"
        xlSheet.Cells(3, 8) = "成本金額"
        xlSheet.Cells(3, 9) = "利潤"
        xlSheet.Cells(3, 10) = "實際收款"
        xlSheet.Cells(4, 1) = "LANDED BRANDED"
        ' The average unit price is sales divided by pairs. Excel shows #DIV/0! when the pair
        ' count in column C is zero or blank.
        xlSheet.Cells(4, 2) = "=D4/C4"
        ' The text box Text values are written as they stand, so these cells receive whatever text
        ' the form currently shows.
        xlSheet.Cells(4, 3) = LAND總雙數_tb.Text
        xlSheet.Cells(4, 4) = LAND銷售金額_tb.Text
        xlSheet.Cells(4, 5) = LAND客戶付款_tb.Text
        xlSheet.Cells(4, 6) = LAND未收款項_tb.Text
        xlSheet.Cells(4, 7) = LAND預收款項_tb.Text
        xlSheet.Cells(4, 8) = LAND成本金額_tb.Text
        xlSheet.Cells(4, 9) = LAND利潤_tb.Text
        xlSheet.Cells(4, 10) = LAND實際收款_tb.Text

        xlSheet.Cells(5, 1) = "FIRST                 COST"
        xlSheet.Cells(5, 2) = "=D5/C5"
        xlSheet.Cells(5, 3) = FIRST總雙數_tb.Text
        xlSheet.Cells(5, 4) = FIRST銷售金額_tb.Text
        xlSheet.Cells(5, 5) = COST客戶付款_tb.Text
        xlSheet.Cells(5, 6) = COST未收款項_tb.Text
        xlSheet.Cells(5, 7) = COST預收款項_tb.Text
        xlSheet.Cells(5, 8) = COST成本金額_tb.Text
        xlSheet.Cells(5, 9) = COST利潤_tb.Text
        xlSheet.Cells(5, 10) = COST實際收款_tb.Text
        xlSheet.Cells(6, 1) = "合                              計"
        xlSheet.Cells(6, 2) = "=D6/C6"
        xlSheet.Cells(6, 3) = 合計總雙數_tb.Text
        xlSheet.Cells(6, 4) = 合計銷售金額_tb.Text
        xlSheet.Cells(6, 5) = 合計客戶付款_tb.Text
        xlSheet.Cells(6, 6) = 合計未收款項_tb.Text
        xlSheet.Cells(6, 7) = 合計預收款項_tb.Text
        xlSheet.Cells(6, 8) = 合計成本金額_tb.Text
        xlSheet.Cells(6, 9) = 合計利潤_tb.Text

        ' The total of actual receipts goes in J7, below the totals row, not in J6. This lines it
        ' up with the formula note written into I7.
        xlSheet.Cells(7, 10) = 總實際收款_tb.Text

        ' The note in F7 states that receivable/payable equals advance receipts minus uncollected
        ' amounts. G7 receives that figure.
        xlSheet.Cells(7, 6) = "PS : 應收應付如果 = 正數，及為應付；如果 = 負數，及惟應收。    預收款項 - 未收款項 = 應收應付"
        xlSheet.Cells(7, 9) = "利潤 + 應收應付 = 總實際收款"

        xlSheet.Cells(7, 7) = 應收應付_tb.Text

        ' AA receives the summary sheet only after all of its cells have been written.
        AA(xlApp, xlSheet)

        ' Setting an empty string clears any print area on the active summary sheet.
        xlSheet.PageSetup.PrintArea = ""
        ' Selecting every cell and then B1 leaves B1 as the only selected cell.
        xlApp.Cells.Select()
        xlApp.Range("B1").Select()
        ' Excel is minimized but left open, before the completion message is shown.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")

    End Sub

    ''' <summary>
    ''' Adds a sheet to the given workbook and returns it, using the same Worksheets.Add call that
    ''' the click handler makes inline.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function
End Class
