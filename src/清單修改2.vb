''' <summary>List editing of INVOICE用客戶資料 (ATTN, TEL), opened by 新增清單_bt of 樣品INVOICE: list, add, edit, delete.</summary>
Public Class 清單修改2
    ''' <summary>
    ''' Reused on every reload. Set_資料清單 clears it first, because Fill would otherwise add the new
    ''' rows to the rows already in the table and list every entry twice.
    ''' </summary>
    Private ReadOnly ds As New DataSet

    Private Sub Set_資料清單()
        清單_dgv.DataSource = Nothing
        ds.Clear()
        ConnOpen()
        ' SQL1 is set before CmdSet_For_DGV runs, the same order 執行 keeps, and conn is closed only
        ' after Fill has read the rows.
        SQL1 = "SELECT ATTN, TEL FROM INVOICE用客戶資料 ORDER BY ATTN"
        CmdSet_For_DGV()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>Runs SQL with @P1, @P2... parameters, the result in dr; the caller closes the connection after reading.</summary>
    Private Sub 執行(SQL As String, ParamArray 值() As Object)
        ConnOpen()
        SQL1 = SQL
        ' Parameter names follow argument position. In 執行(sql, "A", "123"), "A" binds to @P1 and
        ' "123" to @P2.
        For i = 0 To 值.Length - 1
            cmd.Parameters.AddWithValue("@P" & (i + 1), 值(i))
        Next
        CmdSet_For_dr()
        ' cmd is reused between calls. Clearing its parameters after the run means the next call
        ' does not find this call's @P names already added.
        cmd.Parameters.Clear()
    End Sub

    Private Sub 清單修改2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        Set_資料清單()
    End Sub

    Private Sub 清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' A header click gives row index -1, which has no data row to read.
        If e.RowIndex = -1 Then Exit Sub
        ATTN_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("ATTN").Value.ToString
        原ATTN_tb.Text = ATTN_tb.Text
        TEL_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("TEL").Value.ToString
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If ATTN_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        執行("SELECT ATTN FROM INVOICE用客戶資料 WHERE ATTN = @P1", ATTN_tb.Text)
        ' The result is taken before conn.Close because the reader needs the open connection.
        Dim 重複 = dr.Read()
        conn.Close()
        If 重複 Then
            MsgBox("資料重複，請從新輸入或檢查")
            Exit Sub
        End If
        執行("INSERT INTO INVOICE用客戶資料 (ATTN, TEL) VALUES (@P1, @P2)", ATTN_tb.Text, TEL_tb.Text)
        conn.Close()
        MsgBox("新增完成")
        Set_資料清單()
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        ' Confirmation is asked before the blank check.
        If MsgBox("請確定你是否要將 [" & 原ATTN_tb.Text & "] 替換成 [" & ATTN_tb.Text & "] !!", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        If ATTN_tb.Text = "" Or 原ATTN_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        執行("UPDATE INVOICE用客戶資料 SET ATTN = @P1, TEL = @P2 WHERE ATTN = @P3", ATTN_tb.Text, TEL_tb.Text, 原ATTN_tb.Text)
        conn.Close()
        MsgBox("修改完成")
        Set_資料清單()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        執行("DELETE FROM INVOICE用客戶資料 WHERE ATTN = @P1", ATTN_tb.Text)
        conn.Close()
        MsgBox("刪除完成")
        Set_資料清單()
    End Sub
End Class
