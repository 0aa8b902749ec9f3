' Manages sample shipment invoices in a maximized MDI child form. 表單2 lists invoices, 表單3 lists
' sample-order lines with their remaining quantity, and 表單1 lists the lines on the invoice picked
' in 表單2. Each grid reload follows the same steps: unbind, clear its DataSet, run an SQL_ routine,
' fill, close conn, then set column layout, so most queries are followed by conn.Close. 準備新增 locks
' the header fields and picks one of two modes, depending on whether SQL_最後一筆UPS returns a row:
' 新增/刪除 change the 寄出 total per line, or 新增1/刪除1 only edit lines and 資料存檔 adds every line's PAIRS
' to 寄出 at the end. 列印 copies the header and 表單1 rows into a new Excel sheet that AA formats for a
' one-page printout.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop.Excel
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.VisualBasic.ApplicationServices

Public Class 樣品INVOICE
    ''' <summary>
    ''' Backs 表單1_dgv, the lines of the selected invoice; it is also cleared whenever a new invoice
    ''' is started or saved.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Backs 表單2_dgv, the invoice list.
    ''' </summary>
    Dim ds2 As New DataSet
    ''' <summary>
    ''' Backs 表單3_dgv, the sample-order lines from which quantities are shipped.
    ''' </summary>
    Dim ds3 As New DataSet
    ''' <summary>
    ''' Scratch strings for Set_grid1's material-name loop: DDFF holds the name read, AAWW one
    ''' character, and BBNN11 the kept characters built up so far.
    ''' </summary>
    Dim DDFF, BBNN11, AAWW, HHGG As String
    ''' <summary>
    ''' N1 is the last data index written by the print routine and positions every row AA formats
    ''' below the data; BBNN1 is the character count in Set_grid1's loop.
    ''' </summary>
    Dim N1, BBNN1 As Integer
    ''' <summary>
    ''' Matches one character in the range U+4E00 to U+9FA5, so the material loops can drop those
    ''' characters and keep everything else.
    ''' </summary>
    Dim RRTT As New Regex("[\u4e00-\u9fa5]")
    ''' <summary>
    ''' Set when a multi-cell selection in 表單3 starts outside columns 7 to 9; it keeps the total at
    ''' 0 until the selection shrinks back to one cell.
    ''' </summary>
    Dim 已超出 As Boolean
    ''' <summary>
    ''' Excel objects kept on the form so the print handler and AA work on the same application and
    ''' sheet.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
#Region "設定畫面"

#Region "SetDGV2"
    ''' <summary>
    ''' Unbinds the grid before clearing ds2, so the grid is never bound to a table while it is
    ''' being emptied.
    ''' </summary>
    Private Sub Set_DGV2載入前設定()
        表單2_dgv.DataSource = Nothing
        ds2.Clear()
        表單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單2_dgv.ColumnHeadersHeight = 25
        表單2_dgv.AllowUserToAddRows = False
        表單2_dgv.RowTemplate.Height = 25
    End Sub
    ''' <summary>
    ''' Must run after SQL_樣品INVOICE表單2 has prepared the query; Set_grid runs last because the
    ''' columns it sizes exist only once the table is bound.
    ''' </summary>
    Private Sub Set_DGV2載入後設定()
        ' Fills ds2.Tables(0) from the query prepared by the SQL_ routine that ran just before.
        da.Fill(ds2)
        表單2_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        Set_grid()
    End Sub
    ''' <summary>
    ''' Reloads the invoice list; the three calls must keep this order because each step depends on
    ''' the state the previous one leaves.
    ''' </summary>
    Private Sub Set_清單()
        Set_DGV2載入前設定()
        SQL_樣品INVOICE表單2()
        Set_DGV2載入後設定()
    End Sub
#End Region

#Region "SetDGVGRID2"
    ''' <summary>
    ''' Assumes the query returns at least five columns; a narrower result would make these index
    ''' lookups throw.
    ''' </summary>
    Private Sub Set_grid()
        表單2_dgv.Columns(0).Width = 195
        表單2_dgv.Columns(1).Width = 265
        表單2_dgv.Columns(2).Width = 165
        表單2_dgv.Columns(3).Width = 100
        表單2_dgv.Columns(4).Width = 100
    End Sub
#End Region

