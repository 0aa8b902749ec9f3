' Maintains a set of lookup lists in grids (departments, job titles, leave types, vendor
' categories, years, ledgers, mould structures and materials, abbreviations and others) and shows
' picture-database server status. Each Set_ loader runs its query helper, fills a DataSet through
' the shared adapter da, binds that set's first table to one grid and closes the shared connection
' conn. Clicking a grid row copies its first-column value into the matching textbox. The add, edit
' and delete buttons check that textbox, call a SQL helper, and use the shared reader dr or the
' shared variable PA along the way. After each button action, 式共用1 reloads every lookup grid. Load
' reads the stored picture-server limit before any grid is built, then fills all grids, including
' the status grid with its inserted progress column.
Partial Public Class 系統編碼規則_1
    Inherits Form

    ''' <summary>
    ''' Every Set_ loader follows this pattern: unbind the grid, empty its DataSet, run the list's
    ''' query helper, fill through the shared da, bind Tables(0), close conn, then size columns.
    ''' </summary>
    Private Sub Set_縮寫清單()

        縮寫_dgv.DataSource = Nothing '清DataGridView
        ds10.Clear() '清Dataset
        縮寫_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        縮寫_dgv.ColumnHeadersHeight = 25
        縮寫_dgv.AllowUserToAddRows = False
        ' da is shared by every loader, so Fill must come straight after this list's own query
        ' helper; putting another helper in between would load that query's rows into this grid.
        SQL_縮寫清單()
        da.Fill(ds10)
        縮寫_dgv.DataSource = ds10.Tables(0)
        ' conn is shared, so it is closed here once the fill is done, before the next loader opens
        ' it again.
        conn.Close()
        縮寫_dgv.Columns(0).FillWeight = 100
    End Sub
    ''' <summary>
    ''' The ledger grid's query must return columns named 編號 and 帳本名稱, because 帳本_dgv_CellClick
    ''' reads cells by those names.
    ''' </summary>
    Private Sub Set_帳本清單()
        帳本_dgv.DataSource = Nothing '清DataGridView
        ds9.Clear() '清Dataset
        帳本_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        帳本_dgv.ColumnHeadersHeight = 25
        帳本_dgv.AllowUserToAddRows = False
        SQL_帳本清單()
        da.Fill(ds9)
        帳本_dgv.DataSource = ds9.Tables(0)
        conn.Close()
        帳本_dgv.Columns(0).FillWeight = 100
        帳本_dgv.Columns(1).FillWeight = 100
    End Sub

    Private Sub Set_部門清單()
        部門_dgv.DataSource = Nothing '清DataGridView
        ds.Clear() '清Dataset
        部門_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部門_dgv.ColumnHeadersHeight = 25
        部門_dgv.AllowUserToAddRows = False
        SQL_部門清單()
        da.Fill(ds)
        部門_dgv.DataSource = ds.Tables(0)
        conn.Close()
        部門_dgv.Columns(0).FillWeight = 100
    End Sub

    ''' <summary>
    ''' Fills the 貼標大項 grid.
    ''' </summary>
    Private Sub Set_清單2()
        貼標大項_dgv.DataSource = Nothing '清DataGridView
        ds1.Clear() '清Dataset
        貼標大項_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        貼標大項_dgv.ColumnHeadersHeight = 25
        貼標大項_dgv.AllowUserToAddRows = False
        SQL_貼標對應名稱清單()
        da.Fill(ds1)
        貼標大項_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        貼標大項_dgv.Columns(0).FillWeight = 100
    End Sub
    ''' <summary>
    ''' Fills the 部件大項 grid.
    ''' </summary>
    Private Sub Set_清單1()

        部件大項_dgv.DataSource = Nothing '清DataGridView
        ds2.Clear() '清Dataset
        部件大項_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件大項_dgv.ColumnHeadersHeight = 25
        部件大項_dgv.AllowUserToAddRows = False
        SQL_部件大項分類清單()
        da.Fill(ds2)
        部件大項_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        部件大項_dgv.Columns(0).FillWeight = 100
    End Sub
    Private Sub Set_職稱清單()

        職稱_dgv.DataSource = Nothing '清DataGridView
        ds3.Clear() '清Dataset
        職稱_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        職稱_dgv.ColumnHeadersHeight = 25
        職稱_dgv.AllowUserToAddRows = False
        SQL_METOO職稱()
        da.Fill(ds3)
        職稱_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        職稱_dgv.Columns(0).FillWeight = 100

    End Sub
    Private Sub Set_請假類別清單()

        請假類別_dgv.DataSource = Nothing '清DataGridView
        ds4.Clear() '清Dataset
        請假類別_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        請假類別_dgv.ColumnHeadersHeight = 25
        請假類別_dgv.AllowUserToAddRows = False
        SQL_請假類別清單()
        da.Fill(ds4)
        請假類別_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        請假類別_dgv.Columns(0).FillWeight = 100

    End Sub
    Private Sub Set_廠商類別()

        廠商類別管理_dgv.DataSource = Nothing '清DataGridView
        ds5.Clear() '清Dataset
        廠商類別管理_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        廠商類別管理_dgv.ColumnHeadersHeight = 25
        廠商類別管理_dgv.AllowUserToAddRows = False
        SQL__廠商類別清單()
        da.Fill(ds5)
        廠商類別管理_dgv.DataSource = ds5.Tables(0)
        conn.Close()
        廠商類別管理_dgv.Columns(0).FillWeight = 100
    End Sub

    Private Sub Set_年度清單()

        報表及對帳單年份_dgv.DataSource = Nothing '清DataGridView
        ds6.Clear() '清Dataset
        報表及對帳單年份_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        報表及對帳單年份_dgv.ColumnHeadersHeight = 25
        報表及對帳單年份_dgv.AllowUserToAddRows = False
        SQL_年度清單()
        da.Fill(ds6)
        報表及對帳單年份_dgv.DataSource = ds6.Tables(0)
        conn.Close()
        報表及對帳單年份_dgv.Columns(0).FillWeight = 100
    End Sub

    Private Sub Set_模具開發用結構清單()
        模具結構_dgv.DataSource = Nothing '清DataGridView
        ds7.Clear() '清Dataset
        模具結構_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        模具結構_dgv.ColumnHeadersHeight = 25
        模具結構_dgv.AllowUserToAddRows = False
        SQL_模具開發用結構清單()
        da.Fill(ds7)
        模具結構_dgv.DataSource = ds7.Tables(0)
        conn.Close()
        模具結構_dgv.Columns(0).FillWeight = 100
    End Sub

    Private Sub Set_模具開發用材質清單()

        模具材料_dgv.DataSource = Nothing '清DataGridView
        ds8.Clear() '清Dataset
        模具材料_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        模具材料_dgv.ColumnHeadersHeight = 25
        模具材料_dgv.AllowUserToAddRows = False
        SQL_模具開發用材質清單()
        da.Fill(ds8)
        模具材料_dgv.DataSource = ds8.Tables(0)
        conn.Close()
        模具材料_dgv.Columns(0).FillWeight = 100
    End Sub
    ''' <summary>
    ''' Uses a fresh local DataSet on each call, so the Clear below has nothing to remove; column 1
    ''' holds the availability value that 圖片資料庫管理_dgv_CellClick copies into the checkbox.
    ''' </summary>
    Private Sub Set_工程圖片資料庫狀態()

        Dim ds110 As New DataSet()
        圖片資料庫管理_dgv.DataSource = Nothing '清DataGridView
        ds110.Clear() '清Dataset
        圖片資料庫管理_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片資料庫管理_dgv.ColumnHeadersHeight = 25
        圖片資料庫管理_dgv.AllowUserToAddRows = False
        SQL_圖片資料庫管理查詢()
        da.Fill(ds110)
        圖片資料庫管理_dgv.DataSource = ds110.Tables(0)
        conn.Close()
        圖片資料庫管理_dgv.Columns(0).FillWeight = 100
        圖片資料庫管理_dgv.Columns(1).FillWeight = 30

    End Sub

    ''' <summary>
    ''' Errors from this query are shown in a message box rather than stopping Load, so the later
    ''' loaders still run.
    ''' </summary>
    Private Sub Set_伺服器1清單()
        Try
            ' This local ds10 hides the form-level ds10 used by Set_縮寫清單, so this grid and the
            ' abbreviation grid do not share a DataSet.
            Dim ds10 As New DataSet()
            資料庫清單1_dgv.DataSource = Nothing '清DataGridView
            ds10.Clear() '清Dataset
            資料庫清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            資料庫清單1_dgv.ColumnHeadersHeight = 25
            資料庫清單1_dgv.AllowUserToAddRows = False
            SQL_伺服器1清單()
            da.Fill(ds10)
            資料庫清單1_dgv.DataSource = ds10.Tables(0)
            conn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Set_伺服器狀態()

        Dim ds110 As New DataSet()
        伺服器狀態_dgv.DataSource = Nothing '清DataGridView
        ' Set_進度條顯示 inserts a column named 容量 on every reload; removing the old one first keeps
        ' repeated reloads from adding more progress columns.
        If 伺服器狀態_dgv.Columns.Contains("容量") Then 伺服器狀態_dgv.Columns.Remove("容量")
        ds110.Clear() '清Dataset
        伺服器狀態_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        伺服器狀態_dgv.ColumnHeadersHeight = 25
        伺服器狀態_dgv.AllowUserToAddRows = False
        SQL_資料庫狀態()
        da.Fill(ds110)
        伺服器狀態_dgv.DataSource = ds110.Tables(0)
        conn.Close()
        ' The progress column can only be inserted after binding has created the data columns,
        ' because it goes in at index 5 and moves any later columns one place to the right.
        Set_進度條顯示()
        伺服器狀態_dgv.Columns(4).DefaultCellStyle.Format = "#,##0.000"
        伺服器狀態_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        伺服器狀態_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        伺服器狀態_dgv.Columns(0).FillWeight = 120
        伺服器狀態_dgv.Columns(1).FillWeight = 180
        伺服器狀態_dgv.Columns(2).FillWeight = 055
        伺服器狀態_dgv.Columns(3).FillWeight = 070
        伺服器狀態_dgv.Columns(4).Visible = False
    End Sub

    ''' <summary>
    ''' Builds the progress-bar column from the DGV進度條 type and places it at position 5 of the
    ''' status grid.
    ''' </summary>
    Private Sub Set_進度條顯示() ' --- 進度條的相關設置 --- 
        Dim nStatusBarProgress As New DGV進度條.DataGridViewProgressColumn With {.FillWeight = 100, .DataPropertyName = "容量"}
        nStatusBarProgress.HeaderText = "使用容量"
        nStatusBarProgress.Name = "容量"
        ' This replaces the 容量 set in the initializer, so the column binds to the 使用容量 field; 容量
        ' remains only as the column Name, which Set_伺服器狀態 searches for.
        nStatusBarProgress.DataPropertyName = "使用容量"
        伺服器狀態_dgv.Columns.Insert(5, nStatusBarProgress)
    End Sub

    ''' <summary>
    ''' The bar values are set before any grid is built. 分母 starts as the spin box value and is
    ''' replaced by the stored limit when the settings query returns a row.
    ''' </summary>
    Private Sub 系統編碼規則_1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        分母 = Convert.ToInt32(MAX_nud.Value)
        分段1 = 0.20
        分段2 = 0.19
        分段3 = 0.80
        分段4 = 0.79
        進度條後墜 = " MB"
        ' Maximizes the parent window and attaches this form to it as an MDI child, then maximizes
        ' this form inside it.
        JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        SQL_系統預設值()
        ' If the settings query returns no row, MAX_nud and 分母 keep their starting values.
        If dr.Read Then
            MAX_nud.Value = dr("圖片伺服器上限")
            分母 = dr("圖片伺服器上限")
        End If

        ' The lookup grids load in this order, then the server status grid, the database list and
        ' the picture-database grid last.
        Set_清單1()
        Set_清單2()
        Set_年度清單()
        Set_部門清單()
        Set_職稱清單()
        Set_請假類別清單()
        Set_廠商類別()
        Set_模具開發用結構清單()
        Set_模具開發用材質清單()
        Set_帳本清單()
        Set_縮寫清單()
        Set_客戶清單()
        Set_品牌清單()
        Set_伺服器狀態()
        Set_伺服器1清單()

        Set_工程圖片資料庫狀態()

    End Sub

    ''' <summary>
    ''' Row index -1 means a header click, which has no data row. Choosing a server row clears the
    ''' checkbox, so the database name and the availability flag can be edited from this grid too.
    ''' </summary>
    Private Sub 伺服器狀態_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 伺服器狀態_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        圖片資料庫名稱_tb.Text = 伺服器狀態_dgv.Item(0, e.RowIndex).Value.ToString
        是否可用_ch.Checked = False
    End Sub

    ''' <summary>
    ''' 圖片資料庫名稱_tb is shared with the status grid, so whichever grid was clicked last supplies the
    ''' name that 圖片資料庫管理修改_bt uses.
    ''' </summary>
    Private Sub 圖片資料庫管理_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片資料庫管理_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        圖片資料庫名稱_tb.Text = 圖片資料庫管理_dgv.Item(0, e.RowIndex).Value.ToString
        是否可用_ch.Checked = 圖片資料庫管理_dgv.Item(1, e.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under a row when its first-column value differs from the next
    ''' row's, which visually groups rows that share a first-column value.
    ''' </summary>
    Private Sub 伺服器狀態_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 伺服器狀態_dgv.RowPostPaint
        Using lineColor As New Pen(Color.Blue, 2)
        ' The last row has no following row to compare with, so it gets no line and the Item(0,
        ' e.RowIndex + 1) lookup is never reached.
        If e.RowIndex = 伺服器狀態_dgv.Rows.Count - 1 Then Exit Sub
        If 伺服器狀態_dgv.Item(0, e.RowIndex).Value.ToString <> 伺服器狀態_dgv.Item(0, e.RowIndex + 1).Value.ToString Then
            ' The line starts after the row header when it is visible. For example, a header width
            ' of 41 with no scroll and 600 pixels of visible columns gives a line from x=41 to
            ' x=641.
            Dim StartX As Integer = IIf(伺服器狀態_dgv.RowHeadersVisible, 伺服器狀態_dgv.RowHeadersWidth, 0) '找出可畫範圍寬度起始位置
            Dim StartY = e.RowBounds.Top + e.RowBounds.Height - 1 '找出可畫範圍高度
            ' Subtracting HorizontalScrollingOffset keeps the line's right end on the visible
            ' columns; with the example above scrolled by 100, the line ends at x=541.
            Dim EndX = StartX + 伺服器狀態_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 伺服器狀態_dgv.HorizontalScrollingOffset '找出可畫範圍結束寬度終點位置
            e.Graphics.DrawLine(lineColor, StartX, StartY, EndX, StartY) '畫線
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Saves the spin-box limit through the settings helper. It then copies the limit into 分母 and
    ''' 圖庫限制 before the status grid is rebuilt, so both hold the new value during the rebuild.
    ''' </summary>
    Private Sub 重新讀取_bt_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        SQL_系統預測值修改()
        分母 = Convert.ToInt32(MAX_nud.Value)
        圖庫限制 = Convert.ToInt32(MAX_nud.Value)
        Set_伺服器狀態()
    End Sub

    ''' <summary>
    ''' Inserts or updates a picture-database record. The existence query decides which: a row read
    ''' through dr means the record is updated, no row means a new one is inserted.
    ''' </summary>
    Private Sub 圖片資料庫管理修改_bt_Click(sender As Object, e As EventArgs) Handles 圖片資料庫管理修改_bt.Click

        '先判斷主LOG,檢查是否存在資料庫
        SQL_圖片資料庫管理查詢1()
        If dr.Read Then
            SQL_圖片資料庫管理查詢修改()
        Else
            SQL_圖片資料庫管理查詢新增()
        End If
        Set_工程圖片資料庫狀態()

        MsgBox("修改完成!!!")
    End Sub

    ''' <summary>
    ''' Runs the log truncation helper once for each database listed in 資料庫清單1_dgv.
    ''' </summary>
    Private Sub LOG檔截斷3_bt_Click(sender As Object, e As EventArgs) Handles LOG檔截斷3_bt.Click
        Try
            ' Set_伺服器1清單 turns off the grid's new-row placeholder, so every counted row holds a
            ' database name. A blank placeholder row would have a Nothing value, and ToString on
            ' it would fail.
            For i = 0 To 資料庫清單1_dgv.Rows.Count - 1 Step 1
                PA = 資料庫清單1_dgv.Item(0, i).Value.ToString
                圖片庫 = PA
                ' PA and 圖片庫 must be set before the connection-string helper runs for this
                ' database. If any step throws, the loop stops, later databases are skipped and
                ' the error is shown.
                SQL_連線字串_圖片資料庫()
                SQL_主資料庫LOG檔案截斷()
            Next
            重新讀取_bt.PerformClick()
            ' The PerformClick above also saves the current spin-box limit and refreshes the
            ' status grid before this message appears.
            MsgBox("伺服器截斷完成!!!")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 客戶_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 客戶_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        客戶_tb.Text = 客戶_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub 品牌_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 品牌_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        品牌清單_tb.Text = 品牌_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub 縮寫_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 縮寫_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        楦頭縮寫管理_tb.Text = 縮寫_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' Reads cells by column name instead of index, so this keeps working if the ledger query
    ''' changes its column order, as long as the names stay the same.
    ''' </summary>
    Private Sub 帳本_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 帳本_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        帳本編號_tb.Text = 帳本_dgv.Item("編號", e.RowIndex).Value.ToString
        帳本_tb.Text = 帳本_dgv.Item("帳本名稱", e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 部門_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        部門清單管理_tb.Text = 部門_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 貼標大項_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        貼標對應名稱清單_tb.Text = 貼標大項_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 部件大項_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        部件大項分類大項_tb.Text = 部件大項_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 職稱_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        職稱清單管理_tb.Text = 職稱_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 請假類別_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        請假類別管理_tb.Text = 請假類別_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView6_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 廠商類別管理_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        廠商類別管理類別_tb.Text = 廠商類別管理_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView7_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報表及對帳單年份_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        報表及對帳單年份_tb.Text = 報表及對帳單年份_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView8_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 模具結構_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        模具開發用結構_tb.Text = 模具結構_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView9_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 模具材料_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        模具開發用材質_tb.Text = 模具材料_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    ''' <summary>
    ''' Shared ending for a successful add: confirm to the user, then close the shared connection
    ''' and reader left open by the SQL helpers.
    ''' </summary>
    Private Sub SET_新增按鈕程式共用2()
        MsgBox("新增完成")
        conn.Close()
        dr.Close()
    End Sub
    Private Sub SET_修改按鈕程式共用1()
        MsgBox("修改完成")
        conn.Close()
        dr.Close()
    End Sub

    ''' <summary>
    ''' The delete ending closes conn but not dr, then reloads every lookup grid through 式共用1.
    ''' </summary>
    Private Sub SET_刪除按鈕程式共用1()
        MsgBox("刪除完成")
        conn.Close()
        式共用1()
    End Sub
    ''' <summary>
    ''' Returns True only when the user presses OK; Cancel or closing the box counts as not
    ''' confirmed.
    ''' </summary>
    Private Function 確認刪除() As Boolean
        Dim iMessageBoxResult As MsgBoxResult

        iMessageBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        Return iMessageBoxResult = MsgBoxResult.Ok
    End Function
    ''' <summary>
    ''' Reloads every lookup grid but not the server status, database list or picture-database
    ''' grids. It then clears PA, which the edit handlers fill from the InputBox and the truncation
    ''' loop fills with database names.
    ''' </summary>
    Private Sub 式共用1()
        Set_清單1()
        Set_清單2()
        Set_年度清單()
        Set_部門清單()
        Set_職稱清單()
        Set_請假類別清單()
        Set_廠商類別()
        Set_帳本清單()
        Set_模具開發用結構清單()
        Set_模具開發用材質清單()
        Set_縮寫清單()
        Set_客戶清單()
        Set_品牌清單()
        PA = ""
    End Sub
    ''' <summary>
    ''' Every add handler follows this shape: reject empty input, check for a duplicate through dr,
    ''' insert only when the check returns no row, and reload all grids even when the input was
    ''' rejected.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 部件大項分類新增_bt.Click
        If 部件大項分類大項_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_有無重複部件大項分類()
            ' A row from the duplicate query means the value already exists; conn and dr are
            ' closed here because the shared add ending is skipped on this path.
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增部件大項分類()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()

    End Sub

    ''' <summary>
    ''' The selected value comes from the textbox and the new value from PA. InputBox returns an
    ''' empty string on Cancel, so cancelling is treated as no input.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 部件大項分類修改_bt.Click
        If 部件大項分類大項_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改部件大項分類()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes using whatever the delete helper reads. The shared
    ''' delete ending reloads the grids.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 部件大項分類刪除_bt.Click

        If Not 確認刪除() Then Exit Sub
        SQL_刪除部件大項分類()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 貼標對應名稱新增_bt.Click

        If 貼標對應名稱清單_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_有無重複貼標對應名稱清單()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增貼標對應名稱清單()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 貼標對應名稱修改_bt.Click
        If 貼標對應名稱清單_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改貼標對應名稱清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 貼標對應名稱刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除貼標對應名稱清單()
        SET_刪除按鈕程式共用1()
    End Sub

    ''' <summary>
    ''' Same add pattern for report and statement years; the duplicate check and insert are done by
    ''' the year helpers.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles 報表及對帳單年份新增_bt.Click
        If 報表及對帳單年份_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_有無資料重複年份清單()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增年份清單()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles 報表及對帳單年份修改_bt.Click
        If 報表及對帳單年份_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改年份清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles 報表及對帳單年份刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_資料庫系統管理.SQL_刪除年份清單()

        SET_刪除按鈕程式共用1()
    End Sub

    ''' <summary>
    ''' Same add pattern for departments; 部門清單管理_tb is filled by clicking 部門_dgv.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 部門清單管理新增_bt.Click
        If 部門清單管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_有無資料重複部門()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增METOO部門清單()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 部門清單管理修改_bt.Click
        If 部門清單管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改METOO部門清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    ''' <summary>
    ''' Department delete: confirm, run the delete helper, then show the message and reload through
    ''' the shared delete ending.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 部門清單管理刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除METOO部門清單()

        SET_刪除按鈕程式共用1()
    End Sub

End Class
