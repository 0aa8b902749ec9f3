' Lists shipment detail rows in a grid and shows pictures for whichever row is clicked. The filter
' handlers store query fragments in kkk1 to kkk6, and most of them then call Set_訂單清單, which
' refills the shared DataSet and lays out the columns by position. A row click copies the row's
' key values into the text boxes and the date picker. It then runs up to three picture lookups in
' turn and loads the inspection report image, which the rotate and flip buttons change in place. A
' mouse-up on the grid adds up the selected quantity cells.
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Public Class 量產出貨明細表

    ''' <summary>
    ''' A single DataSet kept for the form's lifetime; every reload clears it and refills table 0.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    ''' <summary>
    ''' Set when a multi-cell selection starts outside columns 7–8, and cleared only by a selection
    ''' of exactly one cell; while set, the total shows 0.
    ''' </summary>
    Private 已超出 As Boolean


    Private Sub Set_訂單清單()
        主表單_dgv.DataSource = Nothing
        ' Without Clear, Fill would add the new rows to the existing table, so rows from earlier
        ' filters would pile up.
        ds.Clear() '完整清除資料集
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25

        主表單_dgv.AllowUserToAddRows = False
        SQL_量產訂單管理系統.SQL_量產出貨明細表單()
        列印用SQL = SQL1
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)

        ' The connection is closed only after Fill has copied all rows into ds, so the grid needs
        ' no open connection.
        conn.Close()
        '單號
        主表單_dgv.Columns(0).Visible = False

        主表單_dgv.Columns(1).FillWeight = 155
        主表單_dgv.Columns(2).FillWeight = 60  '季節
        主表單_dgv.Columns(3).FillWeight = 120 '客戶編號
        主表單_dgv.Columns(4).FillWeight = 200 '客戶款號
        主表單_dgv.Columns(5).FillWeight = 130  '形體

        主表單_dgv.Columns(6).FillWeight = 60 'DIV
        主表單_dgv.Columns(7).FillWeight = 80 '數量
        主表單_dgv.Columns(8).FillWeight = 80 '出貨數
        主表單_dgv.Columns(9).FillWeight = 235 '型體


        主表單_dgv.Columns(10).Visible = False '實際離廠

        '工廠出貨日

        主表單_dgv.Columns(11).FillWeight = 80 '開完日期 
        主表單_dgv.Columns(12).FillWeight = 80 '輸送 
        主表單_dgv.Columns(13).FillWeight = 80 '工廠回復日
        主表單_dgv.Columns(14).FillWeight = 80 '船公司
        主表單_dgv.Columns(15).FillWeight = 90 '櫃號
        主表單_dgv.Columns(16).FillWeight = 90 '備註

        主表單_dgv.Columns(17).Visible = False
        主表單_dgv.Columns(18).Visible = False
        主表單_dgv.Columns(19).Visible = False

        主表單_dgv.Columns(7).DefaultCellStyle.Format = "#,##0" '數字格式 
        主表單_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '對齊
        主表單_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight '對齊
        主表單_dgv.Columns(8).DefaultCellStyle.Format = "#,##0" '數字格式
        主表單_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight '對齊
        主表單_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight '對齊

    End Sub

    ''' <summary>
    ''' Refills the season list from the lookup call, one item per row read from its SEASON field,
    ''' then closes the connection.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_量產訂單管理系統.SQL_季節清單1()
        季節_cb.Items.Clear()
        Do While dr.Read
            季節_cb.Items.Add(dr.Item("SEASON"))
        Loop
        conn.Close()
    End Sub
    ''' <summary>
    ''' Same pattern as the season list, using the 工廠 field.
    ''' </summary>
    Private Sub ComboBox5下拉表單資料載入()
        SQL_量產訂單管理系統.SQL_工廠控制表1()
        工廠_cb.Items.Clear()
        Do While dr.Read
            工廠_cb.Items.Add(dr.Item("工廠"))
        Loop
        conn.Close()
    End Sub

    Private Sub 量產出貨明細表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The parent window is maximized before this form is attached to it.
        JALRORIA.WindowState = FormWindowState.Maximized '最大化
        Me.MdiParent = JALRORIA '關聯母視窗

        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True '添加捲軸

        流水號_tb.Enabled = False
        明細是否建檔_ch.Enabled = False
        開啟訂單明細表_bt.Enabled = False

        ' The lookup lists are filled first, then the starting filter keeps only rows whose CXL is
        ' null or 0 before the first load.
        ComboBox1下拉表單資料載入()
        ComboBox5下拉表單資料載入()
        kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
        Set_訂單清單()

    End Sub

    Private Sub 主表單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick

        ' A click on a column header gives row index -1 and is ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        流水號_tb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString '1是流水號(欄位索引)
        資料流水號_tb.Text = 主表單_dgv.Item("資料流水號", e.RowIndex).Value.ToString
        明細是否建檔_ch.Checked = 主表單_dgv.Item(16, e.RowIndex).Value.ToString
        實際離場_dtp.Value = 主表單_dgv.Item("實際離廠日", e.RowIndex).Value

        ' The detail button is enabled only for rows whose detail flag is true.
        If 明細是否建檔_ch.Checked = False Then
            開啟訂單明細表_bt.Enabled = False
        Else
            開啟訂單明細表_bt.Enabled = True
        End If

        ''以下為圖片名稱抓路徑
        PictureBox1.Image = Nothing

        ' PA holds the row's 形體號 during the picture lookups below.
        PA = 主表單_dgv.Rows(e.RowIndex).Cells("形體號").Value  '開工號

        '---看鞋樣圖片---

        '圖片找量產引進圖片庫
        SQL_量產訂單管理系統.SQL_鞋型圖片資料庫一張圖片()
        ' The first Read only tests whether a row exists and uses it up, so the query is run again
        ' before the loop reads the images; when several rows come back, the last one's image is
        ' shown.
        If dr.Read Then
            PictureBox1.Image = Nothing
            SQL_量產訂單管理系統.SQL_鞋型圖片資料庫一張圖片()
            While dr.Read()
                ' Image.FromStream needs its stream to stay open for as long as the image is used,
                ' so mstream is not disposed here.
                Dim array As Byte() = New Byte(-1) {}
                array = CType(dr("圖片"), Byte())
                Dim mstream As New System.IO.MemoryStream(array)
                PictureBox1.Image = System.Drawing.Image.FromStream(mstream)

            End While
            conn.Close()

            '量產引進沒有找樣品引進
        Else
            PictureBox1.Image = Nothing

            '圖片找量產引進圖片庫

            SQL_量產訂單管理系統.SQL_鞋型圖片資料庫一張圖片()
            ' When nothing came back, the same lookup is issued once more before falling back to
            ' the sample picture lookup.
            If dr.Read Then
                PictureBox1.Image = Nothing
                SQL_量產訂單管理系統.SQL_鞋型圖片資料庫一張圖片()
                While dr.Read()
                    Dim array As Byte() = New Byte(-1) {}
                    array = CType(dr("圖片"), Byte())
                    Dim mstream As New System.IO.MemoryStream(array)
                    PictureBox1.Image = System.Drawing.Image.FromStream(mstream)

                End While
                conn.Close()

                '量產引進沒有找樣品引進
            Else
                PictureBox1.Image = Nothing
                ' The sample lookup gets the same 形體號 through PA8.
                PA8 = 主表單_dgv.Rows(e.RowIndex).Cells("形體號").Value

                SQL_樣品訂單管理.SQL_圖片()


                If dr.Read Then
                    PictureBox1.Image = Nothing

                    SQL_樣品訂單管理.SQL_圖片() '再執行一次 要不然上面dr.Read會刪除第一筆，讀取資料後第一筆就不見了

                    While dr.Read()
                        Dim array As Byte() = New Byte(-1) {}
                        array = CType(dr("圖片"), Byte())
                        Dim mstream As New System.IO.MemoryStream(array)
                        PictureBox1.Image = System.Drawing.Image.FromStream(mstream)
                    End While
                    conn.Close()
                Else
                    ' With no picture found anywhere, PictureBox1 stays empty and only the
                    ' connection is closed.
                    conn.Close() '關閉SQL
                End If
            End If
        End If


        ' Zoom scales the picture to fit the box while keeping its proportions.
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom '改全部顯示


        '以下為圖片名稱抓路徑

        If 主表單_dgv.Rows(e.RowIndex).Cells("驗報圖庫").Value.ToString <> "" Then
            ' PA1 and PA2 take the store name and picture name before the report query runs.
            PA1 = 主表單_dgv.Rows(e.RowIndex).Cells("驗報圖庫").Value.ToString '開工號
            PA2 = 主表單_dgv.Rows(e.RowIndex).Cells("驗貨報告圖片").Value.ToString '開工號
            SQL_量產訂單管理系統.SQL_驗貨報告()
            PictureBox2.Image = Nothing
            ' Each row read replaces the image, so the last row returned is the one shown.
            Do While dr.Read
                Dim array As Byte() = New Byte(-1) {}
                array = CType(dr("驗貨報告"), Byte())
                Dim mstream As New System.IO.MemoryStream(array)
                PictureBox2.Image = System.Drawing.Image.FromStream(mstream)

            Loop

            conn.Close()

            ' The two global values are written only in this branch, so a row with an empty 驗報圖庫
            ' leaves the previous row's values in place.
            PictureBox2.SizeMode = PictureBoxSizeMode.Zoom '改全部顯示
            全域變數.驗貨報告 = 主表單_dgv.Rows(e.RowIndex).Cells("驗貨報告圖片").Value.ToString
            全域變數.圖片庫 = 主表單_dgv.Rows(e.RowIndex).Cells("驗報圖庫").Value.ToString
        Else
            PictureBox2.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under a row when the next row has a different column 1 value,
    ''' which visually separates groups of rows that share the same value.
    ''' </summary>
    Private Sub 主表單_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 主表單_dgv.RowPostPaint

        Using pen As New Pen(Color.Blue, 2)
        ' The last row has no next row to compare with, so it gets no line.
        If e.RowIndex = 主表單_dgv.Rows.Count - 1 Then
            Exit Sub
        ElseIf 主表單_dgv.Item(1, e.RowIndex).Value.ToString = 主表單_dgv.Item(1, e.RowIndex + 1).Value.ToString Then
            Exit Sub
        Else
            ' The line starts after the row headers when they are shown and at the left edge
            ' otherwise.
            Dim startx As Integer = IIf(主表單_dgv.RowHeadersVisible, 主表單_dgv.RowHeadersWidth, 0)
            Dim starty = e.RowBounds.Top + e.RowBounds.Height - 1
            ' Subtracting the scroll offset keeps the line's end aligned with the visible right
            ' edge of the columns while the grid is scrolled sideways.
            Dim endx = startx + 主表單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表單_dgv.HorizontalScrollingOffset
            Dim endy = starty
            e.Graphics.DrawLine(pen, startx, starty, endx, endy)

        End If
        End Using
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click

        ' InputBox returns an empty string when cancelled, and the reload still runs.
        PA = InputBox("請輸入要查詢的資料", "")
        Set_訂單清單()

        '用查詢資料的變數
        PA = ""

    End Sub


    ''' <summary>
    ''' The detail form is opened only after a row has filled 流水號_tb, and PA is given that number
    ''' first.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles 開啟訂單明細表_bt.Click
        If 流水號_tb.Text = "" Then
            MsgBox("請先選擇訂單資料")
        Else

            PA = 流水號_tb.Text
            量產訂單明細表.MdiParent = JALRORIA
            量產訂單明細表.Show()
            量產訂單明細表.WindowState = FormWindowState.Maximized

        End If

    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles 驗貨報告大圖_bt.Click
        驗貨報告大圖.ShowDialog() '用鎖定視窗功能，後面視窗沒關閉前不能操作項目。
    End Sub

    ''' <summary>
    ''' RotateFlip changes the image object itself, so the turn stays until another row is clicked.
    ''' A 90° turn swaps width and height, so Zoom refits it, and four clicks bring back the
    ''' original orientation.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉_bt.Click
        If PictureBox2.Image Is Nothing Then Exit Sub
        PictureBox2.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        PictureBox2.Refresh()

        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' A 270° turn is the same as one 90° turn counter-clockwise.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 逆時鐘90度旋轉_bt.Click
        If PictureBox2.Image Is Nothing Then Exit Sub
        PictureBox2.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        PictureBox2.Refresh() '畫面清除 重新整理

        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' FlipX mirrors the image left to right; doing it twice restores the original.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 水平翻轉_bt.Click
        If PictureBox2.Image Is Nothing Then Exit Sub
        PictureBox2.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        PictureBox2.Refresh() '畫面清除 重新整理

        '鎖定比例
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' FlipY mirrors the image top to bottom.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 垂直翻轉_bt.Click
        If PictureBox2.Image Is Nothing Then Exit Sub
        PictureBox2.Image.RotateFlip(RotateFlipType.RotateNoneFlipY)
        PictureBox2.Refresh() '畫面清除 重新整理

        '鎖定比例
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Unlike the checkbox handlers, this handler reloads immediately; the season condition is
    ''' added only while its box is checked.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 季節_cb.SelectedIndexChanged
        If SEASON_ch.Checked = True Then
            ' Single quotes are doubled so the text stays inside the SQL literal; for example
            ' O'NEIL becomes O''NEIL. No wildcards are added, so LIKE matches the whole text.
            kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0) AND 貨款匯入出款明細表.年份季度 LIKE '" & Replace(季節_cb.Text, "'", "''") & "' "
            Set_訂單清單()
        Else
            kkk1 = "WHERE ((訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)) "
            Set_訂單清單()
        End If
    End Sub

    ''' <summary>
    ''' This handler only rebuilds kkk2; the order-type filter takes effect at the next reload
    ''' started by another control.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 訂單種類_cb.SelectedIndexChanged

        If DIV_ch.Checked = True Then
            kkk2 = "AND 訂單控制表.訂單種類 LIKE '" & Replace(訂單種類_cb.Text, "'", "''") & "' "

        Else
            kkk2 = ""
        End If


    End Sub

    ''' <summary>
    ''' The list reloads only while the factory box is checked; unchecking clears kkk3 without
    ''' reloading.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 工廠_cb.SelectedIndexChanged
        If FTY_ch.Checked = True Then
            kkk3 = " AND 訂單控制表.生產工廠 LIKE '" & Replace(工廠_cb.Text, "'", "''") & "' "
            Set_訂單清單()
        Else
            kkk3 = ""
        End If
    End Sub

    ''' <summary>
    ''' The checkbox handlers bound to Click only rebuild their fragment; nothing reloads until a
    ''' list, date or button handler calls Set_訂單清單.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles SEASON_ch.Click
        If SEASON_ch.Checked = True Then
            kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0) AND 貨款匯入出款明細表.年份季度 LIKE '" & Replace(季節_cb.Text, "'", "''") & "' "
        Else
            kkk1 = "WHERE ((訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)) "
        End If

    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles DIV_ch.Click
        If DIV_ch.Checked = True Then
            kkk2 = "AND 訂單控制表.訂單種類 LIKE '" & Replace(訂單種類_cb.Text, "'", "''") & "' "

        Else
            kkk2 = ""
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles FTY_ch.Click
        If FTY_ch.Checked = True Then
            kkk3 = " AND 訂單控制表.生產工廠 LIKE '" & Replace(工廠_cb.Text, "'", "''") & "' "

        Else
            kkk3 = ""

        End If
    End Sub

    ''' <summary>
    ''' Dates are written as yyyy/MM/dd text; BETWEEN includes both the start and the end day.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CUSTXF_ch.Click
        If CUSTXF_ch.Checked = True Then
            kkk4 = " AND 訂單控制表.客戶交期 BETWEEN '" & Format(開始1_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束1_dtp.Value, "yyyy/MM/dd") & "' "
        Else
            kkk4 = ""
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles FTYXF_ch.Click
        If FTYXF_ch.Checked = True Then
            kkk5 = " AND 訂單控制表.工廠回復交期 BETWEEN '" & Format(開始2_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束2_dtp.Value, "yyyy/MM/dd") & "' "
        Else
            kkk5 = ""
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles RLFXF_ch.Click
        If RLFXF_ch.Checked = True Then
            kkk6 = " AND 貨款匯入出款明細表.實際離廠日 BETWEEN '" & Format(開始3_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束3_dtp.Value, "yyyy/MM/dd") & "' "
        Else
            kkk6 = ""
        End If
    End Sub

    ''' <summary>
    ''' Each date picker reloads the list whenever it changes, whether or not its range box is
    ''' checked.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles 開始1_dtp.ValueChanged
        If CUSTXF_ch.Checked = True Then
            kkk4 = " AND 訂單控制表.客戶交期 BETWEEN '" & Format(開始1_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束1_dtp.Value, "yyyy/MM/dd") & "' "
            Set_訂單清單()
        Else
            ' When the box is unchecked this replaces kkk1 with the CXL-only filter unless the
            ' season box is checked, and leaves kkk4 as it was before reloading.
            If SEASON_ch.Checked = False Then kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
            Set_訂單清單()
        End If
    End Sub

    ''' <summary>
    ''' The end picker rebuilds the same kkk4 range from both pickers, so either picker can change
    ''' first.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles 結束1_dtp.ValueChanged
        If CUSTXF_ch.Checked = True Then
            kkk4 = " AND 訂單控制表.客戶交期 BETWEEN '" & Format(開始1_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束1_dtp.Value, "yyyy/MM/dd") & "' "
            Set_訂單清單()
        Else
            If SEASON_ch.Checked = False Then kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
            Set_訂單清單()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the factory-reply date range in kkk5.
    ''' </summary>
    Private Sub DateTimePicker3_ValueChanged(sender As Object, e As EventArgs) Handles 開始2_dtp.ValueChanged
        If FTYXF_ch.Checked = True Then
            kkk5 = " AND 訂單控制表.工廠回復交期 BETWEEN '" & Format(開始2_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束2_dtp.Value, "yyyy/MM/dd") & "' "
            Set_訂單清單()
        Else
            If SEASON_ch.Checked = False Then kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
            Set_訂單清單()
        End If
    End Sub

    Private Sub DateTimePicker4_ValueChanged(sender As Object, e As EventArgs) Handles 結束2_dtp.ValueChanged
        If FTYXF_ch.Checked = True Then
            kkk5 = " AND 訂單控制表.工廠回復交期 BETWEEN '" & Format(開始2_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束2_dtp.Value, "yyyy/MM/dd") & "' "
            Set_訂單清單()
        Else
            If SEASON_ch.Checked = False Then kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
            Set_訂單清單()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the actual leave-factory date range in kkk6.
    ''' </summary>
    Private Sub DateTimePicker5_ValueChanged(sender As Object, e As EventArgs) Handles 開始3_dtp.ValueChanged
        If RLFXF_ch.Checked = True Then
            kkk6 = " AND 貨款匯入出款明細表.實際離廠日 BETWEEN '" & Format(開始3_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束3_dtp.Value, "yyyy/MM/dd") & "' "
            Set_訂單清單()
        Else
            If SEASON_ch.Checked = False Then kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
            Set_訂單清單()
        End If
    End Sub

    Private Sub DateTimePicker6_ValueChanged(sender As Object, e As EventArgs) Handles 結束3_dtp.ValueChanged
        If RLFXF_ch.Checked = True Then
            kkk6 = " AND 貨款匯入出款明細表.實際離廠日 BETWEEN '" & Format(開始3_dtp.Value, "yyyy/MM/dd") & "' AND '" & Format(結束3_dtp.Value, "yyyy/MM/dd") & "' "
            Set_訂單清單()
        Else
            If SEASON_ch.Checked = False Then kkk1 = "WHERE (訂單控制表.CXL IS NULL or 訂單控制表.CXL = 0)"
            Set_訂單清單()
        End If
    End Sub

    ''' <summary>
    ''' Shows only a message; nothing is exported.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 列印成EXCEL_bt.Click
        MsgBox("下次開發。")
    End Sub

    ''' <summary>
    ''' The two update calls run in this order, each followed by closing the connection, and then
    ''' the list is reloaded so the new date shows.
    ''' </summary>
    Private Sub 實際離場日修改_bt_Click(sender As Object, e As EventArgs) Handles 實際離場日修改_bt.Click

        SQL_量產訂單管理系統.SQL_更改訂單控制表4() '更改
        conn.Close()

        SQL_量產訂單管理系統.SQL_貨款匯入出款明細表() '更改

        conn.Close()

        '用查詢資料的變數
        PA = ""

        Set_訂單清單()
    End Sub

    Private Sub 主表單_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 主表單_dgv.MouseUp
        ' A single-cell selection starts a new selection, so it clears the flag.
        If 主表單_dgv.SelectedCells.Count = 1 Then

            已超出 = False
        End If

        If 主表單_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column is checked, so other selected cells are added
            ' in whatever columns they are. Example: cells in column 7 holding 100, 250 and 1000
            ' give 1,350; Val turns blank or non-numeric text into 0.
            If 主表單_dgv.SelectedCells(0).ColumnIndex >= 7 And 主表單_dgv.SelectedCells(0).ColumnIndex <= 8 Then
                If 已超出 = False Then
                    Dim q As Double

                    For i As Integer = 0 To 主表單_dgv.SelectedCells.Count - 1
                        q = q + Val(主表單_dgv.Rows(主表單_dgv.SelectedCells(i).RowIndex).Cells(主表單_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next
                    加總_tb.Text = Format(q, "#,##0")
                    ' The same total is also shown in the parent window's status bar.
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(q, "#,##0")
                Else
                    加總_tb.Text = Format(0, "#,##0")
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                加總_tb.Text = Format(0, "#,##0")
                ' A selection that starts outside columns 7–8 shows 0 in both places and sets the
                ' flag.
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If
    End Sub
End Class