#Region "SetDGV1"
    ''' <summary>
    ''' Rows are 50 pixels high here, twice the other grids, leaving room for the longer material
    ''' text added later.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        表單1_dgv.DataSource = Nothing
        ds.Clear()
        表單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單1_dgv.ColumnHeadersHeight = 25
        表單1_dgv.AllowUserToAddRows = False
        表單1_dgv.RowTemplate.Height = 50
    End Sub
    ''' <summary>
    ''' Fills ds and binds it, then Set_grid1 lays out the columns and also fills the two material
    ''' columns row by row.
    ''' </summary>
    Private Sub Set_DGV1載入後設定()
        da.Fill(ds)
        表單1_dgv.DataSource = ds.Tables(0)
        conn.Close()
        Set_grid1()
    End Sub
    ''' <summary>
    ''' Reloads the lines of the current invoice; it is called after every add or delete so the grid
    ''' shows what is now stored.
    ''' </summary>
    Private Sub Set_清單1()
        Set_DGV1載入前設定()
        SQL_樣品INVOICE表單1()
        Set_DGV1載入後設定()
    End Sub
#End Region

#Region "SetDGVGRID1"
    ''' <summary>
    ''' Column 11 is hidden. Columns 8 to 10 show one decimal with right alignment, so a value of
    ''' 1234.5 displays as 1,234.5.
    ''' </summary>
    Private Sub Set_grid1()
        表單1_dgv.Columns(0).Width = 100
        表單1_dgv.Columns(1).Width = 100
        表單1_dgv.Columns(2).Width = 85
        表單1_dgv.Columns(3).Width = 100
        表單1_dgv.Columns(4).Width = 100
        表單1_dgv.Columns(5).Width = 163
        表單1_dgv.Columns(6).Width = 162
        表單1_dgv.Columns(7).Width = 50
        表單1_dgv.Columns(8).Width = 50
        表單1_dgv.Columns(9).Width = 50
        表單1_dgv.Columns(10).Width = 50
        表單1_dgv.Columns(11).Visible = False
        表單1_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.0"
        表單1_dgv.Columns(9).DefaultCellStyle.Format = "#,##0.0"
        表單1_dgv.Columns(10).DefaultCellStyle.Format = "#,##0.0"
        表單1_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        表單1_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        表單1_dgv.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        表單1_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        表單1_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        表單1_dgv.Columns(10).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        ' For each row, looks up the material name twice (SQL_第一筆材料名稱 and SQL_第一筆材料名稱1) using the
        ' row's 對應流水號, and writes the name with its characters in RRTT's range removed into Upper
        ' Material and Outsole Material.
        For I = 0 To 表單1_dgv.Rows.Count - 1
            資料數 = 表單1_dgv.Rows.Count
            MyModule1.進度條()
            ' The row's 對應流水號 is stored in PA before the lookup runs.
            PA = 表單1_dgv.Rows(I).Cells("對應流水號").Value
            SQL_第一筆材料名稱()
            ' If the lookup returns no row, DDFF becomes an empty string, the character loop runs
            ' zero times and the cell is left empty.
            If dr.Read Then
                DDFF = dr("材料名稱")
            Else
                DDFF = ""
            End If
            conn.Close()
            ' Length is turned into a string and assigned back to an Integer, so BBNN1 ends up as
            ' the plain character count.
            BBNN1 = DDFF.Length.ToString
            ' The loop keeps each character that RRTT does not match, in order. For "PU皮料 1.2mm",
            ' the first character P is kept, then U, 皮 and 料 are skipped, and the result is "PU
            ' 1.2mm".
            BBNN11 = ""
            For J = 0 To BBNN1 - 1
                ' The first character is handled separately with Left; later characters use Mid
                ' with J + 1, because Mid counts from 1.
                If J = 0 Then
                    AAWW = Microsoft.VisualBasic.Left(DDFF, 1)
                    If RRTT.IsMatch(AAWW) Then
                    Else
                        BBNN11 = Microsoft.VisualBasic.Left(DDFF, 1)
                    End If
                Else
                    AAWW = Mid(DDFF, J + 1, 1)
                    If RRTT.IsMatch(AAWW) Then
                    Else
                        ' Appends the kept character to what has been built so far.
                        HHGG = BBNN11
                        BBNN11 = HHGG & AAWW
                    End If
                End If
            Next
            表單1_dgv.Rows(I).Cells("Upper Material").Value = BBNN11
            ' Repeats the same filtering for the second lookup, whose result goes into Outsole
            ' Material.
            SQL_第一筆材料名稱1()
            If dr.Read Then
                DDFF = dr("材料名稱")
            Else
                DDFF = ""
            End If
            conn.Close()
            BBNN1 = DDFF.Length.ToString
            BBNN11 = ""
            For J = 0 To BBNN1 - 1
                If J = 0 Then
                    AAWW = Microsoft.VisualBasic.Left(DDFF, 1)
                    If RRTT.IsMatch(AAWW) Then
                    Else
                        BBNN11 = Microsoft.VisualBasic.Left(DDFF, 1)
                    End If
                Else
                    AAWW = Mid(DDFF, J + 1, 1)
                    If RRTT.IsMatch(AAWW) Then
                    Else
                        HHGG = BBNN11
                        BBNN11 = HHGG & AAWW
                    End If
                End If
            Next
            表單1_dgv.Rows(I).Cells("Outsole Material").Value = BBNN11
        Next I
        ' Resets the progress bar on JALRORIA and 最終數 once every row has been processed.
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
#End Region

#Region "SetDGV3"
    ''' <summary>
    ''' Unlike the other two grids, the row height is left at its default here.
    ''' </summary>
    Private Sub Set_DGV3載入前設定()
        表單3_dgv.DataSource = Nothing
        ds3.Clear()
        表單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單3_dgv.ColumnHeadersHeight = 25
        表單3_dgv.AllowUserToAddRows = False
    End Sub
    ''' <summary>
    ''' Binds 表單3 and then applies Set_grid4's layout.
    ''' </summary>
    Private Sub Set_DGV3載入後設定()
        da.Fill(ds3)
        表單3_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        Set_grid4()
    End Sub
    ''' <summary>
    ''' Reloads the sample-order lines; the add and delete handlers call it after changing 寄出, so
    ''' the remaining quantity shown stays current.
    ''' </summary>
    Private Sub Set_清單3()
        Set_DGV3載入前設定()
        SQL_樣品INVOICE表單3()
        Set_DGV3載入後設定()
    End Sub
#End Region

#Region "SetDGVGRID3"
    ''' <summary>
    ''' Column 10 is hidden. Columns 7 to 9 are the numeric columns that the MouseUp total adds up,
    ''' shown with one decimal and right-aligned.
    ''' </summary>
    Private Sub Set_grid4()
        表單3_dgv.Columns(0).Width = 85
        表單3_dgv.Columns(1).Width = 140
        表單3_dgv.Columns(2).Width = 60
        表單3_dgv.Columns(3).Width = 40
        表單3_dgv.Columns(4).Width = 120
        表單3_dgv.Columns(5).Width = 140
        表單3_dgv.Columns(6).Width = 120
        表單3_dgv.Columns(7).Width = 40
        表單3_dgv.Columns(8).Width = 40
        表單3_dgv.Columns(9).Width = 40
        表單3_dgv.Columns(10).Visible = False
        表單3_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.0"
        表單3_dgv.Columns(8).DefaultCellStyle.Format = "#,##0.0"
        表單3_dgv.Columns(9).DefaultCellStyle.Format = "#,##0.0"
        表單3_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        表單3_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        表單3_dgv.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        表單3_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        表單3_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        表單3_dgv.Columns(9).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub
#End Region

#Region "設定下拉表單內容"
    ''' <summary>
    ''' Rebuilds the ATTN list from scratch; it is clearing the items first that keeps repeated
    ''' loads from adding duplicates.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_下拉ATTN()
        ATTN_cb.Items.Clear()
        ' Adds each returned ATTN value in the order the query returns them.
        Do While dr.Read      ' 從資料庫抓出每筆資料
            ATTN_cb.Items.Add(dr.Item("ATTN"))
        Loop
        conn.Close()
    End Sub
