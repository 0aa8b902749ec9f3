' Loads sample order data into several grids. The version list comes first, then a progress sheet
' and six part grids, each built from the versions listed. Set_清單1 fills the version grid, and
' that grid drives the rest. Each Set_清單n walks its rows, copies a chosen row's SO and 版次 into the
' shared PA and PA1, and calls a matching SQL_ routine. It then fills its own DataSet through the
' shared da and closes conn after each fill. Because the walkers read 版本_dgv, Set_清單1 must run
' before them, and Set_grid and Set_grid0 lay out and reshape the progress sheet.
Partial Public Class 樣品進度表
    Inherits System.Windows.Forms.Form

    Friend WithEvents CUST_cb As ComboBox
    Friend WithEvents CUST_lb As Label
    Friend WithEvents SEASON_cb As ComboBox
    Friend WithEvents SEASON_lb As Label
    Friend WithEvents 進度表_dgv As DataGridView
    Friend WithEvents 版本_dgv As DataGridView
    Friend WithEvents 部件A_dgv As DataGridView
    Friend WithEvents 部件B_dgv As DataGridView
    Friend WithEvents 部件C_dgv As DataGridView
    Friend WithEvents 部件D_dgv As DataGridView
    Friend WithEvents 部件E_dgv As DataGridView
    Friend WithEvents 部件F_dgv As DataGridView
    Friend WithEvents 查看歷史進度表資料_bt As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents 關閉_bt As Button
    Friend WithEvents 季節客戶_dgv As DataGridView
    Friend WithEvents 列印_bt As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents 全部選擇_bt As Button
    Friend WithEvents 全部取消_bt As Button
    Friend WithEvents 文字提醒_lb As Label
    Friend WithEvents 全部列印自動框線_cb As CheckBox
    Friend WithEvents 重新讀取_bt As Button
    Friend WithEvents Panel1 As Panel

    ''' <summary>
    ''' Rebinds the version grid. Detaching DataSource and clearing ds1 first keeps stale rows off
    ''' screen and stops the next Fill from adding to the earlier rows.
    ''' </summary>
    Private Sub Set_清單1()
        版本_dgv.DataSource = Nothing
        ds1.Clear()
        版本_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        版本_dgv.ColumnHeadersHeight = 25
        版本_dgv.AllowUserToAddRows = False
        ' SQL_樣品訂單控制表1 runs before Fill because da is used right after it, and conn is closed once
        ' the rows are in ds1.
        SQL_樣品訂單控制表1()
        da.Fill(ds1)
        版本_dgv.DataSource = ds1.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Reads one version's parts into ds2 from row N2 of 版本_dgv, so the caller must set N2 first.
    ''' ds2 is not cleared here, so each Fill adds its rows to the same table and the grid ends up
    ''' holding every version read.
    ''' </summary>
    Private Sub Set_讀取清單2()
        部件A_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件A_dgv.ColumnHeadersHeight = 25
        部件A_dgv.AllowUserToAddRows = False

        ' PA and PA1 must hold this row's SO and 版次 before SQL_樣品訂單控制表2 runs.
        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_樣品訂單控制表2()
        da.Fill(ds2)
        部件A_dgv.DataSource = ds2.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Clears ds2 once, then calls Set_讀取清單2 for selected rows of the version grid so their parts
    ''' collect in one table.
    ''' </summary>
    Private Sub Set_清單2()
        部件A_dgv.DataSource = Nothing
        ds2.Clear()
        ' The upper bound is taken once when the loop starts, but changing N inside the body does
        ' change which row is visited next.
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1

            ' Both branches read row N, and only the non-V01 branch then jumps ahead.
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單2()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單2()
                ' Skips rows by the number in the last two characters of 版次. At row 5 with "V03",
                ' Val("03") is 3 and N becomes 7, so Next moves to 8 and rows 6 and 7 are not
                ' read. With "V01" the jump would be zero, matching the first branch.
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as Set_讀取清單2, for 部件B_dgv with ds3 and SQL_樣品訂單控制表3.
    ''' </summary>
    Private Sub Set_讀取清單3()
        部件B_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件B_dgv.ColumnHeadersHeight = 25
        部件B_dgv.AllowUserToAddRows = False

        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_樣品訂單控制表3()
        da.Fill(ds3)
        部件B_dgv.DataSource = ds3.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Same walk as Set_清單2, collecting rows into ds3.
    ''' </summary>
    Private Sub Set_清單3()
        部件B_dgv.DataSource = Nothing
        ds3.Clear()
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單3()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單3()
                ' Same skip rule: "V02" at row N skips only row N+1.
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same pattern for 部件C_dgv with ds4 and SQL_樣品訂單控制表4.
    ''' </summary>
    Private Sub Set_讀取清單4()
        部件C_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件C_dgv.ColumnHeadersHeight = 25
        部件C_dgv.AllowUserToAddRows = False

        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_樣品訂單控制表4()
        da.Fill(ds4)
        部件C_dgv.DataSource = ds4.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Same walk, collecting rows into ds4.
    ''' </summary>
    Private Sub Set_清單4()
        部件C_dgv.DataSource = Nothing
        ds4.Clear()
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單4()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單4()
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same pattern for 部件D_dgv with ds5 and SQL_樣品訂單控制表5.
    ''' </summary>
    Private Sub Set_讀取清單5()
        部件D_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件D_dgv.ColumnHeadersHeight = 25
        部件D_dgv.AllowUserToAddRows = False

        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_樣品訂單控制表5()
        da.Fill(ds5)
        部件D_dgv.DataSource = ds5.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Same walk, collecting rows into ds5.
    ''' </summary>
    Private Sub Set_清單5()
        部件D_dgv.DataSource = Nothing
        ds5.Clear()
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單5()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單5()
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same pattern for 部件E_dgv with ds6 and SQL_樣品訂單控制表6.
    ''' </summary>
    Private Sub Set_讀取清單6()
        部件E_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件E_dgv.ColumnHeadersHeight = 25
        部件E_dgv.AllowUserToAddRows = False

        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_樣品訂單控制表6()
        da.Fill(ds6)
        部件E_dgv.DataSource = ds6.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Same walk, collecting rows into ds6.
    ''' </summary>
    Private Sub Set_清單6()
        部件E_dgv.DataSource = Nothing
        ds6.Clear()
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單6()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單6()
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same pattern for 部件F_dgv with ds7 and SQL_樣品訂單控制表7.
    ''' </summary>
    Private Sub Set_讀取清單7()
        部件F_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        部件F_dgv.ColumnHeadersHeight = 25
        部件F_dgv.AllowUserToAddRows = False

        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_樣品訂單控制表7()
        da.Fill(ds7)
        部件F_dgv.DataSource = ds7.Tables(0)

        conn.Close()
    End Sub
    ''' <summary>
    ''' Same walk, collecting rows into ds7.
    ''' </summary>
    Private Sub Set_清單7()
        部件F_dgv.DataSource = Nothing
        ds7.Clear()
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單7()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單7()
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads one version into the progress sheet. RowTemplate.Height is set before binding, so rows
    ''' created by the binding are 140 pixels tall. Like the part readers, it fills ds without
    ''' clearing it, so rows build up across calls.
    ''' </summary>
    Private Sub Set_讀取清單()
        進度表_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        進度表_dgv.ColumnHeadersHeight = 25
        進度表_dgv.AllowUserToAddRows = False
        進度表_dgv.RowTemplate.Height = 140

        PA = 版本_dgv.Rows(N2).Cells("SO").Value
        PA1 = 版本_dgv.Rows(N2).Cells("版次").Value

        SQL_進度表清單()
        da.Fill(ds)
        進度表_dgv.DataSource = ds.Tables(0)

        conn.Close()
        ' Set_grid runs after every fill, so column settings and 序號 numbering are reapplied over
        ' all rows gathered so far.
        Set_grid()
    End Sub
    ''' <summary>
    ''' Same walk and skip rule as Set_清單2, feeding the progress sheet through Set_讀取清單.
    ''' </summary>
    Private Sub Set_清單()
        進度表_dgv.DataSource = Nothing
        ds.Clear()
        For N As Integer = 0 To 版本_dgv.Rows.Count - 1
            If 版本_dgv.Rows(N).Cells("版次").Value = "V01" Then
                N2 = N
                Set_讀取清單()
            ElseIf 版本_dgv.Rows(N).Cells("版次").Value <> "V01" Then
                N2 = N
                Set_讀取清單()
                N = N + Val(Microsoft.VisualBasic.Right(版本_dgv.Rows(N).Cells("版次").Value, 2)) - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Column settings go by position, so they depend on the column order returned into ds. Column
    ''' 4 is hidden but still read for the numbering below.
    ''' </summary>
    Private Sub Set_grid()
        進度表_dgv.Columns(0).FillWeight = 40
        進度表_dgv.Columns(1).FillWeight = 120
        進度表_dgv.Columns(2).Visible = False
        進度表_dgv.Columns(3).FillWeight = 40
        進度表_dgv.Columns(4).Visible = False
        進度表_dgv.Columns(5).FillWeight = 95
        進度表_dgv.Columns(6).FillWeight = 80
        進度表_dgv.Columns(7).Visible = False
        進度表_dgv.Columns(8).FillWeight = 80
        進度表_dgv.Columns(9).FillWeight = 95
        進度表_dgv.Columns(10).FillWeight = 40

        進度表_dgv.Columns(11).FillWeight = 40
        進度表_dgv.Columns(12).Visible = False
        進度表_dgv.Columns(13).Visible = False
        進度表_dgv.Columns(14).FillWeight = 230
        進度表_dgv.Columns(15).FillWeight = 230
        進度表_dgv.Columns(16).FillWeight = 190
        進度表_dgv.Columns(17).FillWeight = 200
        進度表_dgv.Columns(18).FillWeight = 200
        進度表_dgv.Columns(19).FillWeight = 130
        進度表_dgv.Columns(20).FillWeight = 60

        進度表_dgv.Columns(10).DefaultCellStyle.Format = "#,##0.0"
        進度表_dgv.Columns(12).DefaultCellStyle.Format = "#,##0.0"

        進度表_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        進度表_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        進度表_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        進度表_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        進度表_dgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter

        ' Numbers groups of consecutive rows that share column 4's value: A, A, B, B, C gives 序號
        ' 1, 1, 2, 2, 3. N1 goes up after a row whose next row differs.
        N1 = 1
        For K = 0 To 進度表_dgv.Rows.Count - 1
            ' The last row has no next row to compare, so it takes the current N1 and the loop
            ' ends. An empty grid never enters the loop.
            If K = 進度表_dgv.Rows.Count - 1 Then
                進度表_dgv.Rows(K).Cells("序號").Value = N1.ToString
                Exit For
            End If

            ' Values are compared as text through ToString.
            If 進度表_dgv.Item(4, K).Value.ToString <> 進度表_dgv.Item(4, K + 1).Value.ToString Then
                進度表_dgv.Rows(K).Cells("序號").Value = N1.ToString
                N1 += 1
            Else
                進度表_dgv.Rows(K).Cells("序號").Value = N1.ToString
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rewrites each STYLE cell as 型體號碼, STYLE and SO on separate lines, with a blank line before
    ''' SO, and sets 選擇 to False on every row.
    ''' </summary>
    Private Sub Set_grid0()
        For K = 0 To 進度表_dgv.Rows.Count - 1
            進度表_dgv.Rows(K).Cells("STYLE").Value = 進度表_dgv.Rows(K).Cells("型體號碼").Value & " " & vbCrLf & 進度表_dgv.Rows(K).Cells("STYLE").Value & " " & vbCrLf & vbCrLf & 進度表_dgv.Rows(K).Cells("SO").Value
            進度表_dgv.Rows(K).Cells("選擇").Value = False
        Next
        ' The image layout is set only when the grid has rows.
        If 進度表_dgv.Rows.Count = 0 Then
        Else
            ' DirectCast requires 圖片 to be a DataGridViewImageColumn. Zoom scales each image to
            ' fit its cell and keeps its proportions.
            Dim col1 As DataGridViewImageColumn = DirectCast(進度表_dgv.Columns("圖片"), DataGridViewImageColumn)
            col1.ImageLayout = DataGridViewImageCellLayout.Zoom
        End If

    End Sub

End Class
