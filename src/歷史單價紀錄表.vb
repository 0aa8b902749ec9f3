''' <summary>
''' Maintains the historical unit-price table in a grid inside the JALRORIA MDI parent, with a
''' detail panel of combo boxes and text boxes that a clicked row fills by column index. Every
''' database step goes through the SQL_ helper modules, which share dr, da and conn with this form,
''' so each caller reads the results and then closes conn itself. Adding happens in two phases:
''' 新增準備1 picks the next PR serial, 新增準備2 calls SQL_新增歷史單價紀錄表 and enables 新增存檔_bt, and saving then
''' runs the same update that 修改_bt runs. While 新增存檔_bt is enabled the record counts as pending: row
''' clicks stop overwriting the panel, the reminder label blinks, and closing the form calls
''' SQL_刪除歷史單價紀錄表.
''' </summary>
Public Class 歷史單價紀錄表
    ''' <summary>
    ''' The same DataSet is reused for every reload, so Set_清單 clears it before each Fill to keep
    ''' rows from piling up.
    ''' </summary>
    ReadOnly ds As New DataSet
    ''' <summary>
    ''' Fallback used when SQL_最後一筆流水號3 returns no row, so the first serial becomes PR000001.
    ''' </summary>
    Dim 新流水號 As String = "PR000000"
    ''' <summary>
    ''' Set when a grid selection starts outside the two price columns. Only a single-cell selection
    ''' resets it, and until then the total shows 0.
    ''' </summary>
    Dim 已超出 As Boolean

    ''' <summary>
    ''' Unbinds the grid before reloading. The index-based column settings assume the query's column
    ''' order, which also matches the panel mapping in CellClick: 0 is the hidden record code, 10
    ''' and 11 are the prices, and 13 is the hidden shoe-image number.
    ''' </summary>
    Private Sub Set_清單()
        主表單_dgv.DataSource = Nothing
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25  '25,55 是指第一列"項目"列的高度設定
        主表單_dgv.AllowUserToAddRows = False
        ' da is expected to be prepared by this helper, and conn is closed only after the grid is
        ' bound.
        SQL_成本管理系統.SQL_歷史單價紀錄表1()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        主表單_dgv.Columns(0).Visible = False
        主表單_dgv.Columns(1).Width = 110
        主表單_dgv.Columns(2).Visible = False
        主表單_dgv.Columns(3).Width = 90
        主表單_dgv.Columns(4).Width = 90
        主表單_dgv.Columns(5).Width = 100
        主表單_dgv.Columns(6).Width = 180
        主表單_dgv.Columns(7).Width = 210
        主表單_dgv.Columns(8).Width = 290
        主表單_dgv.Columns(9).Width = 160
        主表單_dgv.Columns(10).Width = 60
        主表單_dgv.Columns(11).Width = 60
        主表單_dgv.Columns(12).Width = 515
        主表單_dgv.Columns(13).Visible = False

        '欄位為3位數加逗點，2位數小數點會補滿0
        主表單_dgv.Columns(10).DefaultCellStyle.Format = "#,##0.00"
        主表單_dgv.Columns(11).DefaultCellStyle.Format = "#,##0.00"
        '欄位向右對齊，在欄位屬性改無效，標頭及值分開改
        主表單_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表單_dgv.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        '標頭跟著向右對齊，中間對齊則在MiddleCenter
        主表單_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表單_dgv.Columns(11).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    ''' <summary>
    ''' Each loader clears its combo, reads every row the helper left in dr into Items, and closes
    ''' conn afterwards.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_樣品訂單管理.SQL_客戶簡稱()
        客戶簡稱_cb.Items.Clear()
        Do While dr.Read
            客戶簡稱_cb.Items.Add((dr("客戶簡稱")))
        Loop
        conn.Close()
    End Sub
    Private Sub ComboBox2下拉表單資料載入()
        SQL_樣品訂單管理.SQL_工廠控制表()
        工廠_cb.Items.Clear()
        Do While dr.Read
            工廠_cb.Items.Add((dr("工廠")))
        Loop
        conn.Close()
    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        SQL_成本管理系統.SQL_顏色清單()
        顏色_cb.Items.Clear()
        Do While dr.Read
            顏色_cb.Items.Add((dr("顏色")))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Model-number and model-name combos are not filled on Load. They fill through a selection
    ''' chain: customer, then model numbers, then model names.
    ''' </summary>
    Private Sub ComboBox4下拉表單資料載入()
        SQL_成本管理系統.SQL_型體控制表3()
        形體號碼_cb.Items.Clear()
        Do While dr.Read
            形體號碼_cb.Items.Add((dr("型體號碼")))
        Loop
        conn.Close()
    End Sub
    Private Sub ComboBox5下拉表單資料載入()
        SQL_成本管理系統.SQL_型體控制表4()
        形體名稱_cb.Items.Clear()
        Do While dr.Read
            形體名稱_cb.Items.Add((dr("型體名稱")))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' DTP1 and DTP2 are read by the SQL helpers, so this must run before 新增準備2 and before the
    ''' update in 修改1.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP1 = Format(日期_dtp.Value, "yyyy/MM/dd")
        DTP2 = Format(日期2_dtp.Value, "yyyy/MM/dd")
    End Sub
    Private Sub 歷史單價紀錄表_Load(sender As Object, e As EventArgs) Handles Me.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True  '自動加捲軸
        資料編碼_tb.Enabled = False
        鞋圖編號_tb.Enabled = False
        新增存檔_bt.Enabled = False
        文字提醒_lb.Visible = False
        Call ComboBox1下拉表單資料載入()
        Call ComboBox2下拉表單資料載入()
        Call ComboBox3下拉表單資料載入()
        Call Set_清單()

        '權限設定
        If CC(6) = False Then
            一般新增_bt.Enabled = False
            複製新增_bt.Enabled = False
            修改_bt.Enabled = False
        End If
        If CC(7) = False Then
            刪除_bt.Enabled = False
        End If
        If CC(8) = False Then
            新增工廠清單_bt.Enabled = False
            新增顏色清單_bt.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' A record still pending at close, with the save button enabled, is removed through
    ''' SQL_刪除歷史單價紀錄表.
    ''' </summary>
    Private Sub 歷史單價紀錄表_Unload(sender As Object, e As EventArgs) Handles Me.Closing
        If 新增存檔_bt.Enabled = True Then
            SQL_成本管理系統.SQL_刪除歷史單價紀錄表()
            conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Toggling visibility on each tick makes the reminder blink. Timer1 is started by the add
    ''' buttons and stopped in 修改1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If 文字提醒_lb.Visible = True Then
            文字提醒_lb.Visible = False
        Else
            文字提醒_lb.Visible = True
        End If
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' RowIndex is -1 for a header click, which has no data to copy.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' While a record is pending, the panel keeps the new record's values instead of taking the
        ' clicked row's values.
        If 新增存檔_bt.Enabled = True Then
        Else
            資料編碼_tb.Text = 主表單_dgv.Item(0, e.RowIndex).Value.ToString()
            客戶簡稱_cb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString()
            客戶備註_tb.Text = 主表單_dgv.Item(2, e.RowIndex).Value.ToString()
            日期_dtp.Text = 主表單_dgv.Item(3, e.RowIndex).Value.ToString()
            日期2_dtp.Text = 主表單_dgv.Item(4, e.RowIndex).Value.ToString()
            工廠_cb.Text = 主表單_dgv.Item(5, e.RowIndex).Value.ToString()
            形體號碼_cb.Text = 主表單_dgv.Item(6, e.RowIndex).Value.ToString()
            形體名稱_cb.Text = 主表單_dgv.Item(7, e.RowIndex).Value.ToString()
            鞋面_tb.Text = 主表單_dgv.Item(8, e.RowIndex).Value.ToString()
            顏色_cb.Text = 主表單_dgv.Item(9, e.RowIndex).Value.ToString()
            工廠價_tb.Text = 主表單_dgv.Item(10, e.RowIndex).Value.ToString()
            客戶價_tb.Text = 主表單_dgv.Item(11, e.RowIndex).Value.ToString()
            備註_tb.Text = 主表單_dgv.Item(12, e.RowIndex).Value.ToString()
            鞋圖編號_tb.Text = 主表單_dgv.Item(13, e.RowIndex).Value.ToString()

            '欄位為3位數加逗點，2位數小數點會補滿0
            工廠價_tb.Text = Format(Val(工廠價_tb.Text), "#,##0.00")
            客戶價_tb.Text = Format(Val(客戶價_tb.Text), "#,##0.00")

            ' The image lookup first matches on customer, model number, model name and color,
            ' passed through PA to PA3.
            PictureBox1.Image = Nothing
            PA = 主表單_dgv.Item(1, e.RowIndex).Value.ToString()
            PA1 = 主表單_dgv.Item(6, e.RowIndex).Value.ToString()
            PA2 = 主表單_dgv.Item(7, e.RowIndex).Value.ToString()
            PA3 = 主表單_dgv.Item(9, e.RowIndex).Value.ToString()
            SQL_成本管理系統.SQL_鞋型圖片資料庫5()
            ' This first Read only tests whether a row exists but consumes that row, so the query
            ' is run again and the loop walks every row. The last image read stays in PictureBox1.
            If dr.Read Then
                PictureBox1.Image = Nothing
                SQL_成本管理系統.SQL_鞋型圖片資料庫5()
                Do While dr.Read
                    Dim bData As Byte() = New Byte(-1) {}
                    bData = dr("圖片")
                    Dim ms As New IO.MemoryStream(bData)
                    PictureBox1.Image = Image.FromStream(ms)
                Loop
                conn.Close()
            Else
                ' Fallback lookup without the color, through PA4 to PA6.
                PA4 = 主表單_dgv.Item(1, e.RowIndex).Value.ToString()
                PA5 = 主表單_dgv.Item(6, e.RowIndex).Value.ToString()
                PA6 = 主表單_dgv.Item(7, e.RowIndex).Value.ToString()
                SQL_成本管理系統.SQL_一筆鞋型圖片資料庫()
                If dr.Read Then
                    PictureBox1.Image = Nothing
                    SQL_成本管理系統.SQL_一筆鞋型圖片資料庫()
                    Do While dr.Read
                        Dim bData As Byte() = New Byte(-1) {}
                        bData = dr("圖片")
                        Dim ms As New IO.MemoryStream(bData)
                        PictureBox1.Image = Image.FromStream(ms)
                    Loop
                    conn.Close()
                Else
                    ' No image matched, so PictureBox1 stays empty.
                    conn.Close()
                End If
            End If
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles 主表單_dgv.RowPostPaint
        ' Return inside Using still disposes the pen.
        Using pen As Pen = New Pen(Color.Blue, 2)
        ' The last row has no following row to compare against.
        If e.RowIndex = 主表單_dgv.Rows.Count - 1 Then
            Return
        End If

        ' 如果該行的客戶簡稱和下一行的不同，畫一條底線
        If 主表單_dgv(1, e.RowIndex).Value.ToString() <> 主表單_dgv(1, e.RowIndex + 1).Value.ToString() Then
            ' The line starts after the row headers. For example, headers 41 wide, visible columns
            ' 2000 and scroll offset 300 give x1 = 41 and x2 = 1741.
            Dim x1 As Integer = CInt(IIf(主表單_dgv.RowHeadersVisible, 主表單_dgv.RowHeadersWidth, 0))
            Dim y1 As Integer = e.RowBounds.Top + (e.RowBounds.Height - 1)
            Dim x2 As Integer = x1 + 主表單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) -
                                主表單_dgv.HorizontalScrollingOffset
            Dim y2 As Integer = y1
            e.Graphics.DrawLine(pen, x1, y1, x2, y2)
        Else
        End If
        End Using
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' PA holds the keyword only for this one reload, and clearing it means later reloads run
        ' with an empty PA.
        PA = InputBox("請輸入要查詢的關鍵字", "")
        Call Set_清單()
        PA = ""
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles 返回_bt.Click
        ' Reloads the list with PA emptied.
        PA = ""
        Call Set_清單()
    End Sub

    Private Sub 新增準備1()
        SQL_成本管理系統.SQL_最後一筆流水號3()
        If dr.Read Then
            新流水號 = dr("流水號")
        End If
        conn.Close()

        Dim a As Integer
        ' Takes the last six characters as the number, so "PR000041" gives 41 + 1 = 42, which
        ' becomes "PR000042" through the zero-padding branches below.
        a = Double.Parse(Microsoft.VisualBasic.Right(新流水號, 6)) + 1
        If a < 10 Then
            新流水號 = "PR00000" & a
        ElseIf a > 9 And a < 100 Then
            新流水號 = "PR0000" & a
        ElseIf a > 99 And a < 1000 Then
            新流水號 = "PR000" & a
        ElseIf a > 999 And a < 10000 Then
            新流水號 = "PR00" & a
        ElseIf a > 9999 And a < 100000 Then
            新流水號 = "PR0" & a
        ElseIf a > 99999 Then
            新流水號 = "PR" & a
        End If

        資料編碼_tb.Text = 新流水號
    End Sub
    Private Sub 新增準備2()
        SQL_成本管理系統.SQL_新增歷史單價紀錄表()
        conn.Close()

        新增存檔_bt.Enabled = True
        一般新增_bt.Enabled = False
        複製新增_bt.Enabled = False
        修改_bt.Enabled = False
        ' From here the save button marks the record as pending, and the add and edit buttons stay
        ' disabled until 修改1 succeeds.
        MsgBox("資料新增準備完成")
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles 一般新增_bt.Click
        Timer1.Enabled = True
        Call 新增準備1()
        Call ComboBox1下拉表單資料載入()
        Call ComboBox2下拉表單資料載入()
        Call ComboBox3下拉表單資料載入()
        日期_dtp.Value = Today
        日期2_dtp.Value = Today
        客戶備註_tb.Text = ""
        形體號碼_cb.Text = ""
        形體名稱_cb.Text = ""
        鞋面_tb.Text = ""
        工廠價_tb.Text = "0.00"
        客戶價_tb.Text = "0.00"
        備註_tb.Text = ""
        鞋圖編號_tb.Text = ""
        Call Set_日期格式轉換()
        Call 新增準備2()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 複製新增_bt.Click
        ' Copy-add keeps whatever the panel currently shows and replaces only the serial, so the
        ' six required fields must already be filled, usually from a clicked row.
        If 形體號碼_cb.Text = "" Or 形體名稱_cb.Text = "" Or 鞋面_tb.Text = "" Or 客戶簡稱_cb.Text = "" Or 工廠_cb.Text = "" Or 顏色_cb.Text = "" Then
            MsgBox("複製新增方式需要先選擇一筆被複製的舊資料")
        Else
            Timer1.Enabled = True
            Call 新增準備1()
            Call Set_日期格式轉換()
            Call 新增準備2()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the save and edit buttons. Both validate the six required fields and run
    ''' SQL_更改歷史單價紀錄表. Success clears the pending state and restores the buttons, and the timer and
    ''' label are turned off in either branch.
    ''' </summary>
    Private Sub 修改1()
        If 形體號碼_cb.Text = "" Or 形體名稱_cb.Text = "" Or 鞋面_tb.Text = "" Or 客戶簡稱_cb.Text = "" Or 工廠_cb.Text = "" Or 顏色_cb.Text = "" Then
            MsgBox("紅色字體的資料欄位為必填項，不可空白")
        Else
            Call Set_日期格式轉換()
            SQL_成本管理系統.SQL_更改歷史單價紀錄表()
            conn.Close()
            新增存檔_bt.Enabled = False
            一般新增_bt.Enabled = True
            複製新增_bt.Enabled = True
            修改_bt.Enabled = True
            MsgBox("存檔完成")
            Call Set_清單()
        End If
        Timer1.Enabled = False
        文字提醒_lb.Visible = False
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 新增存檔_bt.Click
        Call 修改1()
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        Call 修改1()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        ' Only OK deletes. Cancel leaves the list untouched.
        Dim Q0 As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If Q0 = MsgBoxResult.Ok Then
            SQL_成本管理系統.SQL_刪除歷史單價紀錄表1()
            conn.Close()
            MsgBox("刪除完成")
            Call Set_清單()
            Exit Sub
        End If
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles 列印篩選_bt.Click
        MsgBox("等待開發")
    End Sub
    ''' <summary>
    ''' Closing 清單修改 first makes ShowDialog open it fresh. The flag is true only while the modal
    ''' dialog is open, and the factory combo is reloaded after it returns so new entries appear.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 新增工廠清單_bt.Click
        清單修改.Close()
        工廠清單修改 = True
        清單修改.ShowDialog()
        Call ComboBox2下拉表單資料載入()
        工廠清單修改 = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 新增顏色清單_bt.Click
        清單修改.Close()
        顏色清單修改 = True
        清單修改.ShowDialog()
        Call ComboBox3下拉表單資料載入()
        顏色清單修改 = False
    End Sub

    ''' <summary>
    ''' Changing the model number refreshes the model-name list.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 形體號碼_cb.SelectedIndexChanged
        Call ComboBox5下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Changing the customer refreshes the model-number list.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 客戶簡稱_cb.SelectedIndexChanged
        Call ComboBox4下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Shows a running total of the selected cells in 加總_tb and the parent's status strip.
    ''' </summary>
    Private Sub 主表單_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 主表單_dgv.MouseUp
        If 主表單_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If

        If 主表單_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column decides whether the selection counts as a
            ' price selection.
            If 主表單_dgv.SelectedCells.Item(0).ColumnIndex >= 10 And 主表單_dgv.SelectedCells.Item(0).ColumnIndex <= 11 Then
                If 已超出 = False Then
                    Dim 預算 As Double = 0
                    ' Val turns each cell into a number, so selecting 1200.5 and 1500 gives
                    ' 2,700.50.
                    For i As Integer = 0 To 主表單_dgv.SelectedCells.Count - 1
                        預算 = 預算 + Val(主表單_dgv.Rows.Item(主表單_dgv.SelectedCells.Item(i).RowIndex).Cells.Item(主表單_dgv.SelectedCells.Item(i).ColumnIndex).Value())
                    Next
                    加總_tb.Text = Format(預算, "#,##0.00")
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(預算, "#,##0.00")
                Else
                    加總_tb.Text = Format(0, "#,##0.00")
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0.00")
                End If
            Else
                已超出 = True
                加總_tb.Text = Format(0, "#,##0.00")
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0.00")
            End If
        End If
    End Sub
End Class