#End Region
#End Region
#Region "載入、關閉相關設定"
    ''' <summary>
    ''' Maximizes the parent window, attaches this form as its MDI child, runs two SQL_修改樣品訂單清單
    ''' routines, loads the ATTN list and both main grids, and leaves every save and line button
    ''' disabled until 準備新增 is pressed.
    ''' </summary>
    Private Sub 樣品INVOICE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        ' These two routines run before any grid is filled, each followed by closing the
        ' connection.
        SQL_修改樣品訂單清單3()
        conn.Close()

        SQL_修改樣品訂單清單4()
        conn.Close()

        ComboBox1下拉表單資料載入()

        ' 表單3 is loaded even though it starts hidden, so it is ready when 準備新增 or 樣品單 shows it.
        Set_清單3()
        Set_清單()

        材質_cb.Text = "NA"
        ' "NA" is the value that 準備新增 and the add handlers reject, so each field must be set to
        ' something else before a line can be added.
        Custon_cb.Text = "NA"
        GenderSizeFoot_cb.Text = "NA"

        資料存檔_bt.Enabled = False
        修改存檔_bt.Enabled = False
        新增1_bt.Enabled = False
        刪除1_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False
        可寄出數_tb.Enabled = False
        流水號_tb.Enabled = False
        表單2_dgv.Visible = True
        表單3_dgv.Visible = False
    End Sub
    ''' <summary>
    ''' 資料存檔_bt is enabled only between 準備新增 taking the new-invoice branch and 資料存檔 being clicked;
    ''' closing in that state runs SQL_刪除INVOICE樣品單.
    ''' </summary>
    Private Sub 樣品INVOICE_Unload(sender As Object, e As EventArgs) Handles Me.Closing
        If 資料存檔_bt.Enabled Then
            SQL_刪除INVOICE樣品單()
            conn.Close()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Clicking an invoice line fills 流水號_tb and 本次寄出數_tb from that row; 刪除 relies on this to know
    ''' which line to remove and how many pairs to subtract from 寄出.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 表單1_dgv.CellClick
        ' RowIndex is -1 when the header is clicked, which has no data row to read.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        流水號_tb.Text = 表單1_dgv.Rows(e.RowIndex).Cells.Item("對應流水號").Value
        本次寄出數_tb.Text = 表單1_dgv.Rows(e.RowIndex).Cells.Item("PAIRS").Value
    End Sub
    ''' <summary>
    ''' Copies the invoice's header fields into the edit controls and reloads 表單1 with that
    ''' invoice's lines.
    ''' </summary>
    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 表單2_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' These values are what 準備新增 later checks and what the print routine writes to the sheet.
        UPS_tb.Text = 表單2_dgv.Rows(e.RowIndex).Cells.Item("UPS").Value
        ATTN_cb.Text = 表單2_dgv.Rows(e.RowIndex).Cells.Item("ATTN").Value
        Custon_cb.Text = 表單2_dgv.Rows(e.RowIndex).Cells.Item("CARTON").Value
        日期_tb.Text = 表單2_dgv.Rows(e.RowIndex).Cells.Item("DATE").Value
        Set_清單1()
    End Sub
    ''' <summary>
    ''' Selects a sample-order line and computes how many pairs can still ship: 數量 - KEEP - 寄出; for
    ''' example 20 - 2 - 5 gives 13, shown as "13.0".
    ''' </summary>
    Private Sub DataGridView3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 表單3_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        流水號_tb.Text = 表單3_dgv.Rows(e.RowIndex).Cells.Item("流水號").Value
        可寄出數_tb.Text = 表單3_dgv.Rows(e.RowIndex).Cells.Item("數量").Value - 表單3_dgv.Rows(e.RowIndex).Cells.Item("KEEP").Value - 表單3_dgv.Rows(e.RowIndex).Cells.Item("寄出").Value
        可寄出數_tb.Text = Format(Val(可寄出數_tb.Text), "#,##0.0")
    End Sub
    ''' <summary>
    ''' Draws a 2-pixel blue line under a row when its column 4 value differs from the next row's,
    ''' so consecutive rows that share that value appear as one group.
    ''' </summary>
    Private Sub DataGridView3_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 表單3_dgv.RowPostPaint

        Using colorLine As New Pen(Color.Blue, 2)

        ' The last row has no next row to compare with, so no line is drawn under it.
        If e.RowIndex = 表單3_dgv.Rows.Count - 1 Then
            Exit Sub
        End If

        If 表單3_dgv.Item(4, e.RowIndex).Value.ToString <> 表單3_dgv.Item(4, e.RowIndex + 1).Value.ToString Then

            ' The line starts after the row header, if one is shown, and ends at the right edge of
            ' the visible columns, shifted by the horizontal scroll offset.
            Dim rowHeaderWidth As Integer = IIf(表單3_dgv.RowHeadersVisible, 表單3_dgv.RowHeadersWidth, 0)
            ' Bottom pixel row of the row that was just painted.
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim w As Integer = rowHeaderWidth + 表單3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 表單3_dgv.HorizontalScrollingOffset

            e.Graphics.DrawLine(colorLine, rowHeaderWidth, y, w, y)

        Else
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Replaces an empty box with "0", so the Val comparisons in the add handlers always see a
    ''' number; the assignment raises this event once more, with the box no longer empty.
    ''' </summary>
    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles 本次寄出數_tb.TextChanged
        If 本次寄出數_tb.Text = "" Then
            本次寄出數_tb.Text = "0"
        Else
        End If
    End Sub
    ''' <summary>
    ''' Closes any open instance of 清單修改2 and reopens it as a modal dialog with INVOICE用客戶資料 set,
    ''' then reloads the ATTN list so new entries appear and clears the flag.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles 新增清單_bt.Click
        清單修改2.Close()
        INVOICE用客戶資料 = True
        清單修改2.ShowDialog()
        ComboBox1下拉表單資料載入()
        INVOICE用客戶資料 = False
    End Sub
    ''' <summary>
    ''' Looks up the selected ATTN and copies its TEL; if no row comes back, TEL_tb keeps its
    ''' previous text.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ATTN_cb.SelectedIndexChanged
        SQL_INVOICE用客戶資料()
        If dr.Read Then
            TEL_tb.Text = dr("TEL")
        End If
        conn.Close()
    End Sub
    ''' <summary>
    ''' Starts adding lines to the invoice named by UPS_tb. It requires UPS, ATTN and a CARTON other
    ''' than "NA", locks those header fields, swaps to the 表單3 view, and then picks edit mode or new
    ''' mode from whether SQL_最後一筆UPS returns a row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 準備新增_bt.Click
        ' Or evaluates every condition; each one is a plain text test, so that has no side effect
        ' here.
        If UPS_tb.Text = "" Or ATTN_cb.Text = "" Or Custon_cb.Text = "NA" Then
            MsgBox("資料不齊全，請檢查UPS號、ATTN、CARTON等位置不可空白或NA")
            Exit Sub
        Else
        End If
        準備新增_bt.Enabled = False
        UPS_tb.Enabled = False
        新增1_bt.Enabled = True
        刪除1_bt.Enabled = True
        新增清單_bt.Enabled = False
        ATTN_cb.Enabled = False
        Custon_cb.Enabled = False
        表單2_dgv.Visible = False
        表單3_dgv.Visible = True

        ' A returned row means the invoice already exists. 新增/刪除 are then shown, and they update
        ' 寄出 one line at a time, with 修改存檔 ending the session.
        SQL_最後一筆UPS()
        If dr.Read Then
            修改存檔_bt.Enabled = True
            conn.Close()
            新增1_bt.Visible = False
            刪除1_bt.Visible = False
            新增1_bt.Enabled = False
            刪除1_bt.Enabled = False

            新增_bt.Visible = True
            刪除_bt.Visible = True
            新增_bt.Enabled = True
            刪除_bt.Enabled = True
        Else
            資料存檔_bt.Enabled = True
            ' In the no-row case 新增1/刪除1 are shown, which leave 寄出 alone; 資料存檔 applies the totals
            ' later. 表單1 is emptied because the new invoice has no lines yet.
            conn.Close()
            新增1_bt.Visible = True
            刪除1_bt.Visible = True
            新增1_bt.Enabled = True
            刪除1_bt.Enabled = True
            新增_bt.Visible = False
            刪除_bt.Visible = False
            新增_bt.Enabled = False
            刪除_bt.Enabled = False
            表單1_dgv.DataSource = Nothing
            ds.Clear()
        End If
        ' Refreshes the sample-order lines so their remaining quantities are current before the
        ' user picks from them.
        Set_清單3()
    End Sub
