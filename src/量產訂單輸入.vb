''' <summary>
''' 量產訂單輸入: header (訂單明細表抬頭), one 訂單控制表 row and one size 訂單明細表 row per checked color; edit and save, change style, delete.
''' </summary>
Public Class 量產訂單輸入
    ''' <summary>
    ''' Each grid has its own DataSet: ds for 訂單_dgv, ds1 for 顏色_dgv, ds2 for 控制表_dgv and ds3 for
    ''' 明細表_dgv. 表單載入 clears the matching set before each fill.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet
    ReadOnly ds2 As New DataSet
    ReadOnly ds3 As New DataSet

    ''' <summary>
    ''' The query call leaves the shared dr open on its result. The list is emptied and refilled
    ''' with the first column of each row, then the shared conn is closed. An empty result leaves
    ''' the list empty.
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
    ''' The grid is unbound and the DataSet cleared before filling, so rows from the last load do
    ''' not pile up. The query call prepares the shared da that Fill then uses.
    ''' </summary>
    Private Shared Sub 表單載入(表單 As DataGridView, 資料集 As DataSet, 查詢 As Action)
        表單.DataSource = Nothing : 資料集.Clear()
        查詢()
        da.Fill(資料集)
        表單.DataSource = 資料集.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads every drop-down list and the order header list first, then the color list with all
    ''' checkboxes cleared.
    ''' </summary>
    Private Sub 量產訂單輸入_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True

        清單載入(工廠_cb, AddressOf SQL_量產訂單管理系統.SQL_工廠控制表1)
        清單載入(季節_cb, AddressOf SQL_量產訂單管理系統.SQL_季節清單1)
        清單載入(客戶_cb, AddressOf SQL_量產訂單管理系統.SQL_客戶控制表)
        清單載入(客戶名稱_cb, AddressOf SQL_量產訂單管理系統.SQL_MTTOOCUST清單)
        清單載入(C_N_cb, AddressOf SQL_量產訂單管理系統.SQL_模具開發控制表3)
        清單載入(ModeOfDelivery_cb, AddressOf SQL_量產訂單管理系統.SQL_MODEOFDELIVERY)
        清單載入(DeliveryTerms_cb, AddressOf SQL_量產訂單管理系統.SQL_DELIVERYTERMS)
        清單載入(FromPort_cb, AddressOf SQL_量產訂單管理系統.SQL_TOPORT)
        清單載入(ToPort_cb, AddressOf SQL_量產訂單管理系統.SQL_TOPORT)
        清單載入(Remark_cb, AddressOf SQL_量產訂單管理系統.SQL_REMARK)
        清單載入(DM_cb, AddressOf SQL_量產訂單管理系統.SQL_楦型)
        表單載入(訂單_dgv, ds, AddressOf SQL_量產訂單管理系統.SQL_訂單明細表抬頭清單)
        Set_顏色清單()
    End Sub

    ''' <summary>
    ''' Each reload resets every 選擇 checkbox to False, so any colors checked earlier are lost. The
    ''' 顏色 column is locked so the name cannot be edited.
    ''' </summary>
    Private Sub Set_顏色清單()
        表單載入(顏色_dgv, ds1, AddressOf SQL_量產訂單管理系統.SQL_訂單顏色清單)
        For Each 列 As DataGridViewRow In 顏色_dgv.Rows
            列.Cells("選擇").Value = False
        Next
        顏色_dgv.Columns("顏色").ReadOnly = True
    End Sub

    ''' <summary>This order's control rows and size details.</summary>
    Private Sub Set_明細清單()
        表單載入(控制表_dgv, ds2, AddressOf SQL_量產訂單管理系統.SQL_訂單控制表清單)
        ' Columns from index 18 to the end are hidden. With 25 columns, indexes 18 to 24 are
        ' hidden.
        For i = 18 To 控制表_dgv.Columns.Count - 1
            控制表_dgv.Columns(i).Visible = False
        Next
        表單載入(明細表_dgv, ds3, AddressOf SQL_量產訂單管理系統.SQL_訂單明細表清單)
    End Sub

    ''' <summary>
    ''' Every keystroke reloads the color list, which also clears all checked colors.
    ''' </summary>
    Private Sub 搜尋顏色_tb_TextChanged(sender As Object, e As EventArgs) Handles 搜尋顏色_tb.TextChanged
        Set_顏色清單()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' The keyword goes through the shared PA and is cleared right after the load, so it does
        ' not stay in the shared variable.
        PA = InputBox("請輸入要查詢的關鍵字")
        表單載入(訂單_dgv, ds, AddressOf SQL_量產訂單管理系統.SQL_訂單明細表抬頭清單)
        PA = ""
    End Sub

    Private Sub 客戶_cb_TextChanged(sender As Object, e As EventArgs) Handles 客戶_cb.TextChanged
        ' PA33 is the shared value the style-number query runs with, so it must be set before the
        ' list loads.
        PA33 = 客戶_cb.Text
        清單載入(型體號碼_cb, AddressOf SQL_量產訂單管理系統.SQL_型體號碼)
    End Sub

    Private Sub 型體號碼_cb_TextChanged(sender As Object, e As EventArgs) Handles 型體號碼_cb.TextChanged
        PA33 = 型體號碼_cb.Text
        清單載入(型體名稱_cb, AddressOf SQL_量產訂單管理系統.SQL_型體控制表2)
        ' Selects the first style name when any were found. An empty list leaves the text
        ' unchanged.
        If 型體名稱_cb.Items.Count > 0 Then 型體名稱_cb.SelectedIndex = 0
    End Sub

    Private Sub Remark_cb_TextChanged(sender As Object, e As EventArgs) Handles Remark_cb.TextChanged
        ' The address from the first row found replaces 備註3_tb. If no row is found, the old text
        ' stays.
        SQL_量產訂單管理系統.SQL_DELIVERYADDRESS1()
        If dr.Read Then 備註3_tb.Text = dr("DELIVERYADDRESS").ToString
        conn.Close()
    End Sub

    ''' <summary>Clicking an order: fills the header back into the fields, finds REMARK from the delivery address, and loads the details of each row.</summary>
    Private Sub 訂單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 訂單_dgv.CellClick
        ' A click on the header row (index -1) is ignored.
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 = 訂單_dgv.Rows(e.RowIndex).Cells
        訂單流水號_tb.Text = 列("訂單流水號").Value.ToString
        客戶訂單號_tb.Text = 列("客戶訂單號").Value.ToString
        C_N_cb.Text = 列("ConstructionName").Value.ToString
        ModeOfDelivery_cb.Text = 列("ModeOfDelivery").Value.ToString
        DeliveryTerms_cb.Text = 列("DeliveryTerms").Value.ToString
        FromPort_cb.Text = 列("FromPort").Value.ToString
        ToPort_cb.Text = 列("ToPort").Value.ToString
        客戶名稱_cb.Text = 列("CustomerName").Value.ToString
        客戶_cb.Text = 列("Brand").Value.ToString
        工廠_cb.Text = 列("工廠").Value.ToString
        ' A date is copied only if the cell parses as one. Otherwise the picker keeps its previous
        ' value.
        If IsDate(列("下單日").Value) Then 下單日_dtp.Value = CDate(列("下單日").Value)
        If IsDate(列("交期").Value) Then 交期_dtp.Value = CDate(列("交期").Value)
        備註3_tb.Text = 列("DeliveryAddress").Value.ToString
        ' Looks up REMARK from the delivery address. Changing Remark_cb.Text raises
        ' Remark_cb_TextChanged, which can then overwrite 備註3_tb with the address found for that
        ' remark.
        SQL_量產訂單管理系統.SQL_DELIVERYADDRESS()
        If dr.Read Then Remark_cb.Text = dr("REMARK").ToString
        conn.Close()
        資料流水號_tb.Text = ""
        Set_明細清單()
    End Sub

    Private Sub 控制表_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 控制表_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 = 控制表_dgv.Rows(e.RowIndex).Cells
        資料流水號_tb.Text = 列("資料流水號").Value.ToString
        型體號碼_cb.Text = 列("型體號碼").Value.ToString
        型體名稱_cb.Text = 列("型體名稱").Value.ToString
    End Sub

    ''' <summary>Add: the first time an order serial appears, creates the header, then a control row and a size detail for each checked color (資料流水號 continuing from the highest).</summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 訂單流水號_tb.Text = "" Or 客戶訂單號_tb.Text = "" Or 型體號碼_cb.Text = "" Then
            MsgBox("請輸入訂單流水號、客戶訂單號與型體號碼")
            Exit Sub
        End If
        顏色_dgv.EndEdit()
        ' Only rows whose 選擇 cell converts to True are kept. An unset cell gives False and is
        ' skipped.
        Dim 顏色們 = 顏色_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(列) CBool(列.Cells("選擇").Value)).Select(Function(列) 列.Cells("顏色").Value.ToString).ToList
        If 顏色們.Count = 0 Then
            MsgBox("請勾選顏色")
            Exit Sub
        End If
        SQL_量產訂單管理系統.SQL_工廠控制表2()
        ' The read result is stored before conn.Close, because the reader cannot be read after
        ' closing.
        Dim 有工廠 = dr.Read
        conn.Close()
        If Not 有工廠 Then
            MsgBox("請選擇工廠")
            Exit Sub
        End If

        SQL_量產訂單管理系統.SQL_第一筆訂單流水號()
        Dim 已有訂單 = dr.Read
        conn.Close()
        ' The header is inserted only when the order serial has no row yet. A second add to the
        ' same order only adds colors.
        If Not 已有訂單 Then
            SQL_量產訂單管理系統.SQL_新增訂單明細表抬頭()
            conn.Close()
        End If

        For Each 顏色 In 顏色們
            ' The highest serial is read again for each color.
            SQL_量產訂單管理系統.SQL_資料流水號()
            ' With no existing row, the serial starts from "OD00000000", so the first one becomes
            ' "OD00000001".
            Dim 上一號 = If(dr.Read, dr(0).ToString, "OD00000000")
            conn.Close()
            ' 位數 counts the trailing digits. "OD00000123" has 8, so the prefix "OD" is kept and
            ' 123+1 is padded to "OD00000124". PadLeft never shortens, so "OD99999999" becomes
            ' "OD100000000".
            Dim 位數 = 上一號.Length - 上一號.TrimEnd("0123456789".ToCharArray).Length
            資料流水號_tb.Text = Strings.Left(上一號, 上一號.Length - 位數) & CStr(Val(Strings.Right(上一號, 位數)) + 1).PadLeft(位數, "0"c)
            ' The new serial is left in 資料流水號_tb and the color in PA3 before both inserts run.
            PA3 = 顏色
            SQL_量產訂單管理系統.SQL_新增訂單控制表()
            conn.Close()
            SQL_量產訂單管理系統.SQL_新增訂單明細表()
            conn.Close()
        Next

        表單載入(訂單_dgv, ds, AddressOf SQL_量產訂單管理系統.SQL_訂單明細表抬頭清單)
        Set_明細清單()
        MsgBox("新增完成")
    End Sub

    ''' <summary>Edit and save: header, sizes (order quantity = size total), delivery date, remark, BUYER and color.</summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' Saving needs an order selected from the header list.
        If 訂單流水號_tb.Text = "" Then
            MsgBox("請先選擇訂單")
            Exit Sub
        End If
        控制表_dgv.EndEdit()
        明細表_dgv.EndEdit()
        SQL_量產訂單管理系統.SQL_更改訂單明細表抬頭()
        conn.Close()

        ' Maps each 資料流水號 to the sum of its 20 sizes. If a serial appears twice, the later row's
        ' sum replaces the earlier one.
        Dim 數量 As New Dictionary(Of String, Integer)
        For Each 列 As DataGridViewRow In 明細表_dgv.Rows
            ' Reads cells 6 to 25 as sizes. Val turns text that is not a number into 0, and CInt
            ' rounds, so "12" gives 12 and "abc" gives 0.
            Dim q = Enumerable.Range(6, 20).Select(Function(k) CInt(Val(列.Cells(k).Value.ToString))).ToArray
            ' PA12 to PA31 carry the 20 sizes in column order, and PA32/PA33 carry the color and
            ' serial of the detail row.
            PA12 = q(0) : PA13 = q(1) : PA14 = q(2) : PA15 = q(3) : PA16 = q(4) : PA17 = q(5) : PA18 = q(6) : PA19 = q(7) : PA20 = q(8) : PA21 = q(9)
            PA22 = q(10) : PA23 = q(11) : PA24 = q(12) : PA25 = q(13) : PA26 = q(14) : PA27 = q(15) : PA28 = q(16) : PA29 = q(17) : PA30 = q(18) : PA31 = q(19)
            PA32 = 列.Cells("Color").Value.ToString
            PA33 = 列.Cells("資料流水號").Value.ToString
            SQL_量產訂單管理系統.SQL_更改訂單明細表()
            conn.Close()
            數量(PA33) = q.Sum
        Next

        For Each 列 As DataGridViewRow In 控制表_dgv.Rows
            PA11 = 列.Cells("資料流水號").Value.ToString
            ' The order quantity comes from the size total when a detail row has the same serial,
            ' so sizes 10, 20 and 30 save as 60. Otherwise the grid's own 訂單數量 is kept.
            PA4 = If(數量.ContainsKey(PA11), 數量(PA11), Val(列.Cells("訂單數量").Value.ToString))
            PA5 = 列.Cells("交期開始").Value.ToString
            PA6 = 列.Cells("交期結束").Value.ToString
            PA7 = 列.Cells("備註").Value.ToString
            PA8 = 列.Cells("工廠交期").Value.ToString
            PA9 = 列.Cells("BUYER").Value.ToString
            PA10 = 列.Cells("顏色").Value.ToString
            SQL_量產訂單管理系統.SQL_更改訂單控制表()
            conn.Close()
        Next

        表單載入(訂單_dgv, ds, AddressOf SQL_量產訂單管理系統.SQL_訂單明細表抬頭清單)
        Set_明細清單()
        MsgBox("存檔完成")
    End Sub

    ''' <summary>
    ''' Changes the style on both the control row and its size detail for the selected data serial.
    ''' </summary>
    Private Sub 修改型體_bt_Click(sender As Object, e As EventArgs) Handles 修改型體_bt.Click
        If 資料流水號_tb.Text = "" Then
            MsgBox("請先選擇資料")
            Exit Sub
        End If
        SQL_量產訂單管理系統.SQL_修改訂單控制表()
        conn.Close()
        SQL_量產訂單管理系統.SQL_修改訂單明細表()
        conn.Close()
        Set_明細清單()
        MsgBox("修改完成")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 資料流水號_tb.Text = "" Then
            MsgBox("請先選擇資料")
            Exit Sub
        End If
        ' Anything but OK cancels. The control row is deleted before its detail, and the serial is
        ' then cleared so the row cannot be deleted twice.
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_量產訂單管理系統.SQL_刪除訂單控制表()
        conn.Close()
        SQL_量產訂單管理系統.SQL_刪除訂單明細表()
        conn.Close()
        資料流水號_tb.Text = ""
        Set_明細清單()
        MsgBox("刪除完成")
    End Sub
End Class
