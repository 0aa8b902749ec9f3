''' <summary>樣品物料調料單申請: open a new slip, edit header and details, delete; a new slip left unfinished is deleted when the screen closes.</summary>
Public Class 樣品物料調料單申請

    Private Sub Set_調料單清單()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_調料單清單()
        da.Fill(表)
        清單_dgv.DataSource = 表
        conn.Close()
    End Sub

    Private Sub Set_明細清單()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_明細清單()
        da.Fill(表)
        明細_dgv.DataSource = 表
        conn.Close()
        明細_dgv.Columns("調料單號").Visible = False
        明細_dgv.Columns("項次").ReadOnly = True
        明細_dgv.Columns("金額").ReadOnly = True
    End Sub

    ''' <summary>Clears the drop-down list first, then runs query 讀取 and adds the values of 欄 one by one.</summary>
    Private Sub 載入清單(cb As ComboBox, 欄 As String, 讀取 As Action)
        ' Clearing first means a reload with another query, such as a vendor category change,
        ' replaces the list instead of adding to it.
        cb.Items.Clear()
        讀取()
        While dr.Read
            cb.Items.Add(dr(欄).ToString)
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' True means a new slip is open: 開立 is off and finish, add line and delete line are on. The
    ''' three edit buttons always start off; callers turn them on again. The Closing handler reads
    ''' 申請完成_bt.Enabled as the unfinished-slip flag.
    ''' </summary>
    Private Sub 按鈕狀態(新單 As Boolean)
        開立_bt.Enabled = Not 新單
        申請完成_bt.Enabled = 新單
        新增_bt.Enabled = 新單
        刪除_bt.Enabled = 新單
        修改_bt.Enabled = False
        修改存檔_bt.Enabled = False
        刪除1_bt.Enabled = False
    End Sub

    Private Sub 清空()
        樣品物料調料單單號_tb.Text = ""
        項次_tb.Text = ""
        ' Empty the rows but keep the columns: Mono's paint fails when a scrolled grid loses its columns.
        CType(明細_dgv.DataSource, DataTable).Clear()
    End Sub

    Private Sub 樣品物料調料單申請_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        樣品物料調料單單號_tb.Enabled = False
        項次_tb.Enabled = False
        載入清單(廠商類別_cb, "類別", AddressOf SQL_採購系統管理.SQL_公司傳真)
        載入清單(供應商編碼_cb, "供應商編碼", AddressOf SQL_採購系統管理.SQL_廠商停用)
        載入清單(提取人_cb, "姓名", AddressOf SQL_採購系統管理.SQL_權限表)
        載入清單(發件人_cb, "姓名", AddressOf SQL_採購系統管理.SQL_權限表)
        載入清單(for_cb, "客戶簡稱", AddressOf SQL_採購系統管理.SQL_客戶表)
        載入清單(年份_cb, "年份", AddressOf SQL_採購系統管理.SQL_年份清單)
        Call 按鈕狀態(False)
        Call Set_調料單清單()
    End Sub

    ''' <summary>
    ''' If finishing is still enabled, the header that 開立 wrote at once is deleted along with its
    ''' details, so no blank slip is left behind.
    ''' </summary>
    Private Sub 樣品物料調料單申請_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If 申請完成_bt.Enabled Then
            Call SQL_採購系統管理.SQL_刪除樣品物料調料單抬頭()
            conn.Close()
            Call SQL_採購系統管理.SQL_刪除樣品物料調料單明細()
            conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the supplier codes loaded at form load with those of the chosen category.
    ''' </summary>
    Private Sub 廠商類別_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 廠商類別_cb.SelectedIndexChanged
        載入清單(供應商編碼_cb, "供應商編碼", AddressOf SQL_採購系統管理.SQL_廠商類別)
    End Sub

    Private Sub 供應商編碼_cb_TextChanged(sender As Object, e As EventArgs) Handles 供應商編碼_cb.TextChanged
        Call SQL_採購系統管理.SQL_查詢公司電話()
        Dim 有 As Boolean = dr.Read
        公司名_tb.Text = If(有, dr("公司名").ToString, "")
        公司電話_tb.Text = If(有, dr("公司電話1").ToString, "")
        聯繫人_tb.Text = If(有, dr("聯繫人1").ToString, "")
        conn.Close()
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' While a new slip is unfinished, no other slip is switched in, so closing deletes the right number.
        If e.RowIndex = -1 Or 申請完成_bt.Enabled Then Exit Sub
        ' Setting 供應商編碼_cb.Text here also refreshes the supplier's contact fields through
        ' TextChanged.
        Dim 列 = 清單_dgv.Rows(e.RowIndex)
        樣品物料調料單單號_tb.Text = 列.Cells("調料單號").Value.ToString
        供應商編碼_cb.Text = 列.Cells("供應商編號").Value.ToString
        for_cb.Text = 列.Cells("客戶").Value.ToString
        年份_cb.Text = 列.Cells("SHOW年").Value.ToString
        月份_cb.Text = 列.Cells("SHOW月").Value.ToString
        發件人_cb.Text = 列.Cells("發件人").Value.ToString
        提取人_cb.Text = 列.Cells("收件人").Value.ToString
        ' Leaves the read-only state and then enables editing or deleting the chosen slip.
        Call 按鈕狀態(False)
        修改_bt.Enabled = True
        刪除1_bt.Enabled = True
        Call Set_明細清單()
    End Sub

    Private Sub 明細_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        項次_tb.Text = 明細_dgv.Item("項次", e.RowIndex).Value.ToString
    End Sub

    ''' <summary>Writes back the header (date, sender, picker, customer, supplier, SHOW年月) and every detail line.</summary>
    Private Sub 存檔()
        ' The header is written first with today's date, then each detail row, with 項次 choosing
        ' which line each update changes.
        DTP = Format(Today, "yyyy/MM/dd")
        Call SQL_採購系統管理.SQL_修改樣品物料調料單抬頭()
        conn.Close()
        For Each 列 As DataGridViewRow In 明細_dgv.Rows
            PA5 = 列.Cells("名稱").Value.ToString
            PA6 = 列.Cells("規格").Value.ToString
            PA7 = 列.Cells("顏色").Value.ToString
            PA8 = 列.Cells("單位").Value.ToString
            ' Val turns the cell text into a number: "" gives 0 and "12.5kg" gives 12.5.
            PA9 = Val(列.Cells("數量").Value.ToString)
            PA10 = Val(列.Cells("單價").Value.ToString)
            PA11 = 列.Cells("備註").Value.ToString
            PA12 = 列.Cells("項次").Value.ToString
            Call SQL_採購系統管理.SQL_修改樣品物料調料單明細()
            conn.Close()
        Next
    End Sub

    ''' <summary>Takes the first unused number from MR-date-001 on and writes a blank header.</summary>
    Private Sub 開立_bt_Click(sender As Object, e As EventArgs) Handles 開立_bt.Click
        DTP = Format(Today, "yyyy/MM/dd")
        ' Tries MR-yyyyMMdd-001 upward and stops at the first number that has no row. If 001 and
        ' 002 already exist, 003 is used.
        For i = 1 To 999
            樣品物料調料單單號_tb.Text = "MR-" & Format(Today, "yyyyMMdd") & "-" & Format(i, "000")
            Call SQL_採購系統管理.SQL_新增調料單號()
            Dim 已用 As Boolean = dr.Read
            conn.Close()
            If Not 已用 Then Exit For
        Next
        ' The blank header is written at once, so the number is taken; finishing or closing the
        ' form settles it.
        Call SQL_採購系統管理.SQL_新增樣品物料調料單抬頭()
        conn.Close()
        Call Set_明細清單()
        Call 按鈕狀態(True)
    End Sub

    Private Sub 申請完成_bt_Click(sender As Object, e As EventArgs) Handles 申請完成_bt.Click
        ' A supplier is required before the slip can be finished.
        If 供應商編碼_cb.Text = "" Then
            MsgBox("請選擇供應商")
            Exit Sub
        End If
        明細_dgv.EndEdit() ' commit a cell still being edited so 存檔 saves it
        Call 存檔()
        ' Turning the new-slip state off clears the flag, so closing the form no longer deletes
        ' this slip.
        Call 按鈕狀態(False)
        Call 清空()
        Call Set_調料單清單()
        MsgBox("申請完成，請通知主管核准。")
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        ' Saves first, so grid edits are not lost when Set_明細清單 reloads the lines.
        Call 存檔()
        Call SQL_採購系統管理.SQL_查詢最後一筆項次1()
        新項次 = Format(Val(If(dr.Read, dr("項次").ToString, "0")) + 1, "00")
        conn.Close()
        Call SQL_採購系統管理.SQL_新增樣品物料調料單明細()
        conn.Close()
        Call Set_明細清單()
    End Sub

    ''' <summary>Deletes the chosen line and renumbers the other lines in order as 01, 02...</summary>
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 項次_tb.Text = "" Then
            MsgBox("未選擇需要刪除的資料")
            Exit Sub
        End If
        ' Saves the other lines' edits before the reload discards them.
        Call 存檔()
        Call SQL_採購系統管理.SQL_刪除樣品物料調料單明細2()
        conn.Close()
        Call Set_明細清單()
        For k = 0 To 明細_dgv.Rows.Count - 1
            新項次 = Format(k + 1, "00")
            PA16 = 明細_dgv.Rows(k).Cells("項次").Value.ToString
            Call SQL_採購系統管理.SQL_修改項次1()
            conn.Close()
        Next
        項次_tb.Text = ""
        Call Set_明細清單()
    End Sub

    ''' <summary>
    ''' Edit mode turns on line adding, line deleting and saving for the loaded slip.
    ''' </summary>
    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        修改_bt.Enabled = False
        修改存檔_bt.Enabled = True
        新增_bt.Enabled = True
        刪除_bt.Enabled = True
    End Sub

    Private Sub 修改存檔_bt_Click(sender As Object, e As EventArgs) Handles 修改存檔_bt.Click
        ' Saves, then returns to the read-only state while keeping edit and delete available for
        ' the same slip.
        Call 存檔()
        Call 按鈕狀態(False)
        修改_bt.Enabled = True
        刪除1_bt.Enabled = True
        Call Set_調料單清單()
        MsgBox("修改完成")
    End Sub

    Private Sub 刪除1_bt_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' Header then details are deleted. 按鈕狀態(False) leaves the new-slip state off, so closing
        ' will not try to delete again.
        Call SQL_採購系統管理.SQL_刪除樣品物料調料單抬頭()
        conn.Close()
        Call SQL_採購系統管理.SQL_刪除樣品物料調料單明細()
        conn.Close()
        Call 清空()
        Call 按鈕狀態(False)
        Call Set_調料單清單()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        ' PA holds the keyword only during this reload and is emptied afterwards.
        Call Set_調料單清單()
        PA = ""
    End Sub
End Class