#Region "資料存檔、回金單事項"
    ''' <summary>
    ''' Ends a new-invoice session: it restores the header controls, then for each line in 表單1 adds
    ''' its PAIRS to the stored 寄出 of its 對應流水號, and finally reloads the invoice list and clears the
    ''' form.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 資料存檔_bt.Click
        準備新增_bt.Enabled = True
        資料存檔_bt.Enabled = False
        UPS_tb.Enabled = True
        新增1_bt.Enabled = False
        刪除1_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False
        新增清單_bt.Enabled = True
        ATTN_cb.Enabled = True
        Custon_cb.Enabled = True
        表單2_dgv.Visible = True
        表單3_dgv.Visible = False

        ' Each pass reads 寄出 for the line's 對應流水號, adds the line's PAIRS and writes it back
        ' through SQL_修改樣品訂單清單5; for example 寄出 12 plus PAIRS 3 stores 15.
        For I = 0 To 表單1_dgv.Rows.Count - 1
            資料數 = 表單1_dgv.Rows.Count
            MyModule1.進度條()
            PA = 表單1_dgv.Rows(I).Cells("對應流水號").Value
            SQL_讀取寄出()
            ' If no row comes back, KKOO keeps whatever value it held before this pass.
            If dr.Read Then
                KKOO = dr("寄出")
            End If
            conn.Close()
            KKOO = KKOO + 表單1_dgv.Rows(I).Cells("PAIRS").Value
            SQL_修改樣品訂單清單5()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        ' Reloaded after the loop, so the list includes the invoice that was just saved.
        Set_清單()
        UPS_tb.Text = ""

        ComboBox1下拉表單資料載入()
        材質_cb.Text = "NA"
        Custon_cb.Text = "NA"
        GenderSizeFoot_cb.Text = "NA"

        表單1_dgv.DataSource = Nothing
        ds.Clear()
    End Sub
    ''' <summary>
    ''' Ends an edit-mode session. It only restores the controls and reloads the invoice list,
    ''' because 新增 and 刪除 have already written each 寄出 change as it happened.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 修改存檔_bt.Click
        準備新增_bt.Enabled = True
        修改存檔_bt.Enabled = False
        UPS_tb.Enabled = True
        新增1_bt.Enabled = False
        刪除1_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False
        新增清單_bt.Enabled = True
        ATTN_cb.Enabled = True
        Custon_cb.Enabled = True
        表單2_dgv.Visible = True
        表單3_dgv.Visible = False
        Set_清單()
    End Sub
#End Region
    ''' <summary>
    ''' Sets DTP to today's date as text in yyyy/MM/dd form, for example 2024/03/05; both add
    ''' handlers call it before their duplicate check and insert.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd")
    End Sub
    ''' <summary>
    ''' Adds a line to a new invoice without touching 寄出. Material and size must not be "NA", and
    ''' the count must be non-zero and no larger than 可寄出數. It also rejects a line that
    ''' SQL_讀取INVOICE樣品單 finds already on the invoice.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 新增1_bt.Click
        If 材質_cb.Text = "NA" Then
            MsgBox("材質不可為NA")
            Exit Sub
        ElseIf GenderSizeFoot_cb.Text = "NA" Then
            MsgBox("size不可為NA")
            Exit Sub
        End If
        ' Compared with Val, so "1,234.0" in 可寄出數_tb reads as 1 because Val stops at the comma.
        If Val(可寄出數_tb.Text) < Val(本次寄出數_tb.Text) Then
            MsgBox("寄出數不可大於可寄數，哪來的鞋子?")
            Exit Sub
        ElseIf Val(本次寄出數_tb.Text) = 0 Then
            MsgBox("寄出數不可為零，快遞公司無法寄幽靈?")
            Exit Sub
        End If
        Set_日期格式轉換()
        SQL_讀取INVOICE樣品單()
        If dr.Read Then
            MsgBox("本單號中已有新增過該資料，如有錯誤請刪除後從新添加。")
            conn.Close()
            Exit Sub
        Else
            ' Picks the code stored with the line from the material; these are the same three
            ' codes the printed footer lists. Any other material leaves GGHH at the value it held
            ' from a previous add.
            If 材質_cb.Text = "皮" Then
                GGHH = "6403990090"
            ElseIf 材質_cb.Text = "PU" Then
                GGHH = "6402992900"
            ElseIf 材質_cb.Text = "布" Then
                GGHH = "6404199000"
            Else
            End If
            ' Closes the duplicate-check result before the insert runs.
            dr.Close()
            SQL_新增INVOICE樣品單()
            conn.Close()
            Set_清單1()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the line last clicked in 表單1. 流水號_tb is the only guard, so it must have been filled
    ''' by a row click first.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        If 流水號_tb.Text = "" Then
            MsgBox("沒有選擇要刪除的資料")
            Exit Sub
        End If
        SQL_刪除INVOICE樣品單1()
        conn.Close()
        Set_清單1()
    End Sub
    ''' <summary>
    ''' Edit-mode add. After the same checks as 新增1, it adds 本次寄出數 to the stored 寄出 of 流水號_tb's
    ''' line, refreshes 表單3, and then inserts the invoice line; for example 寄出 5 plus 3 stores 8.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 材質_cb.Text = "NA" Then
            MsgBox("材質不可為NA")
            Exit Sub
        ElseIf GenderSizeFoot_cb.Text = "NA" Then
            MsgBox("size不可為NA")
            Exit Sub
        End If
        If Val(可寄出數_tb.Text) < Val(本次寄出數_tb.Text) Then
            MsgBox("寄出數不可大於可寄數，哪來的鞋子?")
            Exit Sub
        ElseIf Val(本次寄出數_tb.Text) = 0 Then
            MsgBox("寄出數不可為零，快遞公司無法寄幽靈?")
            Exit Sub
        End If
        Set_日期格式轉換()
        SQL_讀取INVOICE樣品單()
        If dr.Read Then
            MsgBox("本單號中已有新增過該資料，如有錯誤請刪除後從新添加。")
            conn.Close()
            Exit Sub
        Else
            conn.Close()
        End If
        ' 寄出 is read again here, right before the update, rather than taken from the figure shown
        ' in 表單3.
        SQL_讀取寄出1()
        If dr.Read Then
            KKOO = dr("寄出")
        End If
        conn.Close()
        KKOO = KKOO + Val(本次寄出數_tb.Text)
        SQL_修改樣品訂單清單6()
        conn.Close()
        ' Refreshes 表單3 after the 寄出 change, so 可寄出 for the next pick reflects this shipment.
        Set_清單3()
        If 材質_cb.Text = "皮" Then
            GGHH = "6403990090"
        ElseIf 材質_cb.Text = "PU" Then
            GGHH = "6402992900"
        ElseIf 材質_cb.Text = "布" Then
            GGHH = "6404199000"
        Else
        End If
        dr.Close()
        SQL_新增INVOICE樣品單()
        conn.Close()
        Set_清單1()
    End Sub
    ''' <summary>
    ''' Edit-mode delete. It subtracts the clicked line's pairs (本次寄出數_tb, filled by the 表單1 click)
    ''' from the stored 寄出 and then deletes the line; for example 寄出 8 minus 3 stores 5.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 流水號_tb.Text = "" Then
            MsgBox("沒有選擇要刪除的資料")
            Exit Sub
        End If
        SQL_讀取寄出1()
        If dr.Read Then
            KKOO = dr("寄出")
        End If
        conn.Close()
        KKOO = KKOO - Val(本次寄出數_tb.Text)
        SQL_修改樣品訂單清單6()
        conn.Close()
        Set_清單3()
        SQL_刪除INVOICE樣品單1()
        conn.Close()
        Set_清單1()
    End Sub
#Region "EXCEL INVOICE事項"
    ''' <summary>
    ''' Builds the invoice in a new Excel workbook: fixed address block in rows 1 to 9, title rows
    ''' 10 and 11, column heads in row 12, one data row per 表單1 row from row 13, then totals and
    ''' footer lines whose positions all depend on N1.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        ' Late-bound creation starts a separate Excel process, which is kept visible so the user
        ' can see and print the sheet.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = XlWindowState.xlMaximized
        xlSheet.Cells(1, 1) = "SHIP TO :"
        xlSheet.Cells(1, 2) = "Northwind Trading Inc."
        xlSheet.Cells(2, 2) = "100 Example Avenue, Suite 200"
        xlSheet.Cells(3, 2) = "Example City, EX 00000"
        xlSheet.Cells(4, 2) = "USA"
        xlSheet.Cells(1, 6) = "FROM :"
        xlSheet.Cells(1, 7) = "EXAMPLE SHOE MAKERS INC."
        xlSheet.Cells(2, 7) = "1 Example Road, Example Village,"
        xlSheet.Cells(3, 7) = "Example District, Example Town, "
        xlSheet.Cells(4, 7) = "Example Municipality, Example Province, CN 000000"
        xlSheet.Cells(5, 7) = "China"
        xlSheet.Cells(6, 1) = "ATTN : "
        ' Header values come from the controls, so they reflect what was last clicked in 表單2 or
        ' chosen in the ATTN list.
        xlSheet.Cells(6, 2) = ATTN_cb.Text
        xlSheet.Cells(7, 1) = "TEL : "
        xlSheet.Cells(7, 2) = TEL_tb.Text
        xlSheet.Cells(8, 1) = "FAX : "
        xlSheet.Cells(9, 1) = "DATE : "
        xlSheet.Cells(9, 2) = 日期_tb.Text
        xlSheet.Cells(7, 6) = "TEL : "
        xlSheet.Cells(7, 7) = "000-00000000"
        xlSheet.Cells(10, 1) = "INVOICE"
        xlSheet.Cells(11, 1) = "Carton# : " & Custon_cb.Text
        xlSheet.Cells(12, 1) = "Customer"
        xlSheet.Cells(12, 2) = "Sample type"
        xlSheet.Cells(12, 3) = "HTS CODE"
        xlSheet.Cells(12, 4) = "Style Name"
        xlSheet.Cells(12, 5) = "Colorway"
        xlSheet.Cells(12, 6) = "Upper Material"
        xlSheet.Cells(12, 7) = "Outsole Material"
        xlSheet.Cells(12, 8) = "Gender/Size/Foot"
        xlSheet.Cells(12, 9) = "Pairs"
        xlSheet.Cells(12, 10) = "UNIT(US$)"
        xlSheet.Cells(12, 11) = "TTL(US$)"
        ' N1 ends as the last index written. With 3 rows N1 is 2, so data fills rows 13 to 15, row
        ' 16 stays blank and TOTAL goes in row 17. With 0 or 1 rows N1 stays 0.
        N1 = 0
        For k = 0 To 表單1_dgv.Rows.Count - 1
            xlSheet.Cells(k + 13, 1) = 表單1_dgv.Rows(k).Cells("Customer").Value
            xlSheet.Cells(k + 13, 2) = 表單1_dgv.Rows(k).Cells("Sample type").Value
            xlSheet.Cells(k + 13, 3) = 表單1_dgv.Rows(k).Cells("Hts Code").Value
            ' "Styie Number" must match the grid's column name exactly as written, or the lookup
            ' fails.
            xlSheet.Cells(k + 13, 4) = 表單1_dgv.Rows(k).Cells("Styie Number").Value
            xlSheet.Cells(k + 13, 5) = 表單1_dgv.Rows(k).Cells("Colorway").Value
            xlSheet.Cells(k + 13, 6) = 表單1_dgv.Rows(k).Cells("Upper Material").Value
            xlSheet.Cells(k + 13, 7) = 表單1_dgv.Rows(k).Cells("Outsole Material").Value
            xlSheet.Cells(k + 13, 8) = 表單1_dgv.Rows(k).Cells("G_S_F").Value
            xlSheet.Cells(k + 13, 9) = 表單1_dgv.Rows(k).Cells("PAIRS").Value
            xlSheet.Cells(k + 13, 10) = 表單1_dgv.Rows(k).Cells("UNIT").Value
            xlSheet.Cells(k + 13, 11) = 表單1_dgv.Rows(k).Cells("TTL").Value
            N1 = k
        Next
        ' Both SUM ranges run from row 13 to row N1 + 14, which covers every data row plus the
        ' blank row before TOTAL.
        xlSheet.Cells(N1 + 15, 8) = "TOTAL"
        xlSheet.Cells(N1 + 15, 9) = "=SUM(I13:I" & N1 + 14 & ")"
        xlSheet.Cells(N1 + 15, 11) = "=SUM(K13:K" & N1 + 14 & ")"
        ' Rows N1 + 16 to N1 + 20 hold the five footer lines; AA merges and bolds exactly these
        ' rows, using the expressions 13 + N1 + 3 to 13 + N1 + 7.
        xlSheet.Cells(N1 + 16, 1) = "Samples are marked or mutilated and classified HTS 6403990090&6402992900& 6404199000 per ruling letter N247780 attached"
        xlSheet.Cells(N1 + 17, 1) = "VALUE FOR CUSTOMS PURPOSES ONLY"
        xlSheet.Cells(N1 + 18, 1) = "UPS " & UPS_tb.Text
        xlSheet.Cells(N1 + 19, 1) = "MADE IN CHINA  SAMPLE NOT FOR RESALE"
        xlSheet.Cells(N1 + 20, 1) = "SIGNATURE : " & gUserName

        ' Formatting runs after all values are written, because AA sizes its ranges from N1.
        AA(xlApp, xlSheet)
        ' Clearing the print area makes Excel print the whole used range, which FitToPagesWide and
        ' FitToPagesTall in AA shrink onto one page.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' The Excel window is minimized rather than closed, so the workbook stays open for the
        ' user to print or save.
        xlApp.Application.WindowState = XlWindowState.xlMinimized
        MsgBox("列印完成")
    End Sub
    ''' <summary>
    ''' Adds a new worksheet to the given workbook and returns it.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function
    ''' <summary>
    ''' Formats the sheet by selecting ranges and applying settings to myExcel.Selection, so each
    ''' block depends on the Select just before it. Every row range is derived from the N1 left by
    ''' the print routine.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Excel.Worksheet)

        ' Sets the base font at 12 points for all cells; later blocks override it for the table
        ' (10), title (20) and carton line (16).
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 12
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With

        ' Right-aligns and bolds the label columns A and F of the address block.
        xlSheet.Range("A1:A9").Select()
        myExcel.Selection.Font.Bold = True
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlRight
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With

        xlSheet.Range("F1:F9").Select()
        myExcel.Selection.Font.Bold = True
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlRight
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With

        xlSheet.Rows("1:9").Select()
        myExcel.Selection.RowHeight = 20
        xlSheet.Rows("10:10").Select()
        myExcel.Selection.RowHeight = 25
        xlSheet.Rows("11:11").Select()
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("12:12").Select()
        myExcel.Selection.RowHeight = 25
        ' Rows 13 to N1 + 15 cover the data rows, the blank row and TOTAL; with N1 = 2 that is
        ' rows 13 to 17.
        xlSheet.Rows("13:" & N1 + 15).Select()
        myExcel.Selection.RowHeight = 30
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlBoth
            .VerticalAlignment = Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With

        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 13
        xlSheet.Columns("D:D").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("E:E").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("F:G").Select()
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Columns("H:H").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("I:K").Select()
        myExcel.Selection.ColumnWidth = 8
        ' The table font and centering apply from the column-head row 12 down to the TOTAL row.
        xlSheet.Rows("12:" & N1 + 15).Select()

        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With

        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        ' Footer rows N1 + 16 to N1 + 20, bold and 25 high; with N1 = 2 that is rows 18 to 22.
        xlSheet.Rows(13 + N1 + 3 & ":" & 13 + N1 + 7).Select()
        myExcel.Selection.RowHeight = 25
        myExcel.Selection.Font.Bold = True
        xlSheet.Rows("10:11").Select()
        myExcel.Selection.Font.Bold = True
        ' Row 10 is merged across A to K and centered at 20 points; row 11, the carton line, is
        ' merged the same way at 16 points.
        xlSheet.Range("A10:K10").Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 20
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        xlSheet.Range("A11:K11").Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 16
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With

        ' Each of the five footer lines is merged across A to K on its own, so its long text
        ' centers over the whole table width.
        xlSheet.Range("A" & 13 + N1 + 3 & ":K" & 13 + N1 + 3).Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()

        xlSheet.Range("A" & 13 + N1 + 4 & ":K" & 13 + N1 + 4).Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()

        xlSheet.Range("A" & 13 + N1 + 5 & ":K" & 13 + N1 + 5).Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()


        xlSheet.Range("A" & 13 + N1 + 6 & ":K" & 13 + N1 + 6).Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()

        xlSheet.Range("A" & 13 + N1 + 7 & ":K" & 13 + N1 + 7).Select()
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()

        ' Under the title there is only a bottom border, which separates it from the carton line.
        xlSheet.Range("A10:K10").Select()
        myExcel.Selection.Borders(XlBordersIndex.xlDiagonalDown).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlDiagonalUp).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlEdgeLeft).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlEdgeTop).LineStyle = Constants.xlNone
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeBottom)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        myExcel.Selection.Borders(XlBordersIndex.xlEdgeRight).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlInsideVertical).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlInsideHorizontal).LineStyle = Constants.xlNone

        ' Thin borders on all edges and inner lines of the grid from the heads in row 12 to the
        ' TOTAL row, N1 + 15.
        xlSheet.Range("A12:K" & 13 + N1 + 2).Select()
        myExcel.Selection.Borders(XlBordersIndex.xlDiagonalDown).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlDiagonalUp).LineStyle = Constants.xlNone
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeLeft)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeTop)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeBottom)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeRight)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlInsideVertical)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlInsideHorizontal)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        myExcel.ActiveWindow.DisplayGridlines = False
        myExcel.Application.CutCopyMode = False
        ' PrintCommunication is turned off around each batch of PageSetup changes and back on
        ' afterwards, so Excel applies the batch at once instead of talking to the printer after
        ' every property.
        myExcel.Application.PrintCommunication = False

        With myExcel.ActiveSheet.PageSetup
            ' Rows 1 to 12 repeat at the top of each printed page.
            .PrintTitleRows = "$1:$12"
            .PrintTitleColumns = ""
        End With
        myExcel.Application.PrintCommunication = True
        myExcel.ActiveSheet.PageSetup.PrintArea = ""
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .RightMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .TopMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .HeaderMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .FooterMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .PrintHeadings = False
            .PrintGridlines = False
            .PrintQuality = 600
            .CenterHorizontally = False
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Constants.xlAutomatic
            .BlackAndWhite = False
            ' Zoom is False so that FitToPagesWide and FitToPagesTall take effect, scaling the
            ' whole sheet to one page.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = 1
            .OddAndEvenPagesHeaderFooter = False
            .DifferentFirstPageHeaderFooter = False
            .ScaleWithDocHeaderFooter = True
            .AlignMarginsHeaderFooter = True
            .EvenPage.LeftHeader.Text = ""
            .EvenPage.CenterHeader.Text = ""
            .EvenPage.RightHeader.Text = ""
            .EvenPage.LeftFooter.Text = ""
            .EvenPage.CenterFooter.Text = ""
            .EvenPage.RightFooter.Text = ""
            .FirstPage.LeftHeader.Text = ""
            .FirstPage.CenterHeader.Text = ""
            .FirstPage.RightHeader.Text = ""
            .FirstPage.LeftFooter.Text = ""
            .FirstPage.CenterFooter.Text = ""
            .FirstPage.RightFooter.Text = ""
        End With
        myExcel.Application.PrintCommunication = True
    End Sub
    ''' <summary>
    ''' Switches the view to the invoice list without reloading any data.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles INVO_bt.Click
        表單2_dgv.Visible = True
        表單3_dgv.Visible = False
    End Sub
    ''' <summary>
    ''' Switches the view to the sample-order lines without reloading any data.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 樣品單_bt.Click
        表單2_dgv.Visible = False
        表單3_dgv.Visible = True
    End Sub

#End Region
    ''' <summary>
    ''' Shows in JALRORIA's status label the sum of the selected 表單3 cells when the first selected
    ''' cell lies in columns 7 to 9, rounded with no decimals; for example 2.5 + 3.0 shows "合計 : 6".
    ''' </summary>
    Private Sub 表單3_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 表單3_dgv.MouseUp
        ' A single-cell selection clears the flag, so a fresh selection starts a new total.
        If 表單3_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If

        If 表單3_dgv.SelectedCells.Count > 0 Then
            ' Only the first entry of SelectedCells is checked; if its column is outside 7 to 9,
            ' the flag is set and 0 is shown until the selection is reduced to one cell.
            If 表單3_dgv.SelectedCells.Item(0).ColumnIndex >= 7 And 表單3_dgv.SelectedCells.Item(0).ColumnIndex <= 9 Then
                If 已超出 = False Then
                    Dim a = 0.0
                    For Q = 0 To 表單3_dgv.SelectedCells.Count - 1
                        ' Val of a cell whose value is empty reads as 0, so empty cells add
                        ' nothing to the total.
                        a = a + Val(表單3_dgv.Rows(表單3_dgv.SelectedCells(Q).RowIndex).Cells(表單3_dgv.SelectedCells(Q).ColumnIndex).Value)
                    Next
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(a, "#,##0")
                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If
    End Sub
End Class
