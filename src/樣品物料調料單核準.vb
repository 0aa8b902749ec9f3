''' <summary>樣品物料調料單核準: lists pending transfer slips and details; pick the approver's signature and make a verification code to approve, or delete the slip.</summary>
Public Class 樣品物料調料單核準

    Private Sub Set_清單()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_清單查詢()
        da.Fill(表)
        清單_dgv.DataSource = 表
        conn.Close()
    End Sub

    Private Sub Set_明細()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_明細查詢()
        da.Fill(表)
        明細_dgv.DataSource = 表
        conn.Close()
    End Sub

    ''' <summary>
    ''' Resets the slip fields, the signature and the details after an approve or delete, so a stale
    ''' verification code cannot be reused.
    ''' </summary>
    Private Sub 清空()
        樣品物料調料單單號_tb.Text = ""
        供應商編碼_cb.Text = ""
        圖片編碼_tb.Text = ""
        驗證碼_tb.Text = ""
        PictureBox1.Image = Nothing
        明細_dgv.DataSource = Nothing
    End Sub

    Private Sub 樣品物料調料單核準_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        樣品物料調料單單號_tb.Enabled = False
        圖片編碼_tb.Enabled = False
        驗證碼_tb.Enabled = False
        ' The supplier list is loaded once, when the form loads.
        Call SQL_採購系統管理.SQL_廠商表單()
        While dr.Read
            供應商編碼_cb.Items.Add(dr("供應商編碼").ToString)
        End While
        conn.Close()
        Call Set_清單()
        Dim 表 As New DataTable
        ' Loads the signature list into 簽名檔_dgv; its column 0 is read as the picture code when a
        ' row is clicked.
        Call SQL_採購系統管理.SQL_圖片流水號()
        da.Fill(表)
        簽名檔_dgv.DataSource = 表
        conn.Close()
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        樣品物料調料單單號_tb.Text = 清單_dgv.Item("調料單號", e.RowIndex).Value.ToString
        供應商編碼_cb.Text = 清單_dgv.Item("供應商編號", e.RowIndex).Value.ToString
        ' Runs after the slip number and supplier have been copied from the clicked row.
        Call Set_明細()
    End Sub

    Private Sub 供應商編碼_cb_TextChanged(sender As Object, e As EventArgs) Handles 供應商編碼_cb.TextChanged
        Call SQL_採購系統管理.SQL_聯繫人()
        Dim 有 As Boolean = dr.Read
        公司名_tb.Text = If(有, dr("公司名").ToString, "")
        公司電話_tb.Text = If(有, dr("公司電話1").ToString, "")
        聯繫人_tb.Text = If(有, dr("聯繫人1").ToString, "")
        ' Closes the connection whether or not the contact lookup returned a row.
        conn.Close()
    End Sub

    ''' <summary>Shows the chosen signature and makes a verification code that no other transfer slip has used.</summary>
    Private Sub 簽名檔_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 簽名檔_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        圖片編碼_tb.Text = 簽名檔_dgv.Item(0, e.RowIndex).Value.ToString
        Call SQL_採購系統管理.SQL_簽名檔圖片()
        PictureBox1.Image = If(dr.Read, Image.FromStream(New IO.MemoryStream(DirectCast(dr("簽名檔圖片"), Byte()))), Nothing)
        conn.Close()
        ' Seeds Rnd from the system timer, so the random part differs between runs.
        Randomize()
        Do
            驗證碼_tb.Text = 圖片編碼_tb.Text & "-" & Format(Now, "yyMMdd") & "-" & Format(Int(Rnd() * 1000000), "000000")
            Call SQL_採購系統管理.SQL_填入驗證碼()
            ' The result is read before conn closes. A returned row means the code is already in
            ' use, so the loop draws again, with no limit on tries.
            Dim 已用 As Boolean = dr.Read
            conn.Close()
            If Not 已用 Then Exit Do
        Loop
    End Sub

    Private Sub 核准_bt_Click(sender As Object, e As EventArgs) Handles 核准_bt.Click
        ' A slip must be chosen and a code generated; the code is set only by clicking a signature
        ' row.
        If 樣品物料調料單單號_tb.Text = "" Then
            MsgBox("沒有選擇調料單")
            Exit Sub
        End If
        If 驗證碼_tb.Text = "" Then
            MsgBox("沒有選擇簽名檔")
            Exit Sub
        End If
        ' Approves the slip, then clears the form and reloads the pending list.
        Call SQL_採購系統管理.SQL_更改核准簽名()
        conn.Close()
        MsgBox("單據  " & 樣品物料調料單單號_tb.Text & "  核准完成")
        Call 清空()
        Call Set_清單()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 樣品物料調料單單號_tb.Text = "" Then
            MsgBox("沒有選擇調料單")
            Exit Sub
        End If
        ' Only OK continues; Cancel or closing the box leaves the slip untouched.
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' The header is deleted first, then the details, with conn closed after each query.
        Call SQL_採購系統管理.SQL_刪除樣品物料調料單抬頭1()
        conn.Close()
        Call SQL_採購系統管理.SQL_刪除樣品物料調料單明細1()
        conn.Close()
        Call 清空()
        Call Set_清單()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        Call Set_清單()
        ' PA is emptied so later reloads run without the keyword.
        PA = ""
    End Sub
End Class
