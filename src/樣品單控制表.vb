Partial Public Class 樣品單控制表

#Region "下拉清單"
    ''' <summary>
    ''' Runs 查詢, then refills 清單 from the rows it leaves in dr, reading column 欄 (index 0 unless a
    ''' name is given). Appending "" turns DBNull into an empty string, and the Contains check adds
    ''' a value only once, so a query that returns "A", "A", "B" gives the items A and B. conn is
    ''' closed only after the last row has been read.
    ''' </summary>
    Private Shared Sub 清單載入(清單 As ComboBox, 查詢 As Action, Optional 欄 As Object = 0)
        查詢()
        清單.Items.Clear()
        While dr.Read
            If Not 清單.Items.Contains(dr(欄) & "") Then 清單.Items.Add(dr(欄) & "")
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' Fills the header drop-downs once, at form load. 模具編號_cb reads its column by name rather than
    ''' by position.
    ''' </summary>
    Private Sub 下拉表單資料載入()
        清單載入(SEASON_cb, AddressOf SQL_製鞋系統管理.SQL_季節清單)
        清單載入(CUST_cb, AddressOf SQL_樣品訂單管理.SQL_客戶控制表清單)
        清單載入(COUNTRY1_cb, AddressOf SQL_樣品訂單管理.SQL_國家清單)
        清單載入(PURPOSE_cb, AddressOf SQL_樣品訂單管理.SQL_PURPOSE清單)
        清單載入(FACTORY_tb, AddressOf SQL_樣品訂單管理.SQL_工廠控制表)
        清單載入(COUNTRY_cb, AddressOf SQL_樣品訂單管理.SQL_港口清單)
        清單載入(中皮_cb, AddressOf SQL_樣品訂單管理.SQL_底台)
        清單載入(中底_cb, AddressOf SQL_樣品訂單管理.SQL_中底)
        清單載入(楦頭編號_cb, AddressOf SQL_樣品訂單管理.SQL_楦頭編號)
        清單載入(模具編號_cb, AddressOf SQL_樣品訂單管理.SQL_模具開發控制表1, "模具編號")
        清單載入(廠商類別_cb, AddressOf SQL_樣品訂單管理.SQL_供應商清單4)
    End Sub

    ''' <summary>Adds a color drop-down column to 明細2_dgv (顏色清單, bound to the same "顏色" value) as column 3.</summary>
    Private Sub Set_DGV2下拉式清單1()
        If 明細2_dgv.Columns.Contains("顏色清單") Then
            ' When a drop-down bound to "顏色" exists, rebinding makes no "顏色" column again, so it is removed and bound once more.
            明細2_dgv.Columns.Remove("顏色清單")
            明細2_dgv.DataSource = Nothing
            明細2_dgv.DataSource = ds1.Tables(0)
        End If
        ' DataPropertyName "顏色" binds the combo column to the same field as the plain 顏色 column,
        ' so choosing a color writes straight into the row.
        Dim 顏色欄 As New DataGridViewComboBoxColumn With {.Name = "顏色清單", .HeaderText = "顏色", .DataPropertyName = "顏色", .FlatStyle = FlatStyle.Flat}
        ' The choices come from the color list query first.
        Call SQL_下拉清單顏色()
        While dr.Read
            顏色欄.Items.Add(dr("顏色"))
        End While
        conn.Close()
        ' Any color already stored on a line but missing from the list is added too, because a
        ' DataGridViewComboBoxColumn raises DataError for a bound value that is not among its
        ' Items. Null colors are skipped.
        For Each r As DataRow In ds1.Tables(0).Rows
            If Not IsDBNull(r("顏色")) AndAlso Not 顏色欄.Items.Contains(r("顏色")) Then 顏色欄.Items.Add(r("顏色"))
        Next
        明細2_dgv.Columns.Insert(2, 顏色欄)
    End Sub

    Private Sub ComboBox6下拉表單資料載入()
        清單載入(新增1_cb, AddressOf SQL_部件清單1)
    End Sub

    Private Sub ComboBox12下拉表單資料載入()
        清單載入(供應商_cb, AddressOf SQL_供應商清單1)
    End Sub

    ''' <summary>
    ''' Unlike the other supplier lists, this one reads the "名稱" column instead of column 0.
    ''' </summary>
    Private Sub ComboBox13下拉表單資料載入()
        清單載入(供應商2_cb, AddressOf SQL_供應商清單2, "名稱")
    End Sub

    Private Sub ComboBox14下拉表單資料載入()
        清單載入(供應商3_cb, AddressOf SQL_供應商清單3)
    End Sub

    ''' <summary>
    ''' Each change of customer clears and refills the style list, so styles from the earlier choice
    ''' do not linger.
    ''' </summary>
    Private Sub CUST_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CUST_cb.SelectedIndexChanged
        清單載入(STYLE_cb, AddressOf SQL_型體控制表清單)
    End Sub

    ''' <summary>
    ''' Likewise, each change of style refills the style-name list.
    ''' </summary>
    Private Sub STYLE_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles STYLE_cb.SelectedIndexChanged
        清單載入(STYLEname_cb, AddressOf SQL_型體控制表清單1)
    End Sub

    ''' <summary>
    ''' Runs on every text change, including each keystroke. TextBox12 is blanked first, so a mold
    ''' number with no row leaves it empty; only the first row's CN is shown.
    ''' </summary>
    Private Sub 模具編號_cb_TextChanged(sender As Object, e As EventArgs) Handles 模具編號_cb.TextChanged
        TextBox12.Text = ""
        Call SQL_模具開發控制表2()
        If dr.Read Then TextBox12.Text = dr("CN") & ""
        conn.Close()
    End Sub

    ''' <summary>Opens 清單修改 with the given flag; after it closes, reloads the matching drop-down list, keeping the text already typed.</summary>
    Private Sub 清單修改開啟(ByRef 旗標 As Boolean, 清單 As ComboBox, 查詢 As Action)
        清單修改.Close()
        旗標 = True
        清單修改.ShowDialog()
        旗標 = False
        ' 清單載入 clears Items, which can reset the combo's text, so the typed value is saved and put
        ' back afterwards.
        Dim 原值 = 清單.Text
        清單載入(清單, 查詢)
        清單.Text = 原值
    End Sub

    ''' <summary>
    ''' Each button passes its own flag, target combo and reload query to 清單修改開啟. The flag is True
    ''' only while the modal dialog is open.
    ''' </summary>
    Private Sub 新增SEASON清單_bt_Click(sender As Object, e As EventArgs) Handles 新增SEASON清單_bt.Click
        清單修改開啟(季節清單修改, SEASON_cb, AddressOf SQL_製鞋系統管理.SQL_季節清單)
    End Sub
    Private Sub 新增COUNTRY清單_bt_Click(sender As Object, e As EventArgs) Handles 新增COUNTRY清單_bt.Click
        清單修改開啟(國家清單修改, COUNTRY1_cb, AddressOf SQL_國家清單)
    End Sub
    Private Sub 新增PURPOSE清單_bt_Click(sender As Object, e As EventArgs) Handles 新增PURPOSE清單_bt.Click
        清單修改開啟(PURPOSE清單修改, PURPOSE_cb, AddressOf SQL_PURPOSE清單)
    End Sub
    Private Sub 新增供應商清單_bt_Click(sender As Object, e As EventArgs) Handles 新增供應商清單_bt.Click
        清單修改開啟(供應商清單修改, 供應商_cb, AddressOf SQL_供應商清單1)
    End Sub
    Private Sub 新增客戶清單_bt_Click(sender As Object, e As EventArgs) Handles 新增客戶清單_bt.Click
        清單修改開啟(客戶清單修改, CUST_cb, AddressOf SQL_樣品訂單管理.SQL_客戶控制表清單)
    End Sub
    Private Sub 新增工廠清單_bt_Click(sender As Object, e As EventArgs) Handles 新增工廠清單_bt.Click
        清單修改開啟(工廠清單修改, FACTORY_tb, AddressOf SQL_樣品訂單管理.SQL_工廠控制表)
    End Sub
    Private Sub 新增部件清單_bt_Click(sender As Object, e As EventArgs) Handles 新增部件清單_bt.Click
        清單修改開啟(部件清單修改, 新增1_cb, AddressOf SQL_部件清單1)
    End Sub

    ''' <summary>After the color list changes, reloads the lines when not editing (the drop-down column follows).</summary>
    Private Sub 新增顏色清單_bt_Click(sender As Object, e As EventArgs) Handles 新增顏色清單_bt.Click
        清單修改.Close()
        顏色清單修改 = True
        清單修改.ShowDialog()
        顏色清單修改 = False
        ' Reloads only when an order is shown and not being edited, so unsaved changes in 明細2_dgv
        ' are not thrown away.
        If SO_tb.Text <> "" And Not 存檔_bt.Enabled Then Call Set_清單1()
    End Sub
#End Region

#Region "清單與明細"
    ''' <summary>明細3_dgv: the parts of each line (SQL_樣品訂單清單2).</summary>
    Private Sub Set_清單2()
        明細3_dgv.DataSource = Nothing
        ' Clearing ds2 before Fill stops rows from an earlier order piling up. The grid is
        ' detached first so it does not redraw during the refill. The hidden 版次 and 流水號 columns
        ' stay readable, and 複製明細 uses them.
        ds2.Clear()
        SQL_樣品訂單清單2()
        da.Fill(ds2)
        明細3_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        明細3_dgv.Columns("版次").Visible = False
        明細3_dgv.Columns("流水號").Visible = False
    End Sub

    ''' <summary>明細5_dgv: the remarks of each line (SQL_樣品訂單清單4).</summary>
    Private Sub Set_清單3()
        明細5_dgv.DataSource = Nothing
        ' Same clear, fill and bind sequence as Set_清單2, using ds5 for the remarks.
        ds5.Clear()
        SQL_樣品訂單清單4()
        da.Fill(ds5)
        明細5_dgv.DataSource = ds5.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Reloads all three detail grids for the SO and version now on screen. 存檔_bt_Click pairs
    ''' remark row i with line row i.
    ''' </summary>
    Private Sub Set_明細()
        Call Set_清單1()
        Call Set_清單2()
        Call Set_清單3()
    End Sub

    ''' <summary>Prefix plus serial number (zero-padded): 下一號("SO00000041", "SO", 8) = "SO00000042".</summary>
    Private Shared Function 下一號(上一號 As String, 字首 As String, 位數 As Integer) As String
        ' Mid drops the prefix and Val reads the leading digits; the result plus one is padded to
        ' 位數 zeros. An empty 上一號 gives Val("") = 0, so ("", "SO", 8) yields "SO00000001". A number
        ' wider than 位數 is not cut: "SO99999999" gives "SO100000000".
        Return 字首 & Format(Val(Mid(上一號, Len(字首) + 1)) + 1, New String("0"c, 位數))
    End Function

    ''' <summary>New order number: the last SO plus one; if that number is already used (when the last one has another format), searches onward.</summary>
    Private Sub 新SO準備()
        ' The first candidate comes from the last stored SO, or SO00000001 when there is none.
        Call SQL_最後一筆SO號()
        SO_tb.Text = 下一號(If(dr.Read, dr("SO") & "", ""), "SO", 8)
        conn.Close()
        版次_tb.Text = "V01"
        ' SQL_版本更新 runs again after each change of SO_tb. A returned row means the number is
        ' taken, so it steps on until no row comes back. The connection is closed inside the loop
        ' before the next query and once more after Exit Do.
        Do
            Call SQL_版本更新()
            If Not dr.Read Then Exit Do
            conn.Close()
            SO_tb.Text = 下一號(SO_tb.Text, "SO", 8)
        Loop
        conn.Close()
        制表人_tb.Text = gUserName
    End Sub

    ''' <summary>Serial number of a new line (新流水號1): likewise the last one plus one, skipping used ones.</summary>
    Private Sub 新流水號準備()
        ' Same pattern with prefix SL and 10 digits. PA is set to each candidate before SQL_讀取寄出,
        ' so this routine overwrites whatever PA held before it was called.
        Call SQL_最後一筆流水號2()
        新流水號1 = 下一號(If(dr.Read, dr("流水號") & "", ""), "SL", 10)
        conn.Close()
        Do
            PA = 新流水號1
            Call SQL_讀取寄出()
            If Not dr.Read Then Exit Do
            conn.Close()
            新流水號1 = 下一號(新流水號1, "SL", 10)
        Loop
        conn.Close()
    End Sub

    ''' <summary>New advance-order number (新流水號4): PA + 4-digit sequence + last two digits of the ComboBox10 year; the sequence follows that year's last order.</summary>
    Private Sub 轉預告單準備1()
        ' Mid(PAO, 3, Len - 4) takes the digits between "PA" and the two-digit year, so "PA001225"
        ' gives "0012", which is 12. With ComboBox10 at "2025" the result is "PA001325". With no
        ' row, the sequence starts at PA0001.
        Dim 序號 As Integer = 0
        Call SQL_最後一筆PAO()
        If dr.Read Then 序號 = Val(Mid(dr("PAO"), 3, Len(dr("PAO")) - 4))
        conn.Close()
        新流水號4 = "PA" & Format(序號 + 1, "0000") & Strings.Right(ComboBox10.Text, 2)
    End Sub

    ''' <summary>
    ''' Blanks every header field and the picture, and leaves edit mode. The detail grids are not
    ''' touched, so callers follow with Set_明細 or 已存檔重新載入.
    ''' </summary>
    Private Sub 清空表頭()
        For Each 欄 As Control In {SO_tb, 版次_tb, SEASON_cb, CUST_cb, STYLE_cb, STYLEname_cb, COUNTRY1_cb, PURPOSE_cb, QTY_tb, 制表人_tb, REQBY_tb,
                                  FACTORY_tb, 中皮_cb, 中皮1_tb, 中皮2_tb, 中底_cb, 中底_tb, 楦頭編號_cb, 模具編號_cb, TextBox12}
            欄.Text = ""
        Next
        日期設定(ISSUE_dtp, Nothing)
        日期設定(ETD_dtp, Nothing)
        PictureBox1.Image = Nothing
        Call 編輯狀態(False)
        新增文件 = False
    End Sub

    ''' <summary>Shows blank when there is no date, and saves blank too.</summary>
    Private Shared Sub 日期設定(日期 As DateTimePicker, 值 As Object)
        日期.CustomFormat = If(IsDate(值), "yyyy/MM/dd", " ")
        ' When 值 is not a date, Value keeps its old date and only the blank format hides it.
        ' Set_日期格式轉換 therefore tests CustomFormat, not Value.
        If IsDate(值) Then 日期.Value = CDate(值)
    End Sub

    ''' <summary>Editing: save enabled, details editable, "資料尚未存檔" blinking.</summary>
    Private Sub 編輯狀態(編輯 As Boolean)
        存檔_bt.Enabled = 編輯
        ' Timer1 flips the label's visibility on each tick; stopping it together with Visible =
        ' False leaves the label hidden.
        Timer1.Enabled = 編輯
        資料尚未存檔_lb.Visible = 編輯
        明細2_dgv.ReadOnly = Not 編輯
        明細3_dgv.ReadOnly = Not 編輯
        明細5_dgv.ReadOnly = Not 編輯
    End Sub

    ''' <summary>Runs 查詢 and puts the first picture into PictureBox1; returns True when there is a picture.</summary>
    Private Function 讀圖片(查詢 As Action) As Boolean
        查詢()
        ' AndAlso reads the picture column only when a row exists. A null picture counts as none,
        ' the result stays False and PictureBox1 is left unchanged. The MemoryStream is left open,
        ' since an Image made by FromStream needs its stream for as long as it lives.
        If dr.Read AndAlso Not IsDBNull(dr("圖片")) Then
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(CType(dr("圖片"), Byte())))
            讀圖片 = True
        End If
        conn.Close()
    End Function

    ''' <summary>
    ''' Shown as a maximized MDI child. ComboBox10 offers last, this and next year (2024 to 2026
    ''' when run in 2025) and starts on this year. The lists are loaded before the header is cleared
    ''' and the order list is filled.
    ''' </summary>
    Private Sub 樣品單控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        For y = Now.Year - 1 To Now.Year + 1
            ComboBox10.Items.Add(CStr(y))
        Next
        ComboBox10.Text = CStr(Now.Year)
        Call 下拉表單資料載入()
        Call 清空表頭()
        Call Set_清單()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        資料尚未存檔_lb.Visible = Not 資料尚未存檔_lb.Visible
    End Sub

    ''' <summary>
    ''' Clicking a blank picker restores the visible format, and from then on the date counts as set
    ''' when saving.
    ''' </summary>
    Private Sub ETD_dtp_MouseDown(sender As Object, e As MouseEventArgs) Handles ETD_dtp.MouseDown, ISSUE_dtp.MouseDown
        CType(sender, DateTimePicker).CustomFormat = "yyyy/MM/dd"
    End Sub

    ''' <summary>Date format: YYYY/MM/DD (blank for fields with no date chosen); DTP3 is the order-making time.</summary>
    Private Sub Set_日期格式轉換()
        ' DTP1 and DTP2 are empty for blank pickers. DTP3 is the current moment. DTP4 and DTP5 are
        ' always formatted, because this code never blanks ETD1_dtp or ISSUE1_dtp.
        DTP1 = If(ISSUE_dtp.CustomFormat = " ", "", Format(ISSUE_dtp.Value, "yyyy/MM/dd"))
        DTP2 = If(ETD_dtp.CustomFormat = " ", "", Format(ETD_dtp.Value, "yyyy/MM/dd"))
        DTP3 = Format(Now, "yyyy/MM/dd HH:mm:ss")
        DTP4 = Format(ETD1_dtp.Value, "yyyy/MM/dd")
        DTP5 = Format(ISSUE1_dtp.Value, "yyyy/MM/dd")
    End Sub

    Private Sub 樣品單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 樣品單_dgv.CellClick
        ' Header-row clicks (index -1) are ignored, and so is any click while editing, so unsaved
        ' header and detail edits are not overwritten.
        If e.RowIndex = -1 Or 存檔_bt.Enabled Then Exit Sub
        Dim 列 = 樣品單_dgv.Rows(e.RowIndex)
        Call 清空表頭()
        SO_tb.Text = 列.Cells("SO").Value & ""
        版次_tb.Text = 列.Cells("版次").Value & ""
        SEASON_cb.Text = 列.Cells("季節").Value & ""
        CUST_cb.Text = 列.Cells("客戶").Value & ""
        STYLE_cb.Text = 列.Cells("型體號碼").Value & ""
        STYLEname_cb.Text = 列.Cells("型體名稱").Value & ""
        COUNTRY1_cb.Text = 列.Cells("國家").Value & ""
        PURPOSE_cb.Text = 列.Cells("狀態").Value & ""
        QTY_tb.Text = 列.Cells("數量").Value & ""
        制表人_tb.Text = 列.Cells("制單人").Value & ""
        FACTORY_tb.Text = 列.Cells("工廠").Value & ""
        REQBY_tb.Text = 列.Cells("REQ").Value & ""
        中皮_cb.Text = 列.Cells("C_N").Value & ""
        中底_cb.Text = 列.Cells("中底").Value & ""
        楦頭編號_cb.Text = 列.Cells("楦頭編號").Value & ""
        模具編號_cb.Text = 列.Cells("模具編號").Value & ""
        日期設定(ISSUE_dtp, 列.Cells("ISS_DATE").Value)
        日期設定(ETD_dtp, 列.Cells("ETA").Value)
        ' 制表日期_dtp is not reset by 清空表頭, so a row without a valid time keeps the previous order's
        ' date.
        If IsDate(列.Cells("制單時間").Value) Then 制表日期_dtp.Value = CDate(列.Cells("制單時間").Value)
        ' The shared parameters are filled from this row just before the picture lookups and the
        ' detail reload run.
        PA7 = CUST_cb.Text
        PA8 = STYLE_cb.Text
        PA9 = STYLEname_cb.Text
        ' Looks in turn for a design picture, any picture of the same style, a sketch picture.
        If Not 讀圖片(AddressOf SQL_第一筆圖片) AndAlso Not 讀圖片(AddressOf SQL_第一筆圖片1) Then 讀圖片(AddressOf SQL_樣品訂單管理.SQL_圖片)
        Call Set_明細()
    End Sub

    Private Sub 明細2_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細2_dgv.CellClick
        ' Keeps the line number and serial that 刪除_bt_Click relies on.
        If e.RowIndex = -1 Then Exit Sub
        選擇第_tb.Text = 明細2_dgv.Rows(e.RowIndex).Cells("項次").Value & ""
        項_tb.Text = 明細2_dgv.Rows(e.RowIndex).Cells("流水號").Value & ""
    End Sub

    Private Sub 明細3_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細3_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        選擇_tb.Text = 明細3_dgv.Rows(e.RowIndex).Cells("部件").Value & ""
        選擇清單中_tb.Text = 明細3_dgv.Rows.Count
        筆資料中的_tb.Text = e.RowIndex + 1
    End Sub

    ''' <summary>Draws a divider line where column 0 (order number or line) differs from the next row.</summary>
    Private Sub 分組線_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 樣品單_dgv.RowPostPaint, 明細3_dgv.RowPostPaint
        ' The last row has no next row to compare with, so no line is drawn under it.
        Dim 表 = CType(sender, DataGridView)
        If e.RowIndex = 表.Rows.Count - 1 Then Exit Sub
        If 表.Item(0, e.RowIndex).Value.ToString() <> 表.Item(0, e.RowIndex + 1).Value.ToString() Then
            ' The line starts after the row header. Y is the row's bottom pixel row, and the
            ' length is the visible column width minus the horizontal scroll, so the line ends at
            ' the last column as scrolled.
            Dim X1 As Integer = If(表.RowHeadersVisible, 表.RowHeadersWidth, 0)
            Dim Y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Using 筆 As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(筆, X1, Y, X1 + 表.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 表.HorizontalScrollingOffset, Y)
            End Using
        End If
    End Sub
#End Region

#Region "表頭：新增、複製、改版、存檔、刪除"
    Private Function 必填欄空白() As Boolean
        ' Or evaluates every field; any blank one shows the message and returns True so the caller
        ' stops.
        If STYLE_cb.Text = "" Or QTY_tb.Text = "" Or COUNTRY1_cb.Text = "" Or CUST_cb.Text = "" Or PURPOSE_cb.Text = "" Or SEASON_cb.Text = "" Then
            MsgBox("紅字區資料不可空白")
            Return True
        End If
        Return False
    End Function

    Private Function 未選樣品單() As Boolean
        ' 新增文件 marks a new order that has not been saved, which these actions refuse just as they
        ' refuse a blank SO.
        If SO_tb.Text = "" Or 新增文件 Then
            MsgBox("請先選擇一張已存檔的樣品單")
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Prepares an unsaved new order: a fresh SO with version V01, default purpose, quantity 0 and
    ''' today's date. Nothing is written until 存檔.
    ''' </summary>
    Private Sub 一般新增_bt_Click(sender As Object, e As EventArgs) Handles 一般新增_bt.Click
        Call 清空表頭()
        Call 新SO準備()
        PURPOSE_cb.Text = 樣品進度表分類3
        QTY_tb.Text = "0"
        制表日期_dtp.Value = Today
        新增文件 = True
        Call 編輯狀態(True)
        Call Set_明細()
    End Sub

    ''' <summary>Writes the lines on the screen and their parts, under new serial numbers, into the current SO_tb / 版次_tb.</summary>
    Private Sub 複製明細()
        ' Each line gets a fresh serial from 新流水號準備 before its insert; this call also overwrites
        ' PA.
        For i = 0 To 明細2_dgv.Rows.Count - 1
            Dim 列 = 明細2_dgv.Rows(i)
            Call 新流水號準備()
            PA6 = 列.Cells("項次").Value & ""
            PA1 = 列.Cells("架號").Value & ""
            PA2 = 列.Cells("數量").Value & ""
            PA3 = 列.Cells("SIZE").Value & ""
            PA4 = 列.Cells("KEEP").Value & ""
            PA5 = 列.Cells("顏色").Value & ""
            Call SQL_新增樣品訂單清單1()
            conn.Close()
            For Each 部件 As DataGridViewRow In 明細3_dgv.Rows
                ' Parts are matched on the source line's old serial and re-inserted under the new
                ' one held in 新流水號1, so every part stays with its copied line.
                If 部件.Cells("流水號").Value & "" = 列.Cells("流水號").Value & "" Then
                    PA = 新流水號1
                    PA7 = 部件.Cells("部件").Value & ""
                    PA8 = 部件.Cells("材料名稱").Value & ""
                    PA9 = 部件.Cells("顏色").Value & ""
                    PA10 = 部件.Cells("備註").Value & ""
                    PA11 = 部件.Cells("廠商").Value & ""
                    Call SQL_新增樣品訂單部件表1()
                    conn.Close()
                End If
            Next
        Next
    End Sub

    ''' <summary>After save, copy, revision or delete: leaves the edit state and reloads the order list and the lines.</summary>
    Private Sub 已存檔重新載入()
        Call 編輯狀態(False)
        ' PA is shared by the SQL routines; Set_清單 reads it as the search word, so it is cleared first.
        PA = ""
        Call Set_清單()
        Call Set_明細()
    End Sub

    Private Sub 複製新增_bt_Click(sender As Object, e As EventArgs) Handles 複製新增_bt.Click
        ' OrElse checks the required fields only once a saved order is selected.
        If 未選樣品單() OrElse 必填欄空白() Then Exit Sub
        ' SO_tb and 版次_tb now hold the new number and V01. The grids have not been reloaded, so
        ' 複製明細 still reads the source order's lines and parts.
        Call 新SO準備()
        Call Set_日期格式轉換()
        Call SQL_新增樣品訂單控制表()
        conn.Close()
        Call 複製明細()
        Call 已存檔重新載入()
        MsgBox("複製新增完成，新單號 " & SO_tb.Text)
    End Sub

    ''' <summary>Copies the current version into the next one (V01->V02): header, lines and parts.</summary>
    Private Sub REVISED_bt_Click(sender As Object, e As EventArgs) Handles REVISED_bt.Click
        If 未選樣品單() Then Exit Sub
        If MsgBox("確定要將 " & SO_tb.Text & " 改版?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        Call SQL_查詢最後一筆版次()
        ' The highest stored version plus one, e.g. "V03" to "V04"; with no row it is "V01".
        Dim 新版次 = 下一號(If(dr.Read, dr("版次") & "", ""), "V", 2)
        conn.Close()
        Call ConnOpen()
        ' INSERT...SELECT copies the current version's header row, replacing only 制單人, 制單時間 and 版次
        ' with @P4, @P5 and @P3.
        SQL1 = "INSERT INTO 樣品訂單控制表 (SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, 制單人, 制單時間, 版次, 工廠, REQ, C_N, 中底, 楦頭編號, 模具編號)
                SELECT SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, @P4, @P5, @P3, 工廠, REQ, C_N, 中底, 楦頭編號, 模具編號
                FROM 樣品訂單控制表 WHERE SO = @P1 AND 版次 = @P2"
        cmd.Parameters.AddWithValue("@P1", SO_tb.Text)
        cmd.Parameters.AddWithValue("@P2", 版次_tb.Text)
        cmd.Parameters.AddWithValue("@P3", 新版次)
        cmd.Parameters.AddWithValue("@P4", gUserName)
        cmd.Parameters.AddWithValue("@P5", Format(Now, "yyyy/MM/dd HH:mm:ss"))
        Call CmdSet_For_dr()
        ' Parameters are cleared because cmd is shared, so the next command does not carry these
        ' values.
        cmd.Parameters.Clear()
        conn.Close()
        版次_tb.Text = 新版次
        Call 複製明細()
        Call 已存檔重新載入()
        MsgBox("改版完成，新版次 " & 新版次)
    End Sub

    Private Sub 修改模式_bt_Click(sender As Object, e As EventArgs) Handles 修改模式_bt.Click
        If 未選樣品單() Then Exit Sub
        Call 編輯狀態(True)
    End Sub

    ''' <summary>A new order writes the header and the first line; an existing one updates the header, lines (with remarks) and parts.</summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' Stops on a blank required field; date strings are built before either path writes.
        If 必填欄空白() Then Exit Sub
        Call Set_日期格式轉換()
        ' A new order is checked again in case its SO was taken since 新SO準備. It then gets its
        ' header and a first line under a fresh serial.
        If 新增文件 Then
            Call SQL_版本更新()
            If dr.Read Then
                conn.Close()
                MsgBox("單號 " & SO_tb.Text & " 已存在，請重新新增")
                Exit Sub
            End If
            conn.Close()
            Call SQL_新增樣品訂單控制表()
            conn.Close()
            Call 新流水號準備()
            Call SQL_新增樣品訂單清單3()
            conn.Close()
        Else
            Call SQL_更改樣品訂單控制表()
            conn.Close()
            明細2_dgv.EndEdit()
            明細3_dgv.EndEdit()
            明細5_dgv.EndEdit()
            For i = 0 To 明細2_dgv.Rows.Count - 1
                Dim 列 = 明細2_dgv.Rows(i)
                PA = 列.Cells("顏色").Value & ""
                PA1 = 列.Cells("架號").Value & ""
                ' Val makes a blank or non-numeric quantity 0.
                PA2 = Val(列.Cells("數量").Value & "")
                PA3 = 列.Cells("SIZE").Value & ""
                PA4 = 列.Cells("KEEP").Value & ""
                PA5 = 列.Cells("借出者").Value & ""
                ' The remark comes from the 明細5_dgv row at the same index; when that grid has
                ' fewer rows, the remark is blank.
                PA6 = If(i < 明細5_dgv.Rows.Count, 明細5_dgv.Rows(i).Cells("備註").Value & "", "")
                PA10 = 列.Cells("項次").Value & ""
                PA11 = 列.Cells("版次").Value & ""
                Call SQL_修改樣品訂單清單()
                conn.Close()
            Next
            For Each 列 As DataGridViewRow In 明細3_dgv.Rows
                PA = 列.Cells("材料名稱").Value & ""
                PA1 = 列.Cells("顏色").Value & ""
                PA2 = 列.Cells("備註").Value & ""
                PA3 = 列.Cells("廠商").Value & ""
                PA4 = 列.Cells("排列").Value & ""
                PA5 = 列.Cells("流水號").Value & ""
                PA6 = 列.Cells("部件").Value & ""
                Call SQL_修改樣品訂單部件表()
                conn.Close()
            Next
        End If
        新增文件 = False
        Call 已存檔重新載入()
        MsgBox("存檔完成")
    End Sub

    Private Sub 刪除3_bt_Click(sender As Object, e As EventArgs) Handles 刪除3_bt.Click
        If 未選樣品單() Then Exit Sub
        If MsgBox("確定要刪除整張樣品單 " & SO_tb.Text & " " & 版次_tb.Text & "?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' Parts, then lines, then the header are deleted.
        Call SQL_刪除樣品訂單部件表1()
        conn.Close()
        Call SQL_刪除樣品訂單清單()
        conn.Close()
        Call SQL_刪除樣品訂單控制表()
        conn.Close()
        ' SO_tb is blanked before the reload, so the detail grids refill for no order.
        Call 清空表頭()
        Call 已存檔重新載入()
        MsgBox("刪除完成")
    End Sub

    Private Sub 清空_bt_Click(sender As Object, e As EventArgs) Handles 清空_bt.Click
        Call 清空表頭()
        Call Set_明細()
    End Sub
#End Region

#Region "項次與部件"
    ''' <summary>Adds a line and brings in the parts this order already has.</summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 未選樣品單() Then Exit Sub
        ' The next line number is the last plus one, two digits: "07" becomes "08", no line gives
        ' "01", and past 99 it gives "100".
        Call SQL_最後一筆項次()
        新項次 = Format(If(dr.Read, Val(dr("項次") & ""), 0) + 1, "00")
        conn.Close()
        Call 新流水號準備()
        Call SQL_新增樣品訂單清單()
        conn.Close()
        明細4_dgv.DataSource = Nothing
        ds4.Clear()
        Call SQL_樣品訂單清單3()
        da.Fill(ds4)
        明細4_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        For Each 列 As DataRow In ds4.Tables(0).Rows
            PA = 列("部件") & ""
            Call SQL_新增樣品訂單部件表()
            conn.Close()
        Next
        Call Set_明細()
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 選擇第_tb.Text = "" Then
            MsgBox("請先在明細中選擇要刪除的項次")
            Exit Sub
        End If
        If MsgBox("確定要刪除第 " & 選擇第_tb.Text & " 項?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' Parts of the chosen line go before the line itself; the selection is then cleared
        ' because that line is gone.
        Call SQL_刪除樣品訂單部件表2()
        conn.Close()
        Call SQL_刪除樣品訂單清單1()
        conn.Close()
        Call 清空1_bt_Click(sender, e)
        Call Set_明細()
    End Sub

    Private Sub 清空1_bt_Click(sender As Object, e As EventArgs) Handles 清空1_bt.Click
        選擇第_tb.Text = ""
        項_tb.Text = ""
    End Sub

    ''' <summary>Renumbers the lines in their current order as 01, 02...</summary>
    Private Sub 重新排序_bt_Click(sender As Object, e As EventArgs) Handles 重新排序_bt.Click
        If 未選樣品單() Then Exit Sub
        ' Numbers follow the grid's current row order, so a user sort of 明細2_dgv decides the new
        ' numbering. PA2 and PA3 identify each line by its old number and version.
        For i = 0 To 明細2_dgv.Rows.Count - 1
            新項次 = Format(i + 1, "00")
            PA2 = 明細2_dgv.Rows(i).Cells("項次").Value & ""
            PA3 = 明細2_dgv.Rows(i).Cells("版次").Value & ""
            Call SQL_修改樣品訂單清單1()
            conn.Close()
        Next
        排序時間_lb.Text = "排序時間 " & Format(Now, "yyyy/MM/dd HH:mm")
        Call Set_明細()
    End Sub

    ''' <summary>Adds the part in 新增1_cb to every line (not again where it already is).</summary>
    Private Sub 新增1_bt_Click(sender As Object, e As EventArgs) Handles 新增1_bt.Click
        If 未選樣品單() Then Exit Sub
        If 新增1_cb.Text = "" Then
            MsgBox("請先選擇部件")
            Exit Sub
        End If
        ' A returned row means this part is already on the order, so nothing is added. Otherwise
        ' it goes to every line through that line's serial, and only the parts grid is reloaded.
        Call SQL_查詢部件()
        If dr.Read Then
            conn.Close()
            MsgBox("部件 " & 新增1_cb.Text & " 已在這張樣品單中")
            Exit Sub
        End If
        conn.Close()
        For Each 列 As DataGridViewRow In 明細2_dgv.Rows
            PA = 列.Cells("流水號").Value & ""
            Call SQL_新增樣品訂單部件表3()
            conn.Close()
        Next
        Call Set_清單2()
    End Sub

    Private Sub 刪除1_bt_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        If 選擇_tb.Text = "" Then
            MsgBox("請先在部件明細中選擇要刪除的部件")
            Exit Sub
        End If
        If MsgBox("確定要從各項次刪除部件 " & 選擇_tb.Text & "?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' The part named in 選擇_tb is removed from all lines at once, as the prompt says.
        Call SQL_刪除樣品訂單部件表3()
        conn.Close()
        選擇_tb.Text = ""
        Call Set_清單2()
    End Sub

    Private Sub 清空2_bt_Click(sender As Object, e As EventArgs) Handles 清空2_bt.Click
        選擇_tb.Text = ""
        新增_cb.Text = ""
        新增1_cb.Text = ""
    End Sub

    Private Sub 清空3_bt_Click(sender As Object, e As EventArgs) Handles 清空3_bt.Click
        For Each 欄 As Control In {廠商類別_cb, 供應商_cb, 供應商2_cb, 供應商3_cb, 選擇清單中_tb, 筆資料中的_tb}
            欄.Text = ""
        Next
    End Sub
#End Region

#Region "列印"
    ''' <summary>
    ''' The SO and version reach the print form through 列印用SQL and 列印用SQL2. Close then Show reopens
    ''' the form so it loads these values afresh.
    ''' </summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        If 未選樣品單() Then Exit Sub
        列印用SQL = SO_tb.Text
        列印用SQL2 = 版次_tb.Text
        列印_樣品單_NEW.Close()
        列印_樣品單_NEW.Show()
    End Sub

    ''' <summary>
    ''' Same hand-off for the label print form.
    ''' </summary>
    Private Sub 列印單_bt_Click(sender As Object, e As EventArgs) Handles 列印單_bt.Click
        If 未選樣品單() Then Exit Sub
        列印用SQL = SO_tb.Text
        列印用SQL2 = 版次_tb.Text
        列印_樣品貼標.Close()
        列印_樣品貼標.Show()
    End Sub
#End Region

End Class
