''' <summary>
''' Loads a year-filtered list into the main grid and, when a row is clicked, fills five detail
''' grids from further queries. Every load follows one pattern: detach the grid, clear its own
''' DataSet, call a SQL_成本管理系統 routine, fill through the shared da, bind, then close the shared
''' conn. Column visibility and widths are set by index after binding, so they depend on each
''' query's column order. Deleting reloads the list and empties the detail views.
''' </summary>
Public Class 成本資料庫管理
    ''' <summary>
    ''' Each grid has its own DataSet: ds for the main list and ds1 to ds5 for grids 2 to 6.
    ''' Clearing one view therefore leaves the others intact.
    ''' </summary>
    ReadOnly ds As New DataSet, ds1 As New DataSet, ds2 As New DataSet, ds3 As New DataSet, ds4 As New DataSet, ds5 As New DataSet
    Private Sub Set_訂單清單()
        表單1_dgv.DataSource = Nothing '清空資料
        ' Fill adds rows to the existing table, so without this Clear each reload would append
        ' another copy of the list.
        ds.Clear()
        '格式設定
        表單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單1_dgv.ColumnHeadersHeight = 25
        表單1_dgv.AllowUserToAddRows = False
        '資料庫內容設定
        SQL_成本管理系統.SQL_成本資料庫管理表單()
        ' Fill runs whatever command da holds after the preceding SQL_ routine, so that call must
        ' come first.
        da.Fill(ds)
        表單1_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Works by fixed column index, so it must run after Set_訂單清單 has bound the table, and the list
    ''' needs at least 35 columns. Only columns 14 to 17, 22, 23, 32 and 33 stay visible.
    ''' </summary>
    Private Sub Set_grid()
        表單1_dgv.Columns(0).Visible = False
        表單1_dgv.Columns(1).Visible = False
        表單1_dgv.Columns(2).Visible = False
        表單1_dgv.Columns(3).Visible = False
        表單1_dgv.Columns(4).Visible = False
        表單1_dgv.Columns(5).Visible = False
        表單1_dgv.Columns(6).Visible = False
        表單1_dgv.Columns(7).Visible = False
        表單1_dgv.Columns(8).Visible = False
        表單1_dgv.Columns(9).Visible = False
        表單1_dgv.Columns(10).Visible = False
        表單1_dgv.Columns(11).Visible = False
        表單1_dgv.Columns(12).Visible = False
        表單1_dgv.Columns(13).Visible = False
        表單1_dgv.Columns(18).Visible = False
        表單1_dgv.Columns(19).Visible = False
        表單1_dgv.Columns(20).Visible = False
        表單1_dgv.Columns(21).Visible = False
        表單1_dgv.Columns(24).Visible = False
        表單1_dgv.Columns(25).Visible = False
        表單1_dgv.Columns(26).Visible = False
        表單1_dgv.Columns(27).Visible = False
        表單1_dgv.Columns(28).Visible = False
        表單1_dgv.Columns(29).Visible = False
        表單1_dgv.Columns(30).Visible = False
        表單1_dgv.Columns(31).Visible = False
        表單1_dgv.Columns(34).Visible = False
        表單1_dgv.Columns(14).Width = 85
        表單1_dgv.Columns(15).Width = 85
        表單1_dgv.Columns(16).Width = 85
        表單1_dgv.Columns(17).Width = 85
        表單1_dgv.Columns(22).Width = 85
        表單1_dgv.Columns(23).Width = 85
        表單1_dgv.Columns(32).Width = 85
        表單1_dgv.Columns(33).Width = 110
    End Sub

    Private Sub 成本資料庫管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        年份_cb.Text = Year(Today())
        ' Loading must come before Set_grid because the columns it indexes exist only once the
        ' table is bound.
        Set_訂單清單()
        Set_grid()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 年份_cb.SelectedIndexChanged
        ' Rebinding regenerates the grid's columns, so the hidden columns and widths are applied
        ' again after every year change.
        Set_訂單清單()
        Set_grid()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 表單1_dgv.CellClick
        ' A header click gives RowIndex -1, which would make Item(40, e.RowIndex) throw.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        利潤表流水號_tb.Text = 表單1_dgv.Item(40, e.RowIndex).Value.ToString()
        表單2_dgv.DataSource = Nothing '清空資料
        ds1.Clear()
        表單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單2_dgv.ColumnHeadersHeight = 25
        表單2_dgv.AllowUserToAddRows = False
        ' By this point 利潤表流水號_tb already holds column 40 of the clicked row, so the main list
        ' needs at least 41 columns.
        SQL_成本管理系統.SQL_訂單價格利潤明細表()
        da.Fill(ds1)
        表單2_dgv.DataSource = ds1.Tables(0)
        ' The two IDs below are read from row 0 of this grid, so this query must return at least
        ' one row. Both are set before the remaining four queries run.
        conn.Close()
        訂單流水號_tb.Text = 表單2_dgv.Item(1, 0).Value.ToString()
        資料流水號_tb.Text = 表單2_dgv.Item(0, 0).Value.ToString()
        表單3_dgv.DataSource = Nothing '清空資料
        ds2.Clear()
        表單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單3_dgv.ColumnHeadersHeight = 25
        表單3_dgv.AllowUserToAddRows = False
        ' Grids 3 to 6 repeat the same detach, clear, query, fill, bind and close sequence.
        SQL_成本管理系統.SQL_訂單價格利潤明細表1()
        da.Fill(ds2)
        表單3_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        表單4_dgv.DataSource = Nothing '清空資料
        ds3.Clear()
        表單4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單4_dgv.ColumnHeadersHeight = 25
        表單4_dgv.AllowUserToAddRows = False
        SQL_成本管理系統.SQL_訂單控制表單1()
        da.Fill(ds3)
        表單4_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        表單5_dgv.DataSource = Nothing '清空資料
        ds4.Clear()
        表單5_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單5_dgv.ColumnHeadersHeight = 25
        表單5_dgv.AllowUserToAddRows = False
        SQL_成本管理系統.SQL_訂單明細表()
        da.Fill(ds4)
        表單5_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        表單6_dgv.DataSource = Nothing '清空資料
        ds5.Clear()
        表單6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單6_dgv.ColumnHeadersHeight = 25
        表單6_dgv.AllowUserToAddRows = False
        SQL_成本管理系統.SQL_訂單控制表()
        da.Fill(ds5)
        表單6_dgv.DataSource = ds5.Tables(0)
        ' Widths are set only after all five grids are bound. The queries must return at least 5,
        ' 8, 6, 7 and 6 columns respectively.
        conn.Close()
        表單2_dgv.Columns(0).Width = 90
        表單2_dgv.Columns(1).Width = 80
        表單2_dgv.Columns(2).Width = 120
        表單2_dgv.Columns(3).Width = 70
        表單2_dgv.Columns(4).Width = 80

        表單3_dgv.Columns(0).Width = 90
        表單3_dgv.Columns(1).Width = 90
        表單3_dgv.Columns(2).Width = 120
        表單3_dgv.Columns(3).Width = 70
        表單3_dgv.Columns(4).Width = 90
        表單3_dgv.Columns(5).Width = 90
        表單3_dgv.Columns(6).Width = 80
        表單3_dgv.Columns(7).Width = 70

        表單4_dgv.Columns(0).Width = 90
        表單4_dgv.Columns(1).Width = 70
        表單4_dgv.Columns(2).Width = 120
        表單4_dgv.Columns(3).Width = 90
        表單4_dgv.Columns(4).Width = 80
        表單4_dgv.Columns(5).Width = 70

        表單5_dgv.Columns(0).Width = 80
        表單5_dgv.Columns(1).Width = 105
        表單5_dgv.Columns(2).Width = 80
        表單5_dgv.Columns(3).Width = 90
        表單5_dgv.Columns(4).Width = 90
        表單5_dgv.Columns(5).Width = 90
        表單5_dgv.Columns(6).Width = 70

        表單6_dgv.Columns(0).Width = 90
        表單6_dgv.Columns(1).Width = 70
        表單6_dgv.Columns(2).Width = 120
        表單6_dgv.Columns(3).Width = 90
        表單6_dgv.Columns(4).Width = 80
        表單6_dgv.Columns(5).Width = 70
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        ' Only OK proceeds; Cancel or closing the box changes nothing.
        Dim r = MsgBox("確定要刪除該筆資料?", vbOKCancel)
        If r = vbOK Then
            SQL_成本管理系統.SQL_刪除訂單價格利潤明細表()
            ' The delete runs while the ID text boxes still hold the last clicked row's values;
            ' they are cleared only after the list reloads.
            conn.Close()
            ' The list is refreshed and the five detail grids are unbound, so nothing from the
            ' previous selection stays on screen.
            Set_訂單清單()
            Set_grid()
            利潤表流水號_tb.Text = ""
            訂單流水號_tb.Text = ""
            資料流水號_tb.Text = ""
            表單2_dgv.DataSource = Nothing
            表單3_dgv.DataSource = Nothing
            表單4_dgv.DataSource = Nothing
            表單5_dgv.DataSource = Nothing
            表單6_dgv.DataSource = Nothing
            MsgBox("刪除完成")
        End If
    End Sub
End Class
