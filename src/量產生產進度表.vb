''' <summary>量產生產進度表: production progress of unshipped, non-CXL orders, filtered by season, customer, factory, style number, style name or keyword; can open the progress-table print screen.</summary>
Public Class 量產生產進度表
    ReadOnly ds As New DataSet

    ''' <summary>
    ''' Runs the given query, which leaves its rows in the shared reader dr, replaces the combo's
    ''' items with column 0 of each row, then closes the shared connection.
    ''' </summary>
    Private Shared Sub 清單載入(清單 As ComboBox, 查詢 As Action)
        查詢()
        清單.Items.Clear()
        Do While dr.Read
            清單.Items.Add(dr(0).ToString)
        Loop
        conn.Close()
    End Sub

    ''' <summary>
    ''' ds is cleared before refilling from the shared adapter da, so each reload replaces the grid
    ''' rows instead of adding to them.
    ''' </summary>
    Private Sub Set_清單()
        主表單_dgv.DataSource = Nothing : ds.Clear()
        SQL_量產訂單管理系統.SQL_量產生產進度表清單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        主表單_dgv.Columns("驗貨報告圖片").Visible = False
        主表單_dgv.Columns("驗報圖庫").Visible = False
    End Sub

    Private Sub 量產生產進度表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True
        清單載入(季節_cb, AddressOf SQL_量產訂單管理系統.SQL_季節清單1)
        清單載入(客戶_cb, AddressOf SQL_量產訂單管理系統.SQL_客戶控制表)
        清單載入(工廠_cb, AddressOf SQL_量產訂單管理系統.SQL_工廠控制表1)
        Set_清單()
    End Sub

    Private Sub 篩選_TextChanged(sender As Object, e As EventArgs) Handles 季節_cb.TextChanged, 客戶_cb.TextChanged, 工廠_cb.TextChanged, 型體號碼_cb.TextChanged, 型體名稱_cb.TextChanged
        ' Customer and style-number changes put their text in PA33 and refill the next combo down;
        ' every filter change then reloads the grid.
        If sender Is 客戶_cb Then
            PA33 = 客戶_cb.Text
            清單載入(型體號碼_cb, AddressOf SQL_量產訂單管理系統.SQL_型體號碼)
        ElseIf sender Is 型體號碼_cb Then
            PA33 = 型體號碼_cb.Text
            清單載入(型體名稱_cb, AddressOf SQL_量產訂單管理系統.SQL_型體控制表2)
        End If
        Set_清單()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' PA holds the keyword only for this reload and is cleared after, so later filter reloads
        ' run without it.
        PA = InputBox("請輸入要查詢的關鍵字")
        Set_清單()
        PA = ""
    End Sub

    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        列印_生產進度表.Show()
    End Sub
End Class
