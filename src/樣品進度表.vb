Imports Microsoft.Office.Interop

Partial Public Class 樣品進度表
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    Private ReadOnly ds4 As New DataSet
    Private ReadOnly ds5 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds7 As New DataSet
    ''' <summary>N1: row count of 進度表_dgv; N2: row number of the chosen version in 版本_dgv.</summary>
    Private N1, N2 As Integer
    Private xlApp As Excel.Application
    Private xlSheet As Excel.Worksheet

    Private Sub 樣品進度表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        文字提醒_lb.Text = 樣品進度表分類1
        Set_清單8()
        季節客戶下拉載入()
    End Sub

    ''' <summary>The SEASON and CUST drop-down lists come from this category's season-customer table.</summary>
    Private Sub 季節客戶下拉載入()
        SEASON_cb.Items.Clear()
        CUST_cb.Items.Clear()
        For Each 列 As DataRow In ds8.Tables(0).Rows
            If Not SEASON_cb.Items.Contains(列("季節")) Then SEASON_cb.Items.Add(列("季節"))
            If Not CUST_cb.Items.Contains(列("客戶")) Then CUST_cb.Items.Add(列("客戶"))
        Next
    End Sub

    ''' <summary>Reads the versions, progress table and A-F parts of the chosen season and customer; with 歷史 = True every version is read, otherwise only the latest of each SO.</summary>
    Private Sub 讀取進度表(Optional 歷史 As Boolean = False)
        If SEASON_cb.Text = "" Or CUST_cb.Text = "" Then Exit Sub
        Set_清單1()
        If 歷史 Then
            For Each 格 In {進度表_dgv, 部件A_dgv, 部件B_dgv, 部件C_dgv, 部件D_dgv, 部件E_dgv, 部件F_dgv}
                格.DataSource = Nothing
            Next
            For Each 表 In {ds, ds2, ds3, ds4, ds5, ds6, ds7}
                表.Clear()
            Next
            For N = 0 To 版本_dgv.Rows.Count - 1
                N2 = N
                Set_讀取清單() : Set_讀取清單2() : Set_讀取清單3() : Set_讀取清單4()
                Set_讀取清單5() : Set_讀取清單6() : Set_讀取清單7()
            Next
        Else
            Set_清單() : Set_清單2() : Set_清單3() : Set_清單4() : Set_清單5() : Set_清單6() : Set_清單7()
        End If
        填入部件("UPPER", 部件A_dgv)
        填入部件("LINING", 部件B_dgv)
        填入部件("BUCKLE", 部件C_dgv)
        填入部件("SOCK LINING", 部件D_dgv)
        填入部件("BOTTOM", 部件E_dgv)
        填入部件("OTHER", 部件F_dgv)
        Set_grid0()
    End Sub

    ''' <summary>Writes the part table's materials into the progress table's columns by serial number, in the format of the English version's 導入A類料: "n、部件 - 名稱-說明-備註-廠商", skipping blank fields.</summary>
    Private Sub 填入部件(欄 As String, 部件 As DataGridView)
        For Each 列 As DataGridViewRow In 進度表_dgv.Rows
            Dim 文字 As String = "", n As Integer = 1
            For Each 件 As DataGridViewRow In 部件.Rows
                If 件.Cells("流水號").Value.ToString = 列.Cells("流水號").Value.ToString Then
                    Dim 內容 = String.Join("-", {"材料名稱", "材料說明", "備註", "廠商"}.Select(Function(c) 件.Cells(c).Value.ToString).Where(Function(t) t <> ""))
                    If 內容 <> "" Then 文字 &= If(文字 = "", "", " " & vbCrLf & " ") & n & "、" & 件.Cells("部件").Value.ToString & " - " & 內容
                    n += 1
                End If
            Next
            列.Cells(欄).Value = 文字
        Next
    End Sub

    ''' <summary>Mono's DataGridView makes no column for a byte-array field: an (unbound) picture column is added so the column order matches SQL_進度表清單.</summary>
    Private Sub 進度表_dgv_DataSourceChanged(sender As Object, e As EventArgs) Handles 進度表_dgv.DataSourceChanged
        Dim 表 = TryCast(進度表_dgv.DataSource, DataTable)
        If 表 Is Nothing Then
            If 進度表_dgv.Columns.Contains("圖片") Then 進度表_dgv.Columns.Remove("圖片")
        ElseIf 表.Columns.Contains("圖片") And Not 進度表_dgv.Columns.Contains("圖片") Then
            進度表_dgv.Columns.Insert(表.Columns("圖片").Ordinal, New DataGridViewImageColumn With {.Name = "圖片"})
        End If
    End Sub

    Private Sub SEASON_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SEASON_cb.SelectedIndexChanged, CUST_cb.SelectedIndexChanged
        讀取進度表()
    End Sub

    Private Sub 季節客戶_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 季節客戶_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Clear CUST first, so a season change does not read with the old customer
        CUST_cb.SelectedIndex = -1
        SEASON_cb.Text = 季節客戶_dgv.Rows(e.RowIndex).Cells("季節").Value.ToString
        CUST_cb.Text = 季節客戶_dgv.Rows(e.RowIndex).Cells("客戶").Value.ToString
    End Sub

    Private Sub 重新讀取_bt_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        Dim 季節 = SEASON_cb.Text, 客戶 = CUST_cb.Text
        Set_清單8()
        季節客戶下拉載入()
        SEASON_cb.Text = 季節
        CUST_cb.Text = 客戶
    End Sub

    Private Sub 查看歷史進度表資料_bt_Click(sender As Object, e As EventArgs) Handles 查看歷史進度表資料_bt.Click
        讀取進度表(True)
    End Sub

    Private Sub 全部選擇_bt_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click, 全部取消_bt.Click
        ' Leave the cell being edited first, or ending the edit would write the old value back
        進度表_dgv.CurrentCell = Nothing
        For Each 列 As DataGridViewRow In 進度表_dgv.Rows
            列.Cells("選擇").Value = sender Is 全部選擇_bt
        Next
    End Sub

    Private Sub 關閉_bt_Click(sender As Object, e As EventArgs) Handles 關閉_bt.Click
        Close()
    End Sub

    Private Sub 進度表_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 進度表_dgv.RowPostPaint
        畫分隔線(進度表_dgv, e, "型體號碼")
    End Sub

    Private Sub 部件F_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 部件F_dgv.RowPostPaint
        畫分隔線(部件F_dgv, e, "流水號")
    End Sub

    ''' <summary>Where 欄 differs between the row and the next, draws a blue line under the row to separate the groups.</summary>
    Private Shared Sub 畫分隔線(格 As DataGridView, e As DataGridViewRowPostPaintEventArgs, 欄 As String)
        If e.RowIndex = 格.Rows.Count - 1 Then Exit Sub
        If 格.Rows(e.RowIndex).Cells(欄).Value.ToString <> 格.Rows(e.RowIndex + 1).Cells(欄).Value.ToString Then
            Dim x As Integer = If(格.RowHeadersVisible, 格.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Using 筆 As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(筆, x, y, x + 格.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 格.HorizontalScrollingOffset, y)
            End Using
        End If
    End Sub

    ''' <summary>Prints the checked rows to a new Excel worksheet: title in row 1, column names in row 2, one row each, pictures pasted in column B.</summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        進度表_dgv.EndEdit()
        Dim 選擇列 = 進度表_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) True.Equals(r.Cells("選擇").Value)).ToList
        If 選擇列.Count = 0 Then
            MsgBox("沒有選擇要列印的資料")
            Exit Sub
        End If
        xlApp = CreateObject("Excel.Application")
        Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = xlBook.Worksheets.Add()
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        Dim 欄位 = {"序號", "圖片", "STYLE", "工廠", "ISS_DATE", "ETA", "顏色", "數量", "SIZE", "UPPER", "LINING", "BUCKLE", "SOCK LINING", "BOTTOM", "OTHER"}
        xlSheet.Cells(1, 1) = "樣品進度表 " & 樣品進度表分類1 & "  " & SEASON_cb.Text & "  " & CUST_cb.Text
        For c = 0 To 欄位.Length - 1
            xlSheet.Cells(2, c + 1) = 欄位(c)
        Next
        For r = 0 To 選擇列.Count - 1
            For c = 0 To 欄位.Length - 1
                If 欄位(c) <> "圖片" Then xlSheet.Cells(r + 3, c + 1) = 選擇列(r).Cells(欄位(c)).Value
            Next
            SSDD = 選擇列(r).Cells("型體號碼").Value.ToString
            圖片貼上(r + 3)
        Next
        進度表格式(選擇列.Count + 2)

        xlSheet.PageSetup.PrintArea = ""
        xlSheet.Range("A1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
    End Sub

    ''' <summary>Pastes the sketch picture of the style number (SSDD) through the clipboard into column B of the row; nothing when there is no picture.</summary>
    Private Sub 圖片貼上(列 As Integer)
        SQL_圖片導入2()
        PictureBox2.Image = Nothing
        If dr.Read AndAlso Not IsDBNull(dr("圖片")) Then PictureBox2.Image = Image.FromStream(New IO.MemoryStream(CType(dr("圖片"), Byte())))
        conn.Close()
        If PictureBox2.Image Is Nothing Then Exit Sub
        Clipboard.SetDataObject(PictureBox2.Image)
        xlSheet.Range("B" & 列).Select()
        xlSheet.Paste()
        xlApp.Selection.ShapeRange.Height = 95
    End Sub

    Private Sub 進度表格式(末列 As Integer)
        xlSheet.Cells.Select()
        xlApp.Selection.Font.Name = "微軟正黑體"
        xlApp.Selection.Font.Size = 10
        xlSheet.Rows("1:2").Select()
        xlApp.Selection.Font.Bold = True
        xlSheet.Rows("3:" & 末列).Select()
        xlApp.Selection.RowHeight = 105
        xlApp.Selection.VerticalAlignment = Excel.Constants.xlCenter
        xlApp.Selection.WrapText = True
        xlSheet.Columns("B:B").Select()
        xlApp.Selection.ColumnWidth = 18
        xlSheet.Columns("J:O").Select()
        xlApp.Selection.ColumnWidth = 30
        If 全部列印自動框線_cb.Checked Then
            xlSheet.Range("A2:O" & 末列).Select()
            For Each 邊 In {Excel.XlBordersIndex.xlEdgeLeft, Excel.XlBordersIndex.xlEdgeTop, Excel.XlBordersIndex.xlEdgeBottom,
                           Excel.XlBordersIndex.xlEdgeRight, Excel.XlBordersIndex.xlInsideVertical, Excel.XlBordersIndex.xlInsideHorizontal}
                xlApp.Selection.Borders(邊).LineStyle = Excel.XlLineStyle.xlContinuous
                xlApp.Selection.Borders(邊).Weight = Excel.XlBorderWeight.xlThin
            Next
        End If
        xlApp.ActiveWindow.DisplayGridlines = False
        With xlApp.ActiveSheet.PageSetup
            .PrintTitleRows = "$1:$2"
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = False
        End With
    End Sub
End Class
