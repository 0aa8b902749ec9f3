Partial Public Class 量產訂單明細表

    ''' <summary>要載入訂單（PA 有值）時，日期欄先設為空白格式（Text = " " 代表沒有日期），載入或選了日期才改回 Short。
    ''' Mono 在 Load 裡設定 MdiParent 會重建視窗、再跑一次 Load（那時 PA 已清空），已載入的日期不能再清掉。</summary>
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

    ''' <summary>交貨方式、條件、港口、REMARK 與品牌（客戶簡稱，與 BUYER 同）的下拉清單。</summary>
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

    ''' <summary>表單3_dgv 各尺碼欄與 TOTAL 的合計，依序放入 合計_tb（4）… 合計19_tb（14）與 合計20_tb（TOTAL）。</summary>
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

    ''' <summary>表單2_dgv：這張訂單在 訂單控制表 的各筆（交期、數量、備註、BUYER 可改）。</summary>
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
