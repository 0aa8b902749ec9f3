' Shows the CXL order records in a grid inside a maximized MDI child. Set_清單3 fills the grid from
' the query-setup call and the shared da and conn, sizes columns 0–16 and hides the rest. Clicking
' a row puts its 訂單流水號 in 單號_tb, and the detail button passes it to 量產訂單明細表 through PA; the search
' button holds a keyword in PA for one reload only. Row painting draws a blue separator wherever
' column 0 changes, and mouse-up sums cells selected in columns 7 or 11.
Imports System.Data.SqlClient

Public Class CXL訂單紀錄表
    ''' <summary>
    ''' Lives as long as the form and is reused on every reload; ReadOnly fixes only the reference,
    ''' so its tables and rows are still cleared and refilled.
    ''' </summary>
    ReadOnly ds As New DataSet

    ''' <summary>
    ''' The layout below addresses columns 0 to 58 by position, so the result must have at least 59
    ''' columns or these lines throw.
    ''' </summary>
    Private Sub Set_清單3()
        主表單_dgv.DataSource = Nothing
        ' Detaching the grid and clearing the rows first keeps Fill from appending a second copy
        ' of the records to the table already in ds.
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False
        ' da.Fill and conn.Close below work on the shared adapter and connection as this call
        ' leaves them.
        SQL_量產訂單管理系統.SQL_CXL訂單紀錄表單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        ' The grid is bound to the filled DataTable, which holds its rows in memory, so closing
        ' the connection here does not empty the display.
        conn.Close()
        主表單_dgv.Columns(0).Width = 140
        主表單_dgv.Columns(1).Width = 80
        主表單_dgv.Columns(2).Width = 140
        主表單_dgv.Columns(3).Width = 130
        主表單_dgv.Columns(4).Width = 140
        主表單_dgv.Columns(5).Width = 90
        主表單_dgv.Columns(6).Width = 60
        主表單_dgv.Columns(7).Width = 90
        主表單_dgv.Columns(8).Width = 100
        主表單_dgv.Columns(9).Width = 100
        主表單_dgv.Columns(10).Width = 90
        主表單_dgv.Columns(11).Width = 90
        主表單_dgv.Columns(12).Width = 140
        主表單_dgv.Columns(13).Width = 90
        主表單_dgv.Columns(14).Width = 130
        主表單_dgv.Columns(15).Width = 140
        主表單_dgv.Columns(16).Width = 120

        主表單_dgv.Columns(17).Visible = False
        主表單_dgv.Columns(18).Visible = False
        主表單_dgv.Columns(19).Visible = False
        主表單_dgv.Columns(20).Visible = False
        主表單_dgv.Columns(21).Visible = False
        主表單_dgv.Columns(22).Visible = False
        主表單_dgv.Columns(23).Visible = False
        主表單_dgv.Columns(24).Visible = False
        主表單_dgv.Columns(25).Visible = False
        主表單_dgv.Columns(26).Visible = False
        主表單_dgv.Columns(27).Visible = False
        主表單_dgv.Columns(28).Visible = False
        主表單_dgv.Columns(29).Visible = False
        主表單_dgv.Columns(30).Visible = False
        主表單_dgv.Columns(31).Visible = False
        主表單_dgv.Columns(32).Visible = False
        主表單_dgv.Columns(33).Visible = False
        主表單_dgv.Columns(34).Visible = False
        主表單_dgv.Columns(35).Visible = False
        主表單_dgv.Columns(36).Visible = False
        主表單_dgv.Columns(37).Visible = False
        主表單_dgv.Columns(38).Visible = False
        主表單_dgv.Columns(39).Visible = False
        主表單_dgv.Columns(40).Visible = False
        主表單_dgv.Columns(41).Visible = False
        主表單_dgv.Columns(42).Visible = False
        主表單_dgv.Columns(43).Visible = False
        主表單_dgv.Columns(44).Visible = False
        主表單_dgv.Columns(45).Visible = False
        主表單_dgv.Columns(46).Visible = False
        主表單_dgv.Columns(47).Visible = False
        主表單_dgv.Columns(48).Visible = False
        主表單_dgv.Columns(49).Visible = False
        主表單_dgv.Columns(50).Visible = False
        主表單_dgv.Columns(51).Visible = False
        主表單_dgv.Columns(52).Visible = False
        主表單_dgv.Columns(53).Visible = False
        主表單_dgv.Columns(54).Visible = False
        主表單_dgv.Columns(55).Visible = False
        主表單_dgv.Columns(56).Visible = False
        主表單_dgv.Columns(57).Visible = False
        主表單_dgv.Columns(58).Visible = False

        主表單_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        主表單_dgv.Columns(10).DefaultCellStyle.Format = "#,##0.00"
        主表單_dgv.Columns(11).DefaultCellStyle.Format = "#,##0.00"

        主表單_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表單_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        主表單_dgv.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        主表單_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表單_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        主表單_dgv.Columns(11).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    Private Sub CXL訂單紀錄表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Call Set_清單3()
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under the last row of each run of equal column-0 values; for
    ''' column-0 values A, A, B the only line falls below the second row.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 主表單_dgv.RowPostPaint

        ' The last row has no next row to compare with, and because AllowUserToAddRows is off it
        ' is the last data row.
        If e.RowIndex = 主表單_dgv.Rows.Count - 1 Then
            Exit Sub
        End If

        If 主表單_dgv.Item(0, e.RowIndex).Value.ToString() <> 主表單_dgv.Item(0, e.RowIndex + 1).Value.ToString() Then

            ' The line starts right of the row headers when they are shown, runs along the row's
            ' bottom pixel, and ends where the visible columns end less the horizontal scroll, so
            ' it follows scrolling.
            Dim X1 As Integer = IIf(主表單_dgv.RowHeadersVisible, 主表單_dgv.RowHeadersWidth, 0) 'Start X point
            Dim Y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1 'Start and end Y point
            Dim X2 As Integer = X1 + 主表單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表單_dgv.HorizontalScrollingOffset 'end X point 
            Using Pen_line As New Pen(Color.Blue, 2)
                e.Graphics.DrawLine(Pen_line, X1, Y, X2, Y)
            End Using

        Else
        End If

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' Clicks on the column header row report index -1 and are ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        單號_tb.Text = CType(主表單_dgv.Rows(e.RowIndex).Cells("訂單流水號").Value, String)
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles 開啟訂單明細表_bt.Click
        ' An empty box means no row has been clicked yet.
        If 單號_tb.Text = "" Then
            MsgBox("請先選擇訂單資料")
            Exit Sub
        End If
        ' The selected serial number is stored in the shared PA before the detail form is shown.
        PA = 單號_tb.Text
        量產訂單明細表.MdiParent = JALRORIA
        量產訂單明細表.Show()
        量產訂單明細表.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' Cancelling the box gives an empty string, which still triggers a reload.
        PA = InputBox("請輸入要查詢的關鍵字")
        Call Set_清單3()
        ' PA is emptied right after the reload, so the keyword is held only during this one load.
        PA = ""
    End Sub

    ''' <summary>
    ''' Set when a selection starts outside columns 7 and 11, and cleared only when a single cell is
    ''' selected; while it is set, the total shown is 0.
    ''' </summary>
    Private 已超出 As Boolean
    Private Sub 主表單_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 主表單_dgv.MouseUp
        If 主表單_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If

        If 主表單_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column is checked; when that column is 7 or 11, every
            ' selected cell is added, whatever its column.
            If 主表單_dgv.SelectedCells(0).ColumnIndex = 7 Or 主表單_dgv.SelectedCells(0).ColumnIndex = 11 Then
                If 已超出 = False Then
                    Dim 總和 As Double = 0
                    ' Val turns each value into a number; the total is shown without decimals, so
                    ' 12.5 and 3.25 from column 11 sum to 15.75 and display as 16.
                    For r As Integer = 0 To 主表單_dgv.SelectedCells.Count - 1 Step 1
                        總和 += Val(主表單_dgv.Rows(主表單_dgv.SelectedCells(r).RowIndex).Cells(主表單_dgv.SelectedCells(r).ColumnIndex).Value)
                    Next
                    加總_tb.Text = Format(總和, "#,##0")
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(總和, "#,##0")
                Else
                    加總_tb.Text = Format(0, "#,##0")
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                加總_tb.Text = Format(0, "#,##0")
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If

    End Sub
End Class
