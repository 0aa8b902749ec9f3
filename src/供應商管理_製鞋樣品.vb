''' <summary>Shoe-sample supplier list: search, add, edit, delete (not for suppliers used in sample-order parts) and print.</summary>
Public Class 供應商管理_製鞋樣品

    ''' <summary>
    ''' Same index mapping as the grid's columns 0 to 21. Position 9 is the 廠商類別_cb combo box, and
    ''' grid column 22, just past this list, holds the disabled flag.
    ''' </summary>
    Private Function 欄位() As Control()
        Return {供應商編號_tb, 供應商簡稱_tb, 公司名_tb, 公司地址_tb, 公司電話1_tb, 公司電話2_tb, 公司電話3_tb, 公司傳真1_tb, 公司傳真2_tb, 廠商類別_cb,
                聯繫人1_tb, 聯繫人2_tb, 聯繫人3_tb, 聯繫人1職稱_tb, 聯繫人2職稱_tb, 聯繫人3職稱_tb, 聯繫人1電話_tb, 聯繫人2電話_tb, 聯繫人3電話_tb,
                聯繫人1信箱_tb, 聯繫人2信箱_tb, 聯繫人3信箱_tb}
    End Function

    Private Sub Set_供應商清單()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_查閱讀取商表()
        da.Fill(表)
        主表單_dgv.DataSource = 表
        conn.Close()
    End Sub

    ''' <summary>
    ''' Items are added as the raw field values, not strings. The list is reloaded after the
    ''' category dialog closes.
    ''' </summary>
    Private Sub 廠商類別下拉清單載入()
        Call SQL_採購系統管理.SQL_廠商下拉清單()
        廠商類別_cb.Items.Clear()
        While dr.Read
            廠商類別_cb.Items.Add(dr("廠商類別"))
        End While
        conn.Close()
    End Sub

    Private Sub 供應商管理_製鞋樣品_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        供應商編號_tb.Enabled = False
        Call 廠商類別下拉清單載入()
        Call Set_供應商清單()
    End Sub

    Private Sub 主表單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' The order of 欄位() is the order of the query's columns; column 22 is the disabled flag.
        Dim 欄 = 欄位()
        For i = 0 To 欄.Length - 1
            欄(i).Text = 主表單_dgv.Item(i, e.RowIndex).Value.ToString
        Next
        停用_ch.Checked = 主表單_dgv.Item(22, e.RowIndex).Value.ToString = "True"
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        Call Set_供應商清單()
        PA = ""
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 供應商簡稱_tb.Text = "" Then
            MsgBox("供應商簡稱不可空白")
            Exit Sub
        End If
        Call SQL_採購系統管理.SQL_查詢供應商編碼()
        供應商編號_tb.Text = 下一個編號("SU", If(dr.Read, dr("供應商編碼").ToString, ""), 5)
        conn.Close()
        Call SQL_採購系統管理.SQL_新增供應商清單()
        conn.Close()
        Call Set_供應商清單()
        MsgBox("新增完成")
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 供應商編號_tb.Text = "" Then
            MsgBox("請先選擇供應商")
            Exit Sub
        End If
        Call SQL_採購系統管理.SQL_修改供應商清單()
        conn.Close()
        Call Set_供應商清單()
        MsgBox("修改完成")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 供應商編號_tb.Text = "" Then
            MsgBox("請先選擇供應商")
            Exit Sub
        End If
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' Checked after the user confirms. Any row returned means a sample-order part uses this
        ' supplier, and the delete stops.
        Call SQL_採購系統管理.SQL_查詢廠商()
        Dim 使用中 As Boolean = dr.Read
        conn.Close()
        If 使用中 Then
            MsgBox("該供應商已用於樣品單部件，不可刪除")
            Exit Sub
        End If
        Call SQL_採購系統管理.SQL_刪除供應商清單1()
        conn.Close()
        For Each 框 In 欄位()
            框.Text = ""
        Next
        Call Set_供應商清單()
        MsgBox("刪除完成")
    End Sub

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        列印用SQL = "SELECT * FROM 供應商清單 ORDER BY 供應商編碼"
        列印_供應商資料表.ShowDialog()
    End Sub

    ''' <summary>
    ''' 廠商類別修改 is True only while the dialog is open; the category dropdown is reloaded afterwards.
    ''' </summary>
    Private Sub 廠商類別清單_bt_Click(sender As Object, e As EventArgs) Handles 廠商類別清單_bt.Click
        清單修改.Close()
        廠商類別修改 = True
        清單修改.ShowDialog()
        廠商類別修改 = False
        Call 廠商類別下拉清單載入()
    End Sub
End Class
