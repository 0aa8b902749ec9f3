Imports Microsoft.Office.Interop

''' <summary>Lists sample orders by season and customer (樣品進度表分類5); each checked one prints a label on its own worksheet, laid out as 列印_樣品貼標.</summary>
Public Class 樣品標籤批量列印
    ''' <summary>
    ''' Holds the query result between reloads; Set_清單 clears it before each Fill so rows from an
    ''' earlier season or customer are not appended to the new ones.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private xlApp As Excel.Application
    Private xlSheet As Excel.Worksheet

    Private Sub 樣品標籤批量列印_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        ' Each lookup reads its rows from the shared reader dr and then closes conn, so the
        ' connection is free before SQL_客戶簡稱 runs.
        SQL_季節清單()
        季節_cb.Items.Clear()
        While dr.Read
            季節_cb.Items.Add(dr("SEASON"))
        End While
        conn.Close()
        ' 季節1_cb is filled with customer short names (客戶簡稱), and its text is printed as Customer
        ' on every label.
        SQL_客戶簡稱()
        季節1_cb.Items.Clear()
        While dr.Read
            季節1_cb.Items.Add(dr("客戶簡稱"))
        End While
        conn.Close()
    End Sub

    ''' <summary>Lists the sample orders; the query brings the SO into the 面料 and 大底 columns, kept first in the SO column, then replaced by the material names of the row's first 面料 and 大底.</summary>
    Private Sub Set_清單()
        主表單_dgv.DataSource = Nothing
        ds.Clear()
        SQL_主表單()
        da.Fill(ds)
        conn.Close()
        Dim 表 = ds.Tables(0)
        ' The SO column is added only when the query lacks it, so a table that already carries SO
        ' keeps its own column.
        If Not 表.Columns.Contains("SO") Then 表.Columns.Add("SO")
        For Each 列 As DataRow In 表.Rows
            列("SO") = 列("面料")
            列("選擇") = False
            ' PA is set to this row's 流水號 before both lookups run, so each row costs two extra
            ' queries.
            PA = 列("流水號").ToString
            列("面料") = 材料名稱(AddressOf SQL_一筆材料名稱)
            列("大底") = 材料名稱(AddressOf SQL_一筆材料名稱1)
        Next
        主表單_dgv.DataSource = 表
        主表單_dgv.Columns("流水號").Visible = False
    End Sub

    ''' <summary>
    ''' Runs the given query, then takes the first row's 材料名稱. It returns "" when the query returns
    ''' no row, and it closes conn in both cases.
    ''' </summary>
    Private Shared Function 材料名稱(查詢 As Action) As String
        查詢()
        材料名稱 = If(dr.Read, dr("材料名稱").ToString, "")
        conn.Close()
    End Function

    Private Sub 季節_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 季節_cb.SelectedIndexChanged, 季節1_cb.SelectedIndexChanged
        ' Both combo boxes share this handler, so the list loads only once a season and a customer
        ' are both chosen.
        If 季節_cb.Text = "" Or 季節1_cb.Text = "" Then Exit Sub
        Set_清單()
    End Sub

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        主表單_dgv.EndEdit()
        ' EndEdit commits a checkbox that is still being edited. True.Equals then passes only
        ' cells whose value is Boolean True, so False, Nothing and DBNull are all skipped.
        Dim 選擇列 = 主表單_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) True.Equals(r.Cells("選擇").Value)).ToList
        If 選擇列.Count = 0 Then
            MsgBox("沒有選擇要列印的資料")
            Exit Sub
        End If
        ' Each click starts its own Excel instance through late binding and replaces the xlApp
        ' field.
        xlApp = CreateObject("Excel.Application")
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
        xlSheet = xlBook.Worksheets(1)
        For i = 0 To 選擇列.Count - 1
            ' The first label uses the workbook's first sheet, and each later label adds a sheet
            ' after the current one, so the sheets follow the selection order; three checked rows
            ' give three sheets.
            If i > 0 Then xlSheet = xlBook.Worksheets.Add(After:=xlSheet)
            xlSheet.Activate()
            Dim 列 = 選擇列(i)
            ' Captions go in column A, rows 1 to 8, with values in column B. Rows 4 and 5 (Lining,
            ' Sock Lining) get a caption but no value.
            xlSheet.Cells(1, 1) = "Shoe Name : "
            xlSheet.Cells(2, 1) = "Style No : "
            xlSheet.Cells(3, 1) = "Upper : "
            xlSheet.Cells(4, 1) = "Lining : "
            xlSheet.Cells(5, 1) = "Sock Lining : "
            xlSheet.Cells(6, 1) = "Bottom : "
            xlSheet.Cells(7, 1) = "Season : "
            xlSheet.Cells(8, 1) = "Customer : "
            xlSheet.Cells(1, 2) = 列.Cells("型體名稱").Value
            xlSheet.Cells(2, 2) = 列.Cells("型體號碼").Value
            xlSheet.Cells(3, 2) = 列.Cells("面料").Value
            xlSheet.Cells(6, 2) = 列.Cells("大底").Value
            ' Season and Customer come from the combo boxes, so every label in one print run shows
            ' the same two values.
            xlSheet.Cells(7, 2) = 季節_cb.Text
            xlSheet.Cells(8, 2) = 季節1_cb.Text
            xlSheet.Cells(7, 3) = "Size : "
            xlSheet.Cells(7, 4) = 列.Cells("SIZE").Value
            xlSheet.Cells(1, 5) = "PURPOSE"
            xlSheet.Cells(2, 5) = "Color : "
            xlSheet.Cells(7, 5) = "Date : "
            xlSheet.Cells(8, 5) = "S/O# : "
            xlSheet.Cells(2, 6) = 列.Cells("顏色").Value
            xlSheet.Cells(7, 6) = 列.Cells("ETD").Value
            xlSheet.Cells(8, 6) = 列.Cells("SO").Value
            列印_樣品貼標.AA(xlApp, xlSheet)
            xlSheet.PageSetup.PrintArea = ""
            xlSheet.Range("B1").Select()
        Next
        ' The workbook stays open and unsaved in the minimized Excel window.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
    End Sub
End Class
