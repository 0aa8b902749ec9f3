Public Class 零用金支付_對帳表
    ReadOnly ds As New DataSet

    ''' <summary>Builds KKKJJ3, KKKJJ and KKKJJ2 from ledger, period (approval date) and department; the condition values go as parameters on the shared cmd.</summary>
    Private Sub 設定條件()
        ' The old parameters are cleared first so @P1 to @P3 are not added twice to the shared
        ' cmd.
        cmd.Parameters.Clear()
        KKKJJ3 = " AND (零用金支付表.帳本編號 = @P1)"
        cmd.Parameters.AddWithValue("@P1", 帳本編號_cb.Text)
        KKKJJ = " AND (零用金支付表.核准日期 LIKE @P2)"
        ' The pattern is the year text, then "/" and the month text when a month is chosen, then
        ' "%". Month index 0 matches the whole year.
        cmd.Parameters.AddWithValue("@P2", 年份_cb.Text & If(月份_cb.SelectedIndex > 0, "/" & 月份_cb.Text, "") & "%")
        KKKJJ2 = ""
        ' Index 0 is the "全部" entry added at load, so no department condition is added.
        If 部門_cb.SelectedIndex > 0 Then
            KKKJJ2 = " AND (零用金支付表.部門 = @P3)"
            cmd.Parameters.AddWithValue("@P3", 部門_cb.Text)
        End If
    End Sub

    Private Sub Set_清單()
        ' Five update queries run before every listing, each followed by closing the shared
        ' connection.
        SQL_更改零用金支付明細() : conn.Close()
        SQL_更改零用金支付明細1() : conn.Close()
        SQL_更改零用金支付明細2() : conn.Close()
        SQL_更改零用金支付明細3() : conn.Close()
        SQL_更改零用金支付明細4() : conn.Close()
        對帳_dgv.DataSource = Nothing
        ds.Clear()
        對帳_dgv.AllowUserToAddRows = False
        設定條件()
        SQL_零用金支付_對帳表()
        da.Fill(ds)
        ' The parameters are removed right after Fill so they do not leak into later queries on
        ' the shared cmd.
        cmd.Parameters.Clear()
        對帳_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Every column is read-only except the five listed ones.
        For Each 欄 As DataGridViewColumn In 對帳_dgv.Columns
            欄.ReadOnly = Not {"會計作業", "出納作業", "現金", "備用金", "公帳"}.Contains(欄.Name)
        Next
        對帳_dgv.Columns("金額").DefaultCellStyle.Format = "#,##0.00"
        ' The total adds 金額 over all rows. Values that are not numbers count as 0.
        Dim 總金額 As Double = 0
        For Each 列 As DataRow In ds.Tables(0).Rows
            總金額 += Val(列("金額").ToString)
        Next
        總金額_tb.Text = Format(總金額, "#,##0.00")
    End Sub

    Private Sub 零用金支付_對帳表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' Names and numbers are added in the same order, so an index in 帳本名稱_cb matches the same
        ' index in 帳本編號_cb.
        SQL_帳本下拉清單()
        帳本名稱_cb.Items.Clear()
        帳本編號_cb.Items.Clear()
        Do While dr.Read
            帳本名稱_cb.Items.Add(dr("帳本名稱"))
            帳本編號_cb.Items.Add(dr("編號"))
        Loop
        conn.Close()
        ' Years are loaded newest first, and the department list gets "全部" ahead of the query
        ' rows.
        ConnOpen()
        SQL1 = "SELECT 年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
        年份_cb.Items.Clear()
        Do While dr.Read
            年份_cb.Items.Add(dr("年份"))
        Loop
        conn.Close()
        ConnOpen()
        SQL1 = "SELECT 部門 FROM METOO部門清單"
        CmdSet_For_dr()
        部門_cb.Items.Clear()
        部門_cb.Items.Add("全部")
        Do While dr.Read
            部門_cb.Items.Add(dr("部門"))
        Loop
        conn.Close()
        年份_cb.Text = Year(Today).ToString
        月份_cb.SelectedIndex = Month(Today)
        部門_cb.SelectedIndex = 0
        帳本名稱_cb.SelectedIndex = 0
        帳本編號_cb.SelectedIndex = 0
        Set_清單()
    End Sub

    Private Sub 帳本名稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 帳本名稱_cb.SelectedIndexChanged
        帳本編號_cb.SelectedIndex = 帳本名稱_cb.SelectedIndex
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Set_清單()
    End Sub

    ''' <summary>
    ''' Saves row by row: newly checked 會計作業/出納作業 set the detail flags and record the bookkeeper or cashier and the date on the header (not rewritten once marked),
    ''' then writes the cash, reserve-fund and company-account category.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        對帳_dgv.EndEdit()
        DTP = Format(Today, "yyyy/MM/dd")
        For Each 列 As DataGridViewRow In 對帳_dgv.Rows
            PA = 列.Cells("流水號").Value.ToString
            PA1 = 列.Cells("項次").Value.ToString
            ' The stored flags are read first, so only boxes newly checked in the grid trigger the
            ' accounting or cashier updates.
            Dim 已作帳 = False, 已出納 = False
            SQL_零用金支付明細2()
            If dr.Read Then
                已作帳 = dr("會計") = True
                已出納 = dr("出納") = True
            End If
            conn.Close()
            If 列.Cells("會計作業").Value = True AndAlso Not 已作帳 Then
                SQL_更新零用金支付明細()
                conn.Close()
                SQL_更新零用金支付表()
                conn.Close()
            End If
            If 列.Cells("出納作業").Value = True AndAlso Not 已出納 Then
                SQL_更新零用金支付明細1()
                conn.Close()
                SQL_更新零用金支付表1()
                conn.Close()
            End If
            ' The category values are written for every row, changed or not.
            PA2 = 列.Cells("現金").Value.ToString
            PA3 = 列.Cells("備用金").Value.ToString
            PA4 = 列.Cells("公帳").Value.ToString
            SQL_修改零用金支付明細3()
            conn.Close()
        Next
        MsgBox("存檔完成")
        Set_清單()
    End Sub

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        設定條件()
        SQL_零用金支付_對帳表()
        conn.Close()
        列印用SQL = SQL1
        列印_零用金支付明細.ShowDialog()
        cmd.Parameters.Clear()
        列印用SQL = ""
    End Sub
End Class
