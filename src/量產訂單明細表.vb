Partial Public Class 量產訂單明細表

    ''' <summary>When an order is to be loaded (PA set), the date fields first get a blank format (Text = " " means no date), back to Short once loaded or a date is picked.
    ''' On Mono, setting MdiParent in Load rebuilds the window and runs Load again (PA is empty by then), so dates already loaded must not be cleared again.</summary>
    Private Sub Set_格式設定1()
        If PA = "" Then Exit Sub
        For Each 日期 In {日期_dtp, 日期1_dtp, 日期3_dtp, 日期4_dtp, 日期5_dtp, 日期6_dtp, 日期7_dtp}
            日期.Format = DateTimePickerFormat.Custom
            日期.CustomFormat = " "
        Next
    End Sub

    Private Sub 日期_dtp_ValueChanged(sender As Object, e As EventArgs) Handles 日期_dtp.ValueChanged, 日期1_dtp.ValueChanged, 日期3_dtp.ValueChanged, 日期4_dtp.ValueChanged, 日期5_dtp.ValueChanged, 日期6_dtp.ValueChanged, 日期7_dtp.ValueChanged
        CType(sender, DateTimePicker).Format = DateTimePickerFormat.Short
    End Sub

    ''' <summary>Drop-down lists of delivery mode, terms, port, REMARK and brand (customer short name, same as BUYER).</summary>
    Private Sub 下拉表單資料載入1()
        清單載入(Delivery_cb, AddressOf SQL_量產訂單管理系統.SQL_MODEOFDELIVERY)
        清單載入(Terms_cb, AddressOf SQL_量產訂單管理系統.SQL_DELIVERYTERMS)
        清單載入(FromPort_cb, AddressOf SQL_量產訂單管理系統.SQL_TOPORT)
        清單載入(ToPort_cb, AddressOf SQL_量產訂單管理系統.SQL_TOPORT)
        清單載入(Remark_cb, AddressOf SQL_量產訂單管理系統.SQL_REMARK)
        清單載入(Brand_cb, AddressOf SQL_量產訂單管理系統.SQL_客戶控制表)
    End Sub

    Private Shared Sub 清單載入(清單 As ComboBox, 查詢 As Action)
        查詢()
        清單.Items.Clear()
        Do While dr.Read
            清單.Items.Add(dr(0).ToString)
        Loop
        conn.Close()
    End Sub

    ''' <summary>Totals of each size column and TOTAL of 表單3_dgv, put in order into 合計_tb (4) ... 合計19_tb (14) and 合計20_tb (TOTAL).</summary>
    Private Sub Set_自動彙總1()
        Dim 合計框 = {合計_tb, 合計1_tb, 合計2_tb, 合計3_tb, 合計4_tb, 合計5_tb, 合計6_tb, 合計7_tb, 合計8_tb, 合計9_tb, 合計10_tb,
                      合計11_tb, 合計12_tb, 合計13_tb, 合計14_tb, 合計15_tb, 合計16_tb, 合計17_tb, 合計18_tb, 合計19_tb, 合計20_tb}
        For k = 0 To 合計框.Length - 1
            Dim n As Double = 0
            For Each 列 As DataGridViewRow In 表單3_dgv.Rows
                n += Val(列.Cells(k + 6).Value.ToString)
            Next
            合計框(k).Text = n
        Next
    End Sub

    ''' <summary>表單2_dgv: this order's rows in 訂單控制表 (delivery date, quantity, remark, BUYER editable).</summary>
    Private Sub Set_清單3()
        表單2_dgv.DataSource = Nothing : ds3.Clear()
        表單2_dgv.AllowUserToAddRows = False
        SQL_量產訂單管理系統.SQL_訂單控制表1()
        da.Fill(ds3)
        表單2_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        For i = 17 To 表單2_dgv.Columns.Count - 1
            表單2_dgv.Columns(i).Visible = False
        Next
        表單2_dgv.Columns(0).Visible = False
        表單2_dgv.Columns("訂單數量").DefaultCellStyle.Format = "#,##0"
    End Sub
End Class
