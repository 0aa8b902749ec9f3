Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

#Region "設定datagridview"
    ''' <summary>
    ''' Clears the grid and its dataset, sets the layout and opens the connection. Every caller then
    ''' assigns SQL1 and calls Set_DGV1載入後設定, which runs the query on that open connection.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        '設定清單1_dgv
        清單1_dgv.DataSource = Nothing
        ' ds.Clear drops the rows from the last load so the next Fill into ds does not add to
        ' them.
        ds.Clear()
        清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單1_dgv.ColumnHeadersHeight = 50
        清單1_dgv.AllowUserToAddRows = False
        清單1_dgv.RowTemplate.Height = 35

        'SQL_Part(1)：開啟SQL連線
        SQL_Module.ConnOpen()
    End Sub

    Private Sub Set_DGV1載入後設定()

        'SQL_Part(4)：生成cmd記錄集
        SQL_Module.CmdSet_For_DGV()
        ' CommandTimeout is in seconds, so 900 lets a slow query run for up to 15 minutes.
        SQL_Module.da.SelectCommand.CommandTimeout = 900

        '填充資料表格 數據會通過數據適配器將其從數據庫讀取放入（填充）到名爲dataset1的內存位置
        da.Fill(ds)
        清單1_dgv.DataSource = ds.Tables(0)   '把ds_it的DataSeet放到DataGridView1，並用Tables(0)連接到第一個資料表
        conn.Close()   '關閉資料庫
        ' DBNull in these columns is replaced row by row with False, 0 or a single space, so the
        ' cells hold a check value, a number or text.
        For I As Integer = 0 To 清單1_dgv.Rows.Count - 1
            If IsDBNull(清單1_dgv.Rows(I).Cells("審核").Value) Then
                清單1_dgv.Rows(I).Cells("審核").Value = False
            End If
            If IsDBNull(清單1_dgv.Rows(I).Cells("Price").Value) Then
                清單1_dgv.Rows(I).Cells("Price").Value = 0
            End If
            If IsDBNull(清單1_dgv.Rows(I).Cells("Selling price").Value) Then
                清單1_dgv.Rows(I).Cells("Selling price").Value = 0
            End If
            If IsDBNull(清單1_dgv.Rows(I).Cells("HTS code").Value) Then
                清單1_dgv.Rows(I).Cells("HTS code").Value = " "
            End If
            If IsDBNull(清單1_dgv.Rows(I).Cells("Remark1").Value) Then
                清單1_dgv.Rows(I).Cells("Remark1").Value = " "
            End If
            If IsDBNull(清單1_dgv.Rows(I).Cells("Amortization qty").Value) Then
                清單1_dgv.Rows(I).Cells("Amortization qty").Value = 0
            End If
            If IsDBNull(清單1_dgv.Rows(I).Cells("Remark2").Value) Then
                清單1_dgv.Rows(I).Cells("Remark2").Value = " "
            End If
        Next
    End Sub

#End Region

#Region "設定清單"
    ''' <summary>
    ''' Branches on 未建檔_ch. When it is checked, the edit buttons and Timer1 are enabled, matching
    ''' LANDED BRANDED orders are loaded, temporary rows are written from them, and the grid is then
    ''' reloaded from MYSQL2. When it is unchecked, editing is switched off, and saved rows for the
    ''' chosen year are listed, filtered by PA if it is set. That SQL is kept in 列印用SQL.
    ''' </summary>
    Private Sub Set_訂單清單1()

        Set_DGV1載入前設定()

        If 未建檔_ch.Checked = True Then

            Timer1.Enabled = True
            存檔_bt.Enabled = True
            刪除_bt.Enabled = False
            修改_bt.Enabled = False
            等於訂單數_bt.Enabled = True
            等於零_bt.Enabled = True
            匯率為1_bt.Enabled = True

            '若年份設定==歷史資料庫，搜尋語法就不能限定年份
            If 訂單流水號_tb.Text = "" Then
                ' With no serial number typed, PA is matched with LIKE '%…%' against nine order
                ' columns; the CFMSPEC filter keeps only LANDED BRANDED.
                SQL1 = MYSQL1 & "WHERE    ((訂單控制表.訂單流水號 Like '%" & PA & "%') OR (訂單控制表.年份季度 LIKE '%" & PA & "%') OR (訂單控制表.客戶訂單號 LIKE '%" & PA & "%') OR 
                                           (訂單控制表.型體號碼 Like '%" & PA & "%') OR (訂單控制表.APMA確認 LIKE '%" & PA & "%') OR (訂單控制表.GOODBOX LIKE '%" & PA & "%') OR 
                                           (訂單控制表.TVW Like '%" & PA & "%') OR (訂單控制表.備註 LIKE '%" & PA & "%') OR (訂單控制表.生產工廠 LIKE '%" & PA & "%')) AND 
                                           (訂單價格利潤明細表.訂單流水號 Is Not NULL) AND (訂單價格利潤明細表.CFMSPEC LIKE 'LANDED BRANDED')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            Else

                ' Single quotes in the typed serial are doubled so they stay inside the SQL string
                ' literal; without % or _ in the text, this LIKE compares the whole value.
                SQL1 = MYSQL1 & "WHERE     (訂單控制表.訂單流水號 LIKE '" & 訂單流水號_tb.Text.Replace("'", "''") & "') AND (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單控制表.CFMSPEC LIKE 'LANDED BRANDED')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            End If

            Set_DGV1載入後設定()    'ok
            Set_grid()  '只是備註上色

            Set_自動彙總1()
            ' Set_暫存資料設定 reads the rows now in 清單1_dgv, so it must run after this load and before
            ' Set_編輯清單1 replaces them.
            Set_暫存資料設定()

            '只呈現已經建檔過的丁單流水號
            Set_編輯清單1()
            ' Colouring and totals run again because the grid now holds the MYSQL2 result.
            Set_grid()
            Set_grid3()
            Set_自動彙總1()
        ElseIf 未建檔_ch.Checked = False Then

            Timer1.Enabled = False
            資料尚未存檔_lb.Visible = False
            存檔_bt.Enabled = False
            刪除_bt.Enabled = True
            修改_bt.Enabled = True
            等於訂單數_bt.Enabled = False
            等於零_bt.Enabled = False
            匯率為1_bt.Enabled = False

            ' An empty PA lists every order of the chosen year with CXL null or 0; otherwise the
            ' nine-column keyword search is added.
            If PA = "" Then
                SQL1 = MYSQL1 & "WHERE     (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單價格利潤明細表.年份 LIKE '" & 年份_cb.Text & "') AND (訂單控制表.CFMSPEC LIKE 'LANDED BRANDED')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            Else
                SQL1 = MYSQL1 & "WHERE    ((訂單控制表.訂單流水號 Like '%" & PA & "%') OR (訂單控制表.年份季度 LIKE '%" & PA & "%') OR (訂單控制表.客戶訂單號 LIKE '%" & PA & "%') OR 
                                           (訂單控制表.型體號碼 LIKE '%" & PA & "%') OR (訂單控制表.APMA確認 LIKE '%" & PA & "%') OR (訂單控制表.GOODBOX LIKE '%" & PA & "%') OR 
                                           (訂單控制表.TVW LIKE '%" & PA & "%') OR (訂單控制表.備註 LIKE '%" & PA & "%') OR (訂單控制表.生產工廠 LIKE '%" & PA & "%')) AND 
                                           (訂單價格利潤明細表.訂單流水號 IS NOT NULL) AND (訂單價格利潤明細表.年份 LIKE '" & 年份_cb.Text & "') AND 
                                           (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單控制表.CFMSPEC LIKE 'LANDED BRANDED')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            End If
            列印用SQL = SQL1
            Set_DGV1載入後設定()
        End If


    End Sub

    ''' <summary>
    ''' Loads MYSQL2 into 清單1_dgv, then raises the Click of the 匯率為1 and 等於訂單數 buttons. PerformClick
    ''' only raises Click while a button is enabled and visible, and the checked branch enables both
    ''' beforehand. Each row then gets Currency USD and the selected year.
    ''' </summary>
    Private Sub Set_編輯清單1()

        Set_DGV1載入前設定()

        SQL1 = MYSQL2
        Set_DGV1載入後設定()

        匯率為1_bt.PerformClick()   '將匯率設定為1
        等於訂單數_bt.PerformClick()
        '將幣別設定為USD==>因爲有些廠商沒有使用台幣結算，只使用美金結算，將幣別填成USD，來後續計算，如果是使用台幣的就改回台幣。
        For I As Integer = 0 To 清單1_dgv.Rows.Count - 1
            清單1_dgv.Rows(I).Cells("Currency").Value = "USD"
            清單1_dgv.Rows(I).Cells("年份").Value = 年份_cb.Text
        Next

    End Sub
