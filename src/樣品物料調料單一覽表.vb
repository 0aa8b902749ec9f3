''' <summary>樣品物料調料單一覽表: approved transfer slips and their details, with the approver's signature and the supplier's contact data.</summary>
Public Class 樣品物料調料單一覽表

    Private Sub Set_清單()
        Dim 表 As New DataTable
        ' Fills a new table on each call, so reloading never appends old rows. 搜尋_bt_Click calls
        ' it with PA holding the keyword.
        Call SQL_採購系統管理.SQL_已審核清單()
        da.Fill(表)
        清單_dgv.DataSource = 表
        conn.Close()
    End Sub

    Private Sub 樣品物料調料單一覽表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        樣品物料調料單單號_tb.Enabled = False
        圖片編碼_tb.Enabled = False
        驗證碼_tb.Enabled = False
        Call Set_清單()
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' A header click (row -1) is ignored.
        If e.RowIndex = -1 Then Exit Sub
        樣品物料調料單單號_tb.Text = 清單_dgv.Item("調料單號", e.RowIndex).Value.ToString
        圖片編碼_tb.Text = 清單_dgv.Item("核准簽名", e.RowIndex).Value.ToString
        驗證碼_tb.Text = 清單_dgv.Item("驗證碼", e.RowIndex).Value.ToString
        供應商編碼_cb.Text = 清單_dgv.Item("供應商編號", e.RowIndex).Value.ToString
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_明細清單1()
        da.Fill(表)
        明細_dgv.DataSource = 表
        conn.Close()
        Call SQL_採購系統管理.SQL_簽名檔管理()
        ' When the signature query returns no row the picture is cleared; otherwise the 簽名檔圖片
        ' bytes are decoded through a MemoryStream.
        PictureBox1.Image = If(dr.Read, Image.FromStream(New IO.MemoryStream(DirectCast(dr("簽名檔圖片"), Byte()))), Nothing)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Setting 供應商編碼_cb.Text in CellClick raises this handler too, so the contact fields refresh on
    ''' every row pick. They become empty when there is no match.
    ''' </summary>
    Private Sub 供應商編碼_cb_TextChanged(sender As Object, e As EventArgs) Handles 供應商編碼_cb.TextChanged
        Call SQL_採購系統管理.SQL_公司電話1()
        Dim 有 As Boolean = dr.Read
        公司名_tb.Text = If(有, dr("公司名").ToString, "")
        公司電話_tb.Text = If(有, dr("公司電話1").ToString, "")
        聯繫人_tb.Text = If(有, dr("聯繫人1").ToString, "")
        conn.Close()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        Call Set_清單()
        ' PA is emptied right after the search, so it holds the keyword only for that one reload.
        PA = ""
    End Sub
End Class
