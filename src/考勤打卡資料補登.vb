''' <summary>考勤打卡資料補登: lists a person's clock-ins of a month; adds or changes a day's morning/afternoon clock-in, registers a business trip, and records it in 人事漏打卡補登紀錄.</summary>
Public Class 考勤打卡資料補登

    ''' <summary>
    ''' Reloads the clock-in grid for the person held in 編號; with no person chosen it returns and
    ''' leaves the grid as it is. Selection, 查詢 and every make-up call it, so the grid shows what
    ''' was just written.
    ''' </summary>
    Private Sub Set_打卡明細()
        If 編號 = "" Then Exit Sub
        Dim 表 As New DataTable
        Call SQL_人事系統管理.SQL_補登打卡明細()
        ' Fill reads through da, which the preceding query helper leaves ready; conn is closed
        ' only after the rows are in 表.
        da.Fill(表)
        conn.Close()
        人員考勤明細表.計算工時(表)
        日期_dgv.DataSource = 表
        日期_dgv.Columns("員工編號").Visible = False
    End Sub

    Private Sub 考勤打卡資料補登_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        姓名_tb.Enabled = False
        請假日期_tb.Enabled = False
        Dim 表 As New DataTable
        Call SQL_人事系統管理.SQL_考勤打卡人員()
        da.Fill(表)
        員工_dgv.DataSource = 表
        conn.Close()
        ' For i = 1 the expression i = 1 is True, so of the first five columns only the name stays
        ' visible; column 0 still holds the number read on click.
        For i = 0 To 4
            員工_dgv.Columns(i).Visible = i = 1
        Next
        Call SQL_人事系統管理.SQL_年份查詢()
        年份_cb.Items.Clear()
        While dr.Read
            年份_cb.Items.Add(dr("年份").ToString)
        End While
        conn.Close()
        年份_cb.Text = Year(Today)
        月份_cb.SelectedIndex = Month(Today) - 1
        For Each 框 In {上午分鐘1_cb, 上午分鐘2_cb, 上午秒數1_cb, 上午秒數2_cb, 下午分鐘1_cb, 下午分鐘2_cb, 下午秒數1_cb, 下午秒數2_cb}
            框.SelectedIndex = 0
        Next
        上午小時_cb.Text = "08"
        下午小時_cb.Text = "17"
        編號 = ""
    End Sub

    Private Sub 員工_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 員工_dgv.CellClick
        ' A header click gives row -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub
        編號 = 員工_dgv.Item(0, e.RowIndex).Value.ToString
        姓名_tb.Text = 員工_dgv.Item(1, e.RowIndex).Value.ToString
        請假日期_tb.Text = ""
        Call Set_打卡明細()
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Call Set_打卡明細()
    End Sub

    Private Sub 日期_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 日期_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        請假日期_tb.Text = 日期_dgv.Item("日期", e.RowIndex).Value.ToString
    End Sub

    Private Sub 上午補登_bt_Click(sender As Object, e As EventArgs) Handles 上午補登_bt.Click
        Call 補登(True)
    End Sub

    Private Sub 下午補登_bt_Click(sender As Object, e As EventArgs) Handles 下午補登_bt.Click
        Call 補登(False)
    End Sub

    ''' <summary>Changes the time when the day has an attendance row, else adds one; the make-up record likewise is marked if present, else added.</summary>
    Private Sub 補登(上午 As Boolean)
        ' Either an empty person or an empty date stops here, before any query runs.
        If 編號 = "" Or 請假日期_tb.Text = "" Then
            MsgBox("請選擇人員與補登日期")
            Exit Sub
        End If
        Call SQL_人事系統管理.SQL_員工補登()
        ' The result of Read is kept in a variable so the branch below no longer needs the reader
        ' once conn is closed.
        Dim 有考勤 As Boolean = dr.Read
        conn.Close()
        If 有考勤 Then
            If 上午 Then SQL_人事系統管理.SQL_更改上午補登1() Else SQL_人事系統管理.SQL_更改下午補登1()
        Else
            If 上午 Then SQL_人事系統管理.SQL_補登上午() Else SQL_人事系統管理.SQL_補登下午()
        End If
        conn.Close()
        Call SQL_人事系統管理.SQL_員工編號補登()
        Dim 有紀錄 As Boolean = dr.Read
        conn.Close()
        If 有紀錄 Then
            If 上午 Then SQL_人事系統管理.SQL_更改上午補登() Else SQL_人事系統管理.SQL_更改下午補登()
        Else
            If 上午 Then SQL_人事系統管理.SQL_漏打卡補登1() Else SQL_人事系統管理.SQL_漏打卡補登()
        End If
        conn.Close()
        ' The grid is reloaded only after both the attendance write and the make-up record write.
        Call Set_打卡明細()
        MsgBox("補登完成")
    End Sub

    Private Sub 公差補登_bt_Click(sender As Object, e As EventArgs) Handles 公差補登_bt.Click
        If 編號 = "" Or 請假日期_tb.Text = "" Then
            MsgBox("請選擇人員與補登日期")
            Exit Sub
        End If
        Call SQL_人事系統管理.SQL_員工編號補登()
        Dim 有紀錄 As Boolean = dr.Read
        conn.Close()
        ' A business trip is refused when the date already has a make-up record.
        If 有紀錄 Then
            MsgBox("該日期已有補登紀錄")
            Exit Sub
        End If
        PA = InputBox("請輸入公出事由")
        ' An empty reply or Cancel leaves without writing anything.
        If PA = "" Then Exit Sub
        Call SQL_人事系統管理.SQL_公差補登()
        conn.Close()
        ' PA is cleared after the insert so the reason does not stay in the shared field for later
        ' calls.
        PA = ""
        Call Set_打卡明細()
        MsgBox("公差補登完成")
    End Sub
End Class