#End Region

#Region "設定datagridview"
    ''' <summary>
    ''' Works like Set_DGV1載入前設定 but for 清單2_dgv and ds2.
    ''' </summary>
    Private Sub Set_DGV3載入前設定()
        '設定清單2_dgv
        清單2_dgv.DataSource = Nothing
        ds2.Clear()
        清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單2_dgv.ColumnHeadersHeight = 50
        清單2_dgv.AllowUserToAddRows = False
        清單2_dgv.RowTemplate.Height = 35

        'SQL_Part(1)：開啟SQL連線
        SQL_Module.ConnOpen()
    End Sub

    ''' <summary>
    ''' Works like Set_DGV1載入後設定 but fills ds2 and binds 清單2_dgv.
    ''' </summary>
    Private Sub Set_DGV3載入後設定()

        'SQL_Part(4)：生成cmd記錄集
        SQL_Module.CmdSet_For_DGV()
        SQL_Module.da.SelectCommand.CommandTimeout = 900

        '填充資料表格 數據會通過數據適配器將其從數據庫讀取放入（填充）到名爲dataset1的內存位置
        da.Fill(ds2)
        清單2_dgv.DataSource = ds2.Tables(0)   '把ds_it的DataSeet放到DataGridView1，並用Tables(0)連接到第一個資料表
        conn.Close()   '關閉資料庫
        For I As Integer = 0 To 清單2_dgv.Rows.Count - 1
            If IsDBNull(清單2_dgv.Rows(I).Cells("審核").Value) Then
                清單2_dgv.Rows(I).Cells("審核").Value = False
            End If
            If IsDBNull(清單2_dgv.Rows(I).Cells("Price").Value) Then
                清單2_dgv.Rows(I).Cells("Price").Value = 0
            End If
            If IsDBNull(清單2_dgv.Rows(I).Cells("Selling price").Value) Then
                清單2_dgv.Rows(I).Cells("Selling price").Value = 0
            End If
            If IsDBNull(清單2_dgv.Rows(I).Cells("HTS code").Value) Then
                清單2_dgv.Rows(I).Cells("HTS code").Value = " "
            End If
            If IsDBNull(清單2_dgv.Rows(I).Cells("Remark1").Value) Then
                清單2_dgv.Rows(I).Cells("Remark1").Value = " "
            End If
            If IsDBNull(清單2_dgv.Rows(I).Cells("Amortization qty").Value) Then
                清單2_dgv.Rows(I).Cells("Amortization qty").Value = 0
            End If
            If IsDBNull(清單2_dgv.Rows(I).Cells("Remark2").Value) Then
                清單2_dgv.Rows(I).Cells("Remark2").Value = " "
            End If
        Next


    End Sub

