''' <summary>
''' Windows Forms MDI child that loads four areas of shoe-making data into grids: lasts, molds, shoe
''' styles and a last-to-mold conversion list. For each master row it counts how many related rows
''' exist in detail grids, and colors rows by those counts. Every loader unbinds its grid, clears
''' its own DataSet, calls a routine in SQL_製鞋系統管理, fills from the shared adapter da, binds the grid
''' and closes the shared conn. The detail loaders take no arguments, so callers put a filter value
''' into a text box before calling them: "%%" for the full load, or the clicked row's key. The
''' conversion grid copies OCN into NCN and writes it back row by row on save.
''' </summary>
Public Class 製鞋技術資料庫狀態
    ''' <summary>
    ''' Each DataSet backs one grid. ds is the last grid and ds1–ds4 its four detail grids; ds5 is
    ''' molds and ds6 the mold sketches; ds7 is styles and ds8–ds13 its six detail grids; ds14 is
    ''' the conversion grid. Being ReadOnly, each is cleared and refilled in place rather than
    ''' replaced.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    Private ReadOnly ds4 As New DataSet
    Private ReadOnly ds5 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds7 As New DataSet
    Private ReadOnly ds8 As New DataSet
    Private ReadOnly ds9 As New DataSet
    Private ReadOnly ds10 As New DataSet
    Private ReadOnly ds11 As New DataSet
    Private ReadOnly ds12 As New DataSet
    Private ReadOnly ds13 As New DataSet
    Private ReadOnly ds14 As New DataSet
    ''' <summary>
    ''' Shared by all three MouseUp handlers. It is cleared when exactly one cell is selected and
    ''' set when nothing is selected; while it is set, the status total shows 0 instead of a sum.
    ''' </summary>
    Private 已超出 As Boolean

    ''' <summary>
    ''' Loads the last grid, then fills its four count columns by comparing each row's 楦頭編號 with
    ''' every row of the four detail grids.
    ''' </summary>
    Private Sub Set_清單()
        楦頭規格_dgv.DataSource = Nothing
        ' Unbinding and clearing first keeps Fill from adding the new rows to rows left from an
        ' earlier load.
        ds.Clear()
        楦頭規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        楦頭規格_dgv.ColumnHeadersHeight = 40
        楦頭規格_dgv.AllowUserToAddRows = False
        ' da is filled straight after this call, and conn is closed once the grid is bound, so the
        ' connection does not stay open between loads.
        Call SQL_製鞋系統管理.SQL_楦頭規格控制表查詢()
        da.Fill(ds)
        楦頭規格_dgv.DataSource = ds.Tables(0)
        conn.Close()
        楦頭規格_dgv.Columns(0).FillWeight = 100
        楦頭規格_dgv.Columns(1).FillWeight = 100
        楦頭規格_dgv.Columns(2).FillWeight = 100
        楦頭規格_dgv.Columns(3).FillWeight = 100
        楦頭規格_dgv.Columns(4).FillWeight = 150
        楦頭規格_dgv.Columns(5).FillWeight = 60
        楦頭規格_dgv.Columns(6).FillWeight = 60
        楦頭規格_dgv.Columns(7).FillWeight = 60
        楦頭規格_dgv.Columns(8).FillWeight = 60
        ' Set_清單1–4 run while this box holds "%%". A click on a last row puts one 楦頭編號 here before
        ' calling the same loaders instead.
        Me.楦頭編號_tb.Text = "%%"
        Call Set_清單1()
        Call Set_清單2()
        Call Set_清單3()
        Call Set_清單4()
        ' Seeds the four count cells with 0 so the Val(...) + 1 increments below start from a
        ' number. These columns are addressed by name, so the query result must contain them.
        For v = 0 To 楦頭規格_dgv.Rows.Count - 1
            楦頭規格_dgv.Item("模具資料", v).Value = 0
            楦頭規格_dgv.Item("素描圖片", v).Value = 0
            楦頭規格_dgv.Item("MINI WALL", v).Value = 0
            楦頭規格_dgv.Item("樣品單", v).Value = 0
        Next
        ' For each master row, every row of each detail grid is compared, so the work grows as
        ' master rows times detail rows. Example: a last whose 楦頭編號 appears in two 模具開發 rows and
        ' in nothing else ends with 模具資料 = 2 and the other three counts at 0.
        For v = 0 To 楦頭規格_dgv.Rows.Count - 1
            資料數 = 楦頭規格_dgv.Rows.Count
            ' 資料數 is set to the master row count before each call to MyModule1.進度條; the bar and
            ' 最終數 are set back to 0 after the loop.
            Call MyModule1.進度條()
            For x = 0 To 模具開發_dgv.Rows.Count - 1
                ' Keys are compared as the exact text of the two cells, so values that differ only
                ' in spacing are not counted.
                If 楦頭規格_dgv.Item("楦頭編號", v).Value.ToString = 模具開發_dgv.Item("楦頭編號", x).Value.ToString Then
                    楦頭規格_dgv.Item("模具資料", v).Value = Val(楦頭規格_dgv.Item("模具資料", v).Value.ToString) + 1
                End If
            Next
            For y = 0 To 鞋樣素描_dgv.Rows.Count - 1
                If 楦頭規格_dgv.Item("楦頭編號", v).Value.ToString = 鞋樣素描_dgv.Item("楦頭編號", y).Value.ToString Then
                    楦頭規格_dgv.Item("素描圖片", v).Value = Val(楦頭規格_dgv.Item("素描圖片", v).Value.ToString) + 1
                End If
            Next
            For z = 0 To MINI_WAL_dgv.Rows.Count - 1
                If 楦頭規格_dgv.Item("楦頭編號", v).Value.ToString = MINI_WAL_dgv.Item("楦頭編號", z).Value.ToString Then
                    楦頭規格_dgv.Item("MINI WALL", v).Value = Val(楦頭規格_dgv.Item("MINI WALL", v).Value.ToString) + 1
                End If
            Next
            For w = 0 To 樣品訂單_dgv.Rows.Count - 1
                If 楦頭規格_dgv.Item("楦頭編號", v).Value.ToString = 樣品訂單_dgv.Item("楦頭編號", w).Value.ToString Then
                    楦頭規格_dgv.Item("樣品單", v).Value = Val(楦頭規格_dgv.Item("樣品單", v).Value.ToString) + 1
                End If
            Next
        Next
        ' Once counting is done, the four detail grids are unbound and their DataSets emptied;
        ' only the counts stay in the master grid.
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        模具開發_dgv.DataSource = Nothing
        ds1.Clear()
        鞋樣素描_dgv.DataSource = Nothing
        ds2.Clear()
        MINI_WAL_dgv.DataSource = Nothing
        ds3.Clear()
        樣品訂單_dgv.DataSource = Nothing
        ds4.Clear()
        楦頭編號_tb.Text = ""
        Me.筆數1_tb.Text = 楦頭規格_dgv.Rows.Count
    End Sub
    ''' <summary>
    ''' Detail loader for 模具開發_dgv, and the first column is hidden. Set_清單 reads this grid's 楦頭編號
    ''' column for counting, so the query must return it.
    ''' </summary>
    Private Sub Set_清單1()
        模具開發_dgv.DataSource = Nothing
        ds1.Clear()
        模具開發_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        模具開發_dgv.ColumnHeadersHeight = 25
        模具開發_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_模具清單()
        da.Fill(ds1)
        模具開發_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        模具開發_dgv.Columns(0).Visible = False
    End Sub
    ''' <summary>
    ''' Same as Set_清單1 for 鞋樣素描_dgv, which also needs a 楦頭編號 column for the counts.
    ''' </summary>
    Private Sub Set_清單2()
        鞋樣素描_dgv.DataSource = Nothing
        ds2.Clear()
        鞋樣素描_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        鞋樣素描_dgv.ColumnHeadersHeight = 25
        鞋樣素描_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_鞋樣素描清單()
        da.Fill(ds2)
        鞋樣素描_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        鞋樣素描_dgv.Columns(0).Visible = False
    End Sub
    ''' <summary>
    ''' Same pattern for MINI_WAL_dgv, whose 楦頭編號 rows feed the MINI WALL count.
    ''' </summary>
    Private Sub Set_清單3()
        MINI_WAL_dgv.DataSource = Nothing
        ds3.Clear()
        MINI_WAL_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        MINI_WAL_dgv.ColumnHeadersHeight = 25
        MINI_WAL_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_MINIWAL_()
        da.Fill(ds3)
        MINI_WAL_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        MINI_WAL_dgv.Columns(0).Visible = False
    End Sub
    ''' <summary>
    ''' Same pattern for 樣品訂單_dgv, whose 楦頭編號 rows feed the 樣品單 count.
    ''' </summary>
    Private Sub Set_清單4()
        樣品訂單_dgv.DataSource = Nothing
        ds4.Clear()
        樣品訂單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        樣品訂單_dgv.ColumnHeadersHeight = 25
        樣品訂單_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_樣品訂單()
        da.Fill(ds4)
        樣品訂單_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        樣品訂單_dgv.Columns(0).Visible = False
    End Sub
    ''' <summary>
    ''' Loads the mold grid and fills its 鞋樣素描 column with the number of sketch rows found for each
    ''' mold.
    ''' </summary>
    Private Sub Set_清單5()
        模具規格_dgv.DataSource = Nothing
        ds5.Clear()
        模具規格_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        模具規格_dgv.ColumnHeadersHeight = 40
        模具規格_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_模具規格()
        da.Fill(ds5)
        模具規格_dgv.DataSource = ds5.Tables(0)
        conn.Close()
        模具規格_dgv.Columns(0).FillWeight = 100
        模具規格_dgv.Columns(1).FillWeight = 100
        模具規格_dgv.Columns(2).FillWeight = 100
        模具規格_dgv.Columns(3).FillWeight = 100
        模具規格_dgv.Columns(4).FillWeight = 100
        模具規格_dgv.Columns(5).FillWeight = 100
        模具規格_dgv.Columns(6).FillWeight = 100
        模具規格_dgv.Columns(7).FillWeight = 50
        模具規格_dgv.Columns(8).FillWeight = 100
        模具規格_dgv.Columns(9).FillWeight = 80
        模具規格_dgv.Columns(10).FillWeight = 90
        模具規格_dgv.Columns(11).FillWeight = 60
        模具規格_dgv.Columns(12).FillWeight = 60
        ' Runs the sketch query once per mold row. The mold number goes into 模具規格_tb, Set_清單6
        ' reloads 鞋樣素描1_dgv, and that grid's row count becomes the cell value. Example: a reload
        ' that returns 3 rows sets the cell to 3; a reload with no rows sets it to 0.
        For x = 0 To 模具規格_dgv.Rows.Count - 1
            資料數 = 模具規格_dgv.Rows.Count
            Call MyModule1.進度條()
            Me.模具規格_tb.Text = 模具規格_dgv.Item("模具編號", x).Value.ToString
            Call Set_清單6()
            模具規格_dgv.Item("鞋樣素描", x).Value = 鞋樣素描1_dgv.Rows.Count
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        ' After the loop, 鞋樣素描1_dgv still shows the rows for the last mold processed, while the
        ' box itself is empty.
        Me.模具規格_tb.Text = ""
        Me.筆數2_tb.Text = 模具規格_dgv.Rows.Count
    End Sub
    ''' <summary>
    ''' Loads 鞋樣素描1_dgv using whatever is in 模具規格_tb at call time. Both the per-mold count in
    ''' Set_清單5 and a click on a mold row use it.
    ''' </summary>
    Private Sub Set_清單6()
        鞋樣素描1_dgv.DataSource = Nothing
        ds6.Clear()
        鞋樣素描1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        鞋樣素描1_dgv.ColumnHeadersHeight = 25
        鞋樣素描1_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_鞋樣素描1清單()
        da.Fill(ds6)
        鞋樣素描1_dgv.DataSource = ds6.Tables(0)
        conn.Close()

    End Sub
    ''' <summary>
    ''' Loads the style grid. It then counts, for each style, the matching rows in six detail grids
    ''' that load while all three filter boxes hold "%%".
    ''' </summary>
    Private Sub Set_清單7()
        型體資訊_dgv.DataSource = Nothing
        ds7.Clear()
        型體資訊_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        型體資訊_dgv.ColumnHeadersHeight = 40
        型體資訊_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_型體資訊()
        da.Fill(ds7)
        型體資訊_dgv.DataSource = ds7.Tables(0)
        conn.Close()
        型體資訊_dgv.Columns(0).FillWeight = 100
        型體資訊_dgv.Columns(1).FillWeight = 100
        型體資訊_dgv.Columns(2).FillWeight = 100
        型體資訊_dgv.Columns(3).FillWeight = 60
        型體資訊_dgv.Columns(4).FillWeight = 60
        型體資訊_dgv.Columns(5).FillWeight = 60
        型體資訊_dgv.Columns(6).FillWeight = 60
        型體資訊_dgv.Columns(7).FillWeight = 60
        型體資訊_dgv.Columns(8).FillWeight = 60
        Me.客戶_tb.Text = "%%"
        Me.編號_tb.Text = "%%"
        Me.名稱_tb.Text = "%%"
        ' Seeds the six count cells with 0 before the detail grids load. They are set by name, so
        ' the style query must return these columns.
        For v = 0 To 型體資訊_dgv.Rows.Count - 1
            型體資訊_dgv.Item("鞋樣素描", v).Value = 0
            型體資訊_dgv.Item("鞋型圖片", v).Value = 0
            型體資訊_dgv.Item("樣品訂單", v).Value = 0
            型體資訊_dgv.Item("量產控制", v).Value = 0
            型體資訊_dgv.Item("量產明細", v).Value = 0
            型體資訊_dgv.Item("出貨明細", v).Value = 0
        Next
        Call Set_清單8()
        Call Set_清單9()
        Call Set_清單10()
        Call Set_清單11()
        Call Set_清單12()
        Call Set_清單13()
        ' The key differs for each detail grid. Sketches and sample orders match number and name.
        ' Pictures also match 客戶簡稱 with 客戶, using 形體號/形體名. Production control matches the name
        ' with GOODBOX, and production detail uses ItemNumber/ProductName. Shipments compare only
        ' 型體名稱 with 形體號.
        For v = 0 To 型體資訊_dgv.Rows.Count - 1
            資料數 = 型體資訊_dgv.Rows.Count
            Call MyModule1.進度條()
            For x = 0 To 鞋樣素描2_dgv.Rows.Count - 1
                ' And evaluates both comparisons, and the row counts only when both are equal.
                ' Example: a style with number A1 and name X is not counted for a sketch row with
                ' A1 and Y.
                If 型體資訊_dgv.Item("型體號碼", v).Value.ToString = 鞋樣素描2_dgv.Item("型體編號", x).Value.ToString And
                    型體資訊_dgv.Item("型體名稱", v).Value.ToString = 鞋樣素描2_dgv.Item("型體名稱", x).Value.ToString Then
                    型體資訊_dgv.Item("鞋樣素描", v).Value = Val(型體資訊_dgv.Item("鞋樣素描", v).Value.ToString) + 1
                End If
            Next
            For y = 0 To 鞋型圖片_dgv.Rows.Count - 1
                If 型體資訊_dgv.Item("客戶簡稱", v).Value.ToString = 鞋型圖片_dgv.Item("客戶", y).Value.ToString And
                    型體資訊_dgv.Item("型體號碼", v).Value.ToString = 鞋型圖片_dgv.Item("形體號", y).Value.ToString And
                    型體資訊_dgv.Item("型體名稱", v).Value.ToString = 鞋型圖片_dgv.Item("形體名", y).Value.ToString Then
                    型體資訊_dgv.Item("鞋型圖片", v).Value = Val(型體資訊_dgv.Item("鞋型圖片", v).Value.ToString) + 1
                End If
            Next
            For y = 0 To 樣品訂單1_dgv.Rows.Count - 1
                If 型體資訊_dgv.Item("型體號碼", v).Value.ToString = 樣品訂單1_dgv.Item("型體號碼", y).Value.ToString And
                    型體資訊_dgv.Item("型體名稱", v).Value.ToString = 樣品訂單1_dgv.Item("型體名稱", y).Value.ToString Then
                    型體資訊_dgv.Item("樣品訂單", v).Value = Val(型體資訊_dgv.Item("樣品訂單", v).Value.ToString) + 1
                End If
            Next
            For z = 0 To 量產控制_dgv.Rows.Count - 1
                If 型體資訊_dgv.Item("型體號碼", v).Value.ToString = 量產控制_dgv.Item("型體號碼", z).Value.ToString And
                    型體資訊_dgv.Item("型體名稱", v).Value.ToString = 量產控制_dgv.Item("GOODBOX", z).Value.ToString Then
                    型體資訊_dgv.Item("量產控制", v).Value = Val(型體資訊_dgv.Item("量產控制", v).Value.ToString) + 1
                End If
            Next
            For w = 0 To 量產明細_dgv.Rows.Count - 1
                If 型體資訊_dgv.Item("型體號碼", v).Value.ToString = 量產明細_dgv.Item("ItemNumber", w).Value.ToString And
                    型體資訊_dgv.Item("型體名稱", v).Value.ToString = 量產明細_dgv.Item("ProductName", w).Value.ToString Then
                    型體資訊_dgv.Item("量產明細", v).Value = Val(型體資訊_dgv.Item("量產明細", v).Value.ToString) + 1
                End If
            Next
            For z = 0 To 出貨明細_dgv.Rows.Count - 1
                If 型體資訊_dgv.Item("型體名稱", v).Value.ToString = 出貨明細_dgv.Item("形體號", z).Value.ToString Then
                    型體資訊_dgv.Item("出貨明細", v).Value = Val(型體資訊_dgv.Item("出貨明細", v).Value.ToString) + 1
                End If
            Next
        Next
        ' The six detail grids are emptied after counting and the filter boxes cleared, leaving
        ' only the counts on screen.
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        鞋樣素描2_dgv.DataSource = Nothing
        ds8.Clear()
        鞋型圖片_dgv.DataSource = Nothing
        ds9.Clear()
        樣品訂單1_dgv.DataSource = Nothing
        ds10.Clear()
        量產控制_dgv.DataSource = Nothing
        ds11.Clear()
        量產明細_dgv.DataSource = Nothing
        ds12.Clear()
        出貨明細_dgv.DataSource = Nothing
        ds13.Clear()
        客戶_tb.Text = ""       '客戶
        編號_tb.Text = ""       '型體編號
        名稱_tb.Text = ""       '型體名稱
        Me.筆數3_tb.Text = 型體資訊_dgv.Rows.Count
    End Sub
    ''' <summary>
    ''' Detail loader for the style sketches; the first two columns are hidden.
    ''' </summary>
    Private Sub Set_清單8()             '鞋樣素描2
        鞋樣素描2_dgv.DataSource = Nothing
        ds8.Clear()
        鞋樣素描2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        鞋樣素描2_dgv.ColumnHeadersHeight = 25
        鞋樣素描2_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_鞋樣素描2()
        da.Fill(ds8)
        鞋樣素描2_dgv.DataSource = ds8.Tables(0)
        conn.Close()
        鞋樣素描2_dgv.Columns(0).Visible = False
        鞋樣素描2_dgv.Columns(1).Visible = False
    End Sub
    ''' <summary>
    ''' Detail loader for the style pictures; the first three columns are hidden.
    ''' </summary>
    Private Sub Set_清單9()
        鞋型圖片_dgv.DataSource = Nothing
        ds9.Clear()
        鞋型圖片_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        鞋型圖片_dgv.ColumnHeadersHeight = 25
        鞋型圖片_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_鞋型圖片()
        da.Fill(ds9)
        鞋型圖片_dgv.DataSource = ds9.Tables(0)
        conn.Close()
        鞋型圖片_dgv.Columns(0).Visible = False
        鞋型圖片_dgv.Columns(1).Visible = False
        鞋型圖片_dgv.Columns(2).Visible = False
    End Sub
    ''' <summary>
    ''' Detail loader for sample orders per style; the first two columns are hidden.
    ''' </summary>
    Private Sub Set_清單10()
        樣品訂單1_dgv.DataSource = Nothing
        ds10.Clear()
        樣品訂單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        樣品訂單1_dgv.ColumnHeadersHeight = 25
        樣品訂單1_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_樣品訂單1()
        da.Fill(ds10)
        樣品訂單1_dgv.DataSource = ds10.Tables(0)
        conn.Close()
        樣品訂單1_dgv.Columns(0).Visible = False
        樣品訂單1_dgv.Columns(1).Visible = False
    End Sub
    ''' <summary>
    ''' Detail loader for production control; the first two columns are hidden.
    ''' </summary>
    Private Sub Set_清單11()
        量產控制_dgv.DataSource = Nothing
        ds11.Clear()
        量產控制_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        量產控制_dgv.ColumnHeadersHeight = 25
        量產控制_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_量產控制()
        da.Fill(ds11)
        量產控制_dgv.DataSource = ds11.Tables(0)
        conn.Close()
        量產控制_dgv.Columns(0).Visible = False
        量產控制_dgv.Columns(1).Visible = False

    End Sub
    ''' <summary>
    ''' Detail loader for production detail; the first two columns are hidden.
    ''' </summary>
    Private Sub Set_清單12()
        量產明細_dgv.DataSource = Nothing
        ds12.Clear()
        量產明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        量產明細_dgv.ColumnHeadersHeight = 25
        量產明細_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_量產明細()
        da.Fill(ds12)
        量產明細_dgv.DataSource = ds12.Tables(0)
        conn.Close()
        量產明細_dgv.Columns(0).Visible = False
        量產明細_dgv.Columns(1).Visible = False
    End Sub

    ''' <summary>
    ''' Detail loader for shipment detail; only the first column is hidden.
    ''' </summary>
    Private Sub Set_清單13()
        出貨明細_dgv.DataSource = Nothing
        ds13.Clear()
        出貨明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        出貨明細_dgv.ColumnHeadersHeight = 25
        出貨明細_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_出貨明細()
        da.Fill(ds13)
        出貨明細_dgv.DataSource = ds13.Tables(0)
        conn.Close()
        出貨明細_dgv.Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' Loads the conversion grid and sets every 選擇 cell to False, so no row starts checked after a
    ''' load or after a save.
    ''' </summary>
    Private Sub Set_清單14()
        楦模轉換_dgv.DataSource = Nothing
        ds14.Clear()
        楦模轉換_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        楦模轉換_dgv.ColumnHeadersHeight = 25
        楦模轉換_dgv.AllowUserToAddRows = False
        Call SQL_製鞋系統管理.SQL_楦模轉換()
        da.Fill(ds14)
        楦模轉換_dgv.DataSource = ds14.Tables(0)
        conn.Close()
        ' 選擇 is set by name on each row, so the conversion query must return that column.
        For g = 0 To 楦模轉換_dgv.Rows.Count - 1
            楦模轉換_dgv.Item("選擇", g).Value = False
        Next
    End Sub

    ''' <summary>
    ''' Makes the form a maximized MDI child of JALRORIA and maximizes the parent. It then loads
    ''' lasts with counts, molds with sketch counts, styles with counts and the conversion grid, in
    ''' that order.
    ''' </summary>
    Private Sub 製鞋技術資料庫除錯_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        JALRORIA.WindowState = FormWindowState.Maximized
        Call Set_清單()
        Call Set_清單5()
        Call Set_清單7()
        Call Set_清單14()
    End Sub
    ''' <summary>
    ''' Puts the parent window back to normal size, undoing the maximize done on load.
    ''' </summary>
    Private Sub 製鞋技術資料庫除錯_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        JALRORIA.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Draws a 2-pixel blue line under a row when the next row has a different 模具編號, which marks
    ''' the end of each mold's group.
    ''' </summary>
    Private Sub 楦模轉換_dgv_RowPostPaint(sender As Object, e As Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 楦模轉換_dgv.RowPostPaint
        Using p As Pen = New Pen(Color.Blue, 2)
        ' The last row has no next row to compare, so painting it stops here. Exit Sub inside
        ' Using still disposes the pen.
        If e.RowIndex = Me.楦模轉換_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If Me.楦模轉換_dgv.Item("模具編號", e.RowIndex).Value.ToString <> Me.楦模轉換_dgv.Item("模具編號", e.RowIndex + 1).Value.ToString Then
            ' The line starts after the row headers when they are visible. It ends at the right
            ' edge of the visible columns, pulled left by the horizontal scroll offset so it
            ' follows scrolling.
            Dim xpos As Integer = CInt(IIf(Me.楦模轉換_dgv.RowHeadersVisible, Me.楦模轉換_dgv.RowHeadersWidth, 0))
            Dim ypos As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim width As Integer = xpos + Me.楦模轉換_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - Me.楦模轉換_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(p, xpos, ypos, width, ypos)
        Else
            ' When the painted row is not the end of a group, every checked row in the whole grid
            ' gets a light pink background. Every such paint walks all rows.
            For a = 0 To 楦模轉換_dgv.Rows.Count - 1
                If 楦模轉換_dgv.Item("選擇", a).Value = True Then
                    楦模轉換_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightPink

                End If
            Next
        End If
        End Using
    End Sub
    ''' <summary>
    ''' Draws the same separator, keyed on 客戶簡稱, so each customer's styles form one block.
    ''' </summary>
    Private Sub 型體資訊_dgv_RowPostPaint(sender As Object, e As Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 型體資訊_dgv.RowPostPaint
        Using p As Pen = New Pen(Color.Blue, 2)
        If e.RowIndex = Me.型體資訊_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If Me.型體資訊_dgv.Item("客戶簡稱", e.RowIndex).Value.ToString <> Me.型體資訊_dgv.Item("客戶簡稱", e.RowIndex + 1).Value.ToString Then
            Dim xpos As Integer = CInt(IIf(Me.型體資訊_dgv.RowHeadersVisible, Me.型體資訊_dgv.RowHeadersWidth, 0))
            Dim ypos As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim width As Integer = xpos + Me.型體資訊_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - Me.型體資訊_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(p, xpos, ypos, width, ypos)
        Else
            For a = 0 To Me.型體資訊_dgv.Rows.Count - 1
                ' A row turns pink when all six counts are "0" and light blue when all six are
                ' non-zero. A mixed row matches neither test and keeps its existing color.
                ' Example: counts 2,0,1,0,0,0 leave the row unchanged.
                If 型體資訊_dgv.Item("鞋樣素描", a).Value.ToString = "0" And
                        型體資訊_dgv.Item("鞋型圖片", a).Value.ToString = "0" And
                        型體資訊_dgv.Item("樣品訂單", a).Value.ToString = "0" And
                        型體資訊_dgv.Item("量產控制", a).Value.ToString = "0" And
                        型體資訊_dgv.Item("量產明細", a).Value.ToString = "0" And
                        型體資訊_dgv.Item("出貨明細", a).Value.ToString = "0" Then
                    型體資訊_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightPink
                End If
                If 型體資訊_dgv.Item("鞋樣素描", a).Value.ToString <> "0" And
                        型體資訊_dgv.Item("鞋型圖片", a).Value.ToString <> "0" And
                        型體資訊_dgv.Item("樣品訂單", a).Value.ToString <> "0" And
                        型體資訊_dgv.Item("量產控制", a).Value.ToString <> "0" And
                        型體資訊_dgv.Item("量產明細", a).Value.ToString <> "0" And
                        型體資訊_dgv.Item("出貨明細", a).Value.ToString <> "0" Then
                    型體資訊_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightBlue
                End If
            Next

        End If
        End Using
    End Sub
    ''' <summary>
    ''' Handles 模具規格_dgv. It separates rows by 模具編號 and colors each row pink when its 鞋樣素描 count is
    ''' "0", otherwise light blue.
    ''' </summary>
    Private Sub 物料清單_dgv_RowPostPaint(sender As Object, e As Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 模具規格_dgv.RowPostPaint
        Using p As Pen = New Pen(Color.Blue, 2)
        If e.RowIndex = Me.模具規格_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If Me.模具規格_dgv.Item("模具編號", e.RowIndex).Value.ToString <> Me.模具規格_dgv.Item("模具編號", e.RowIndex + 1).Value.ToString Then
            Dim xpos As Integer = CInt(IIf(Me.模具規格_dgv.RowHeadersVisible, Me.模具規格_dgv.RowHeadersWidth, 0))
            Dim ypos As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim width As Integer = xpos + Me.模具規格_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - Me.模具規格_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(p, xpos, ypos, width, ypos)
        Else
            For a = 0 To Me.模具規格_dgv.Rows.Count - 1
                If 模具規格_dgv.Item("鞋樣素描", a).Value.ToString = "0" Then
                    模具規格_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightPink
                End If
                If 模具規格_dgv.Item("鞋樣素描", a).Value.ToString <> "0" Then
                    模具規格_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightBlue
                End If
            Next

        End If
        End Using
    End Sub
    ''' <summary>
    ''' Draws no separator line. Any paint except the last row's recolors every row by its four
    ''' counts: pink when all are "0", light blue when all are non-zero, and mixed rows stay
    ''' unchanged.
    ''' </summary>
    Private Sub 楦頭規格_dgv_RowPostPaint(sender As Object, e As Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 楦頭規格_dgv.RowPostPaint
        If e.RowIndex = Me.楦頭規格_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        For a = 0 To Me.楦頭規格_dgv.Rows.Count - 1
            If 楦頭規格_dgv.Item("模具資料", a).Value.ToString = "0" And
                        楦頭規格_dgv.Item("素描圖片", a).Value.ToString = "0" And
                        楦頭規格_dgv.Item("MINI WALL", a).Value.ToString = "0" And
                        楦頭規格_dgv.Item("樣品單", a).Value.ToString = "0" Then
                楦頭規格_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightPink
            End If
            If 楦頭規格_dgv.Item("模具資料", a).Value.ToString <> "0" And
                        楦頭規格_dgv.Item("素描圖片", a).Value.ToString <> "0" And
                        楦頭規格_dgv.Item("MINI WALL", a).Value.ToString <> "0" And
                        楦頭規格_dgv.Item("樣品單", a).Value.ToString <> "0" Then
                楦頭規格_dgv.Rows(a).DefaultCellStyle.BackColor = Color.LightBlue
            End If
        Next
    End Sub

    ''' <summary>
    ''' Wired to CellClick. A RowIndex below 0 is a header click. A row is checked and OCN copied
    ''' into NCN only when 模具開發單號, 資料流水號 and OCN are all non-empty; if any is empty, the row is
    ''' unchecked and NCN is left as it was.
    ''' </summary>
    Private Sub 楦模轉換_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 楦模轉換_dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If 楦模轉換_dgv.Item("模具開發單號", e.RowIndex).Value.ToString = "" Then
            楦模轉換_dgv.Item("選擇", e.RowIndex).Value = False
            Exit Sub
        End If
        If 楦模轉換_dgv.Item("資料流水號", e.RowIndex).Value.ToString = "" Then
            楦模轉換_dgv.Item("選擇", e.RowIndex).Value = False
            Exit Sub
        End If
        If 楦模轉換_dgv.Item("OCN", e.RowIndex).Value.ToString = "" Then
            楦模轉換_dgv.Item("選擇", e.RowIndex).Value = False
            Exit Sub
        End If
        楦模轉換_dgv.Item("選擇", e.RowIndex).Value = True
        楦模轉換_dgv.Item("NCN", e.RowIndex).Value = 楦模轉換_dgv.Item("OCN", e.RowIndex).Value.ToString
    End Sub
    ''' <summary>
    ''' Puts the clicked style's customer, number and name into the three filter boxes. It then
    ''' reruns the six detail loaders with those values in place of "%%", and does not recompute the
    ''' counts in the master grid.
    ''' </summary>
    Private Sub 型體資訊_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 型體資訊_dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        客戶_tb.Text = 型體資訊_dgv.Item("客戶簡稱", e.RowIndex).Value.ToString         '客戶
        編號_tb.Text = 型體資訊_dgv.Item("型體號碼", e.RowIndex).Value.ToString        '型體編號
        名稱_tb.Text = 型體資訊_dgv.Item("型體名稱", e.RowIndex).Value.ToString        '型體名稱
        Call Set_清單8()
        Call Set_清單9()
        Call Set_清單10()
        Call Set_清單11()
        Call Set_清單12()
        Call Set_清單13()
    End Sub
    ''' <summary>
    ''' Shows the sketches for the clicked mold by passing its 模具編號 through 模具規格_tb.
    ''' </summary>
    Private Sub 模具規格_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 模具規格_dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        模具規格_tb.Text = 模具規格_dgv.Item("模具編號", e.RowIndex).Value.ToString
        Call Set_清單6()
    End Sub

    ''' <summary>
    ''' Puts the clicked 楦頭編號 into the filter box and reruns the four detail loaders, leaving the
    ''' counts unchanged.
    ''' </summary>
    Private Sub 楦頭規格_dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 楦頭規格_dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        楦頭編號_tb.Text = 楦頭規格_dgv.Item("楦頭編號", e.RowIndex).Value.ToString
        Call Set_清單1()
        Call Set_清單2()
        Call Set_清單3()
        Call Set_清單4()
    End Sub

    ''' <summary>
    ''' Applies the click rule to every conversion row: with all three fields present the row is
    ''' checked and NCN takes OCN; otherwise it is unchecked and skipped.
    ''' </summary>
    Private Sub 自動比對_bt_Click(sender As Object, e As EventArgs) Handles 自動比對_bt.Click
        For a = 0 To 楦模轉換_dgv.Rows.Count - 1
            If 楦模轉換_dgv.Item("模具開發單號", a).Value.ToString = "" Then
                楦模轉換_dgv.Item("選擇", a).Value = False
                Continue For
            End If
            If 楦模轉換_dgv.Item("資料流水號", a).Value.ToString = "" Then
                楦模轉換_dgv.Item("選擇", a).Value = False
                Continue For
            End If
            If 楦模轉換_dgv.Item("OCN", a).Value.ToString = "" Then
                楦模轉換_dgv.Item("選擇", a).Value = False
                Continue For
            End If
            楦模轉換_dgv.Item("選擇", a).Value = True
            楦模轉換_dgv.Item("NCN", a).Value = 楦模轉換_dgv.Item("OCN", a).Value.ToString
        Next
    End Sub
    ''' <summary>
    ''' Writes back every row that has a 模具開發單號, setting PA to NCN and PA1 to 模具開發單號 before calling
    ''' SQL_更改模具開發控制表. The 選擇 flag is not read, so a row's current NCN is sent whether it is checked
    ''' or not.
    ''' </summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        For a = 0 To 楦模轉換_dgv.Rows.Count - 1
            資料數 = 楦模轉換_dgv.Rows.Count
            Call MyModule1.進度條()
            If 楦模轉換_dgv.Item("模具開發單號", a).Value.ToString = "" Then
                Continue For
            End If
            PA = 楦模轉換_dgv.Item("NCN", a).Value.ToString
            PA1 = 楦模轉換_dgv.Item("模具開發單號", a).Value.ToString
            Call SQL_製鞋系統管理.SQL_更改模具開發控制表()
            ' conn is closed after each row's update, so every row uses its own open-and-close
            ' cycle.
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        ' Reloading replaces the grid with fresh rows from the database and resets every 選擇 cell
        ' to False.
        Call Set_清單14()
    End Sub
    ''' <summary>
    ''' Sums the selected cells into the parent's 合計 status label when the first selected cell lies
    ''' in columns 5 to 8. Only that first cell's column is checked, and the other selected cells
    ''' are added whatever their column. If it lies outside the range, the label keeps its previous
    ''' text.
    ''' </summary>
    Private Sub 楦頭規格_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 楦頭規格_dgv.MouseUp
        ' A single-cell selection clears 已超出. Only a MouseUp with no cells selected sets it again.
        If 楦頭規格_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 楦頭規格_dgv.SelectedCells.Count > 0 Then
            If 楦頭規格_dgv.SelectedCells(0).ColumnIndex >= 5 And 楦頭規格_dgv.SelectedCells(0).ColumnIndex <= 8 Then
                If 已超出 = False Then
                    Dim 合計 As Double = 0
                    ' Example: selecting cells holding 2 and 3 shows "合計 : 5". A total of 1234 is
                    ' shown as "1,234" through the "#,##0" format.
                    For a = 0 To 楦頭規格_dgv.SelectedCells.Count - 1
                        合計 += Val(楦頭規格_dgv.Rows(楦頭規格_dgv.SelectedCells(a).RowIndex).Cells(楦頭規格_dgv.SelectedCells(a).ColumnIndex).Value)
                    Next
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(合計, "#,##0")

                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            End If
        Else
            已超出 = True
            JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
        End If
    End Sub
    ''' <summary>
    ''' Same totaling as the last grid, for columns 3 to 8 of the style grid, sharing the same 已超出
    ''' flag.
    ''' </summary>
    Private Sub 型體資訊_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 型體資訊_dgv.MouseUp
        If 型體資訊_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 型體資訊_dgv.SelectedCells.Count > 0 Then
            If 型體資訊_dgv.SelectedCells(0).ColumnIndex >= 3 And 型體資訊_dgv.SelectedCells(0).ColumnIndex <= 8 Then
                If 已超出 = False Then
                    Dim 合計 As Double = 0
                    For a = 0 To 型體資訊_dgv.SelectedCells.Count - 1
                        合計 += Val(型體資訊_dgv.Rows(型體資訊_dgv.SelectedCells(a).RowIndex).Cells(型體資訊_dgv.SelectedCells(a).ColumnIndex).Value)
                    Next
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(合計, "#,##0")

                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            End If
        Else
            已超出 = True
            JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
        End If
    End Sub
    ''' <summary>
    ''' Same totaling for the mold grid, but only when the first selected cell is in column 12.
    ''' </summary>
    Private Sub 模具規格_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 模具規格_dgv.MouseUp
        If 模具規格_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 模具規格_dgv.SelectedCells.Count > 0 Then
            If 模具規格_dgv.SelectedCells(0).ColumnIndex = 12 Then
                If 已超出 = False Then
                    Dim 合計 As Double = 0
                    For a = 0 To 模具規格_dgv.SelectedCells.Count - 1
                        合計 += Val(模具規格_dgv.Rows(模具規格_dgv.SelectedCells(a).RowIndex).Cells(模具規格_dgv.SelectedCells(a).ColumnIndex).Value)
                    Next
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(合計, "#,##0")

                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            End If
        Else
            已超出 = True
            JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
        End If
    End Sub
End Class
