''' <summary>
''' 量產訂單控制表: unshipped, non-CXL orders; open 訂單明細表, ship (writes 貨款匯入出款明細表 and the order), CXL, delete a whole order, print the control table.
''' </summary>
Public Class 量產訂單控制表
    ''' <summary>
    ''' ds backs the main grid; ds1 holds the single-row lookup used when shipping one row.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet

    Private Sub Set_清單()
        主表單_dgv.DataSource = Nothing : ds.Clear()
        SQL_量產訂單管理系統.SQL_控制表清單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Every column from index 18 on is hidden, then 出貨數量 is shown again wherever it sits.
        For i = 18 To 主表單_dgv.Columns.Count - 1
            主表單_dgv.Columns(i).Visible = False
        Next
        主表單_dgv.Columns("出貨數量").Visible = True
        主表單_dgv.Columns("訂單數量").DefaultCellStyle.Format = "#,##0"
    End Sub

    Private Sub 量產訂單控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True
        Set_清單()
    End Sub

    Private Sub 主表單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' A click on the column header row gives RowIndex -1 and has no row to read.
        If e.RowIndex = -1 Then Exit Sub
        訂單流水號_tb.Text = 主表單_dgv.Rows(e.RowIndex).Cells("訂單流水號").Value.ToString
        資料流水號_tb.Text = 主表單_dgv.Rows(e.RowIndex).Cells("資料流水號").Value.ToString
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        Set_清單()
        PA = ""
    End Sub

    Private Sub 開啟訂單明細表_bt_Click(sender As Object, e As EventArgs) Handles 開啟訂單明細表_bt.Click
        If 訂單流水號_tb.Text = "" Then
            MsgBox("請先選擇訂單資料")
            Exit Sub
        End If
        PA = 訂單流水號_tb.Text
        量產訂單明細表.MdiParent = JALRORIA
        量產訂單明細表.Show()
        量產訂單明細表.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Builds the next payment serial from the last one read. For example, "SH00000041" trims to
    ''' "SH", so 位數 is 8, and 41 + 1 padded to 8 digits gives "SH00000042". With no row, counting
    ''' starts from "SH00000000". PadLeft never truncates, so "SH99999999" becomes "SH100000000".
    ''' </summary>
    Private Function 下一個貨款流水號() As String
        SQL_量產訂單管理系統.SQL_貨款流水號()
        Dim 上一號 = If(dr.Read, dr(0).ToString, "SH00000000")
        conn.Close()
        Dim 位數 = 上一號.Length - 上一號.TrimEnd("0123456789".ToCharArray).Length
        Return Strings.Left(上一號, 上一號.Length - 位數) & CStr(Val(Strings.Right(上一號, 位數)) + 1).PadLeft(位數, "0"c)
    End Function

    ''' <summary>Ships the one selected row (quantity from 出貨數量_tb): adds a payment detail, adds to the order's shipped quantity, and takes the actual ex-factory date from 時間_dtp.</summary>
    Private Sub 出貨_bt_Click(sender As Object, e As EventArgs) Handles 出貨_bt.Click
        If 資料流水號_tb.Text = "" Then
            MsgBox("請先選擇資料")
            Exit Sub
        End If
        ' Val gives 0 for blank or non-numeric text, so those are rejected along with zero and
        ' negatives.
        If Val(出貨數量_tb.Text) <= 0 Then
            MsgBox("請輸入出貨數量")
            Exit Sub
        End If
        ds1.Clear()
        SQL_量產訂單管理系統.SQL_次清單()
        da.Fill(ds1)
        conn.Close()
        ' An empty lookup result is reported as the row having been cancelled, and nothing is
        ' written.
        If ds1.Tables(0).Rows.Count = 0 Then
            MsgBox("此筆訂單已CXL")
            Exit Sub
        End If
        Dim 列 = ds1.Tables(0).Rows(0)
        ' ESTR is fetched before the PA slots are filled, because 下一個貨款流水號 opens and closes the
        ' shared connection itself.
        ESTR = 下一個貨款流水號()
        PA2 = 列("資料流水號").ToString : PA3 = 列("訂單流水號").ToString : PA4 = 列("年份季度").ToString : PA5 = 列("客戶訂單號").ToString
        PA6 = 列("型體號碼").ToString : PA7 = 列("顏色").ToString : PA8 = 列("楦型").ToString : PA9 = 列("訂單數量").ToString
        SQL_量產訂單管理系統.SQL_新增貨款匯入出款明細表()
        conn.Close()
        ' The new shipped total adds this shipment to the value just read from the database, not
        ' from the grid. For example, 300 already shipped plus 200 gives 500.
        EDRW = Val(列("出貨數量").ToString) + Val(出貨數量_tb.Text)
        SQL_量產訂單管理系統.SQL_更改訂單控制表3()
        conn.Close()
        Set_清單()
        MsgBox("出貨完成")
    End Sub

    ''' <summary>Ships a whole order: each of its rows in the list adds a payment detail for the unshipped quantity, and the shipped quantity is filled up to the order quantity.</summary>
    Private Sub 整張出貨_bt_Click(sender As Object, e As EventArgs) Handles 整張出貨_bt.Click
        If 訂單流水號_tb.Text = "" Then
            MsgBox("請先選擇訂單資料")
            Exit Sub
        End If
        If MsgBox("確定整張訂單出貨?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' Only grid rows whose 訂單流水號 matches the selected order are shipped, and each one gets its
        ' own new payment serial.
        For Each 列 As DataGridViewRow In 主表單_dgv.Rows
            Dim c = 列.Cells
            If c("訂單流水號").Value.ToString <> 訂單流水號_tb.Text Then Continue For
            ESTR = 下一個貨款流水號()
            PA18 = c("資料流水號").Value.ToString : PA19 = c("訂單流水號").Value.ToString : PA20 = c("年份季度").Value.ToString : PA21 = c("客戶訂單號").Value.ToString
            PA22 = c("型體號碼").Value.ToString : PA23 = c("顏色").Value.ToString : PA24 = c("楦型").Value.ToString : PA25 = c("訂單數量").Value.ToString
            ' PA26 is the unshipped remainder. For example, an order quantity of 1000 with 400
            ' shipped gives 600.
            PA26 = Val(PA25) - Val(c("出貨數量").Value.ToString)
            SQL_量產訂單管理系統.SQL_新增貨款匯入出款明細表3()
            conn.Close()
            ' PA27 takes the order quantity so the shipped amount is filled up to it, and PA28
            ' carries this row's 資料流水號 to the update.
            PA27 = PA25 : PA28 = PA18
            SQL_量產訂單管理系統.SQL_更改訂單控制表2()
            conn.Close()
        Next
        Set_清單()
        MsgBox("出貨完成")
    End Sub

    Private Sub CXL_bt_Click(sender As Object, e As EventArgs) Handles CXL_bt.Click
        If 資料流水號_tb.Text = "" Then
            MsgBox("請先選擇資料")
            Exit Sub
        End If
        If MsgBox(If(整張訂單CXL_ch.Checked, "確定整張訂單CXL?", "確定此筆CXL?"), MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_量產訂單管理系統.SQL_更改訂單控制表1()
        conn.Close()
        Set_清單()
        MsgBox("CXL完成")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 訂單流水號_tb.Text = "" Then
            MsgBox("請先選擇訂單資料")
            Exit Sub
        End If
        If MsgBox("確定要刪除整張訂單?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' The three deletes each close the shared connection before the next one runs. The
        ' selection boxes are then cleared, so a further action needs a new selection.
        SQL_量產訂單管理系統.SQL_刪除訂單明細表抬頭()
        conn.Close()
        SQL_量產訂單管理系統.SQL_刪除訂單控制表1()
        conn.Close()
        SQL_量產訂單管理系統.SQL_刪除訂單明細表1()
        conn.Close()
        訂單流水號_tb.Text = ""
        資料流水號_tb.Text = ""
        Set_清單()
        MsgBox("刪除完成")
    End Sub

    ''' <summary>Prints the control table: the print screen appends gUnion_SQL_查詢字串 after FROM 訂單控制表; an empty string means the whole 訂單控制表.</summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        gUnion_SQL_查詢字串 = ""
        列印_量產訂單控制表.Show()
    End Sub
End Class