#End Region

#Region "設定清單"
    ''' <summary>
    ''' Follows the same flow as Set_訂單清單1 for FIRST COST orders in 清單2_dgv; only Set_grid3 does the
    ''' colouring here.
    ''' </summary>
    Private Sub Set_訂單清單2()

        Set_DGV3載入前設定()

        If 未建檔_ch.Checked = True Then

            Timer1.Enabled = True
            存檔_bt.Enabled = True
            刪除_bt.Enabled = False
            修改_bt.Enabled = False
            等於訂單數_bt.Enabled = True
            等於零_bt.Enabled = True
            匯率為1_bt.Enabled = True

            '若年份設定==歷史資料庫，搜尋語法就不能限定年份
            If 訂單流水號_tb.Text = "" Then
                SQL1 = MYSQL1 & "WHERE    ((訂單控制表.訂單流水號 Like '%" & PA & "%') OR (訂單控制表.年份季度 LIKE '%" & PA & "%') OR (訂單控制表.客戶訂單號 LIKE '%" & PA & "%') OR 
                                           (訂單控制表.型體號碼 Like '%" & PA & "%') OR (訂單控制表.APMA確認 LIKE '%" & PA & "%') OR (訂單控制表.GOODBOX LIKE '%" & PA & "%') OR 
                                           (訂單控制表.TVW Like '%" & PA & "%') OR (訂單控制表.備註 LIKE '%" & PA & "%') OR (訂單控制表.生產工廠 LIKE '%" & PA & "%')) AND 
                                           (訂單價格利潤明細表.訂單流水號 Is Not NULL) AND (訂單控制表.CFMSPEC LIKE 'FIRST COST')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            Else
                SQL1 = MYSQL1 & "WHERE     (訂單控制表.訂單流水號 LIKE '" & 訂單流水號_tb.Text.Replace("'", "''") & "') AND (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單控制表.CFMSPEC LIKE 'FIRST COST')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            End If
            Set_DGV3載入後設定()

            Set_grid3()   '只是備註上色
            Set_自動彙總1()
            Set_暫存資料設定()

            '只呈現已經建檔過的丁單流水號
            Set_編輯清單2()
            Set_grid3()
            Set_自動彙總1()
        ElseIf 未建檔_ch.Checked = False Then

            Timer1.Enabled = False
            資料尚未存檔_lb.Visible = False
            存檔_bt.Enabled = False
            刪除_bt.Enabled = True
            修改_bt.Enabled = True
            等於訂單數_bt.Enabled = False
            等於零_bt.Enabled = False
            匯率為1_bt.Enabled = False

            If PA = "" Then
                SQL1 = MYSQL1 & "WHERE     (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單價格利潤明細表.年份 LIKE '" & 年份_cb.Text & "') AND (訂單控制表.CFMSPEC LIKE 'FIRST COST')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            Else
                SQL1 = MYSQL1 & "WHERE    ((訂單控制表.訂單流水號 Like '%" & PA & "%') OR (訂單控制表.年份季度 LIKE '%" & PA & "%') OR (訂單控制表.客戶訂單號 LIKE '%" & PA & "%') OR 
                                           (訂單控制表.型體號碼 LIKE '%" & PA & "%') OR (訂單控制表.APMA確認 LIKE '%" & PA & "%') OR (訂單控制表.GOODBOX LIKE '%" & PA & "%') OR 
                                           (訂單控制表.TVW LIKE '%" & PA & "%') OR (訂單控制表.備註 LIKE '%" & PA & "%') OR (訂單控制表.生產工廠 LIKE '%" & PA & "%')) AND 
                                           (訂單價格利潤明細表.訂單流水號 IS NOT NULL) AND (訂單價格利潤明細表.年份 LIKE '" & 年份_cb.Text & "') AND 
                                           (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單控制表.CFMSPEC LIKE 'FIRST COST')
                                 ORDER BY   訂單控制表.訂單流水號 DESC"
            End If
            列印用SQL = SQL1
            Set_DGV3載入後設定()
        End If

    End Sub

    ''' <summary>
    ''' Does the same as Set_編輯清單1, but on 清單2_dgv.
    ''' </summary>
    Private Sub Set_編輯清單2()

        Set_DGV3載入前設定()

        SQL1 = MYSQL2

        Set_DGV3載入後設定()

        匯率為1_bt.PerformClick()   '將匯率設定為1
        等於訂單數_bt.PerformClick()
        '將幣別設定為USD==>因爲有些廠商沒有使用台幣結算，只使用美金結算，將幣別填成USD，來後續計算，如果是使用台幣的就改回台幣。
        For I As Integer = 0 To 清單2_dgv.Rows.Count - 1
            清單2_dgv.Rows(I).Cells("Currency").Value = "USD"
            清單2_dgv.Rows(I).Cells("年份").Value = 年份_cb.Text
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Deletes the old temporary rows, then takes the last eight characters of the newest 利潤表流水號 as
    ''' the starting count in NUM2. If no row is read, NUM2 keeps whatever value it had. Each grid
    ''' row then gets the next serial and is inserted.
    ''' </summary>
    Private Sub Set_暫存資料設定()

        SQL_刪除訂單價格利潤表暫存檔()
        conn.Close()
        SQL_最後一筆筆訂單價格利潤明細表() '抓出資料庫內最後一筆流水號的帳號

        If dr.Read Then
            NUM2 = Microsoft.VisualBasic.Right(dr("利潤表流水號").ToString(), 8)
        End If
        conn.Close()

        ' The grid is chosen by 訂單屬性_cb: LANDED BRANDED uses 清單1_dgv, and any other text uses
        ' 清單2_dgv.
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            For I As Integer = 0 To 清單1_dgv.Rows.Count - 1
                Set_暫存資料設定1()
                ' PA5 and PA4, or PA6 and PA7 in the other loop, pass the order serial and the
                ' data serial to the insert helper.
                PA5 = 清單1_dgv.Rows(I).Cells("訂單流水號").Value
                PA4 = 清單1_dgv.Rows(I).Cells("資料流水號").Value
                SQL_新增訂單價格利潤表暫存檔()
                conn.Close()
            Next
        Else
            For I As Integer = 0 To 清單2_dgv.Rows.Count - 1
                PA6 = 清單2_dgv.Rows(I).Cells("資料流水號").Value
                PA7 = 清單2_dgv.Rows(I).Cells("訂單流水號").Value
                ' Set_暫存資料設定1 only changes NUM2 and WW, so it can run before or after the row
                ' values are read, as long as it runs before the insert.
                Set_暫存資料設定1()
                SQL_新增訂單價格利潤表暫存檔1()
                conn.Close()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one to NUM2 and pads it to eight digits after PR. For example, 41 becomes 42, which
    ''' falls in the 10 to 99 band and gives "PR00000042". Counts above 99999999 make a code longer
    ''' than ten characters.
    ''' </summary>
    Private Sub Set_暫存資料設定1()
        NUM2 += 1
        If (NUM2 < 10) Then
            WW = "PR0000000" & NUM2
        ElseIf (NUM2 > 9 And NUM2 < 100) Then
            WW = "PR000000" & NUM2
        ElseIf (NUM2 > 99 And NUM2 < 1000) Then
            WW = "PR00000" & NUM2
        ElseIf (NUM2 > 999 And NUM2 < 10000) Then
            WW = "PR0000" & NUM2
        ElseIf (NUM2 > 9999 And NUM2 < 100000) Then
            WW = "PR000" & NUM2
        ElseIf (NUM2 > 99999 And NUM2 < 1000000) Then
            WW = "PR00" & NUM2
        ElseIf (NUM2 > 999999 And NUM2 < 10000000) Then
            WW = "PR0" & NUM2
        ElseIf (NUM2 > 9999999) Then
            WW = "PR" & NUM2
        End If
        '將暫存資料流水號帶回10碼
    End Sub

    ''' <summary>
    ''' Rebinds the unfinished serial list: ds1 is cleared so old rows do not pile up, filled from
    ''' SQL_未建檔清單, and conn is closed after the fill.
    ''' </summary>
    Private Sub Set_未建檔清單()

        未完成流水號清單_dgv.DataSource = Nothing
        ds1.Clear()
        未完成流水號清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未完成流水號清單_dgv.ColumnHeadersHeight = 25
        未完成流水號清單_dgv.AllowUserToAddRows = False

        SQL_未建檔清單()

        da.Fill(ds1)                                 '數據會通過數據適配器將其從數據庫讀取放入（填充）到名爲dataset1的內存位置
        未完成流水號清單_dgv.DataSource = ds1.Tables(0)   '把ds_it的DataSeet放到DataGridView1，並用Tables(0)連接到第一個資料表
        conn.Close()                                         '關閉SQL
    End Sub

End Class
