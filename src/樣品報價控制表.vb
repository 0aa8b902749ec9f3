''' <summary>
''' Manages sample quotes. It lists sample-order lines, hiding already quoted ones unless 含已報價_ch is
''' checked, and shows a chosen line's parts and its style picture. From a line it creates a quote
''' row and marks the line quoted; it also edits, deletes and prints quotes. Values reach the
''' SQL_成本管理系統 routines through the shared PA variables and 條件變更, and each call is followed by
''' conn.Close. ds, ds1 and ds2 back the sample, quote and part grids and are cleared before each
''' refill. 樣品流水號 is set by a sample-row click and cleared when a quote row is clicked or created;
''' 搜尋字 filters until 返回_bt clears it.
''' </summary>
Public Class 樣品報價控制表
    ReadOnly ds As New DataSet, ds1 As New DataSet, ds2 As New DataSet
    Dim 樣品流水號 As String = ""
    Dim 搜尋字 As String = ""

    ''' <summary>Sample-order list: unmarked 已報價 is set to 0 first; unless include-quoted is checked, only unquoted sample lines are listed.</summary>
    Private Sub Set_樣品清單()
        SQL_成本管理系統.SQL_修改樣品訂單清單2()
        conn.Close()
        條件變更 = If(含已報價_ch.Checked, "", "WHERE (樣品訂單清單.已報價 = 0)")
        樣品清單_dgv.DataSource = Nothing
        ds.Clear()
        樣品清單_dgv.AllowUserToAddRows = False
        ' 條件變更 is set just before this query, so it reflects the checkbox; an empty string adds no
        ' WHERE clause.
        SQL_成本管理系統.SQL_樣品報價控制表單1()
        da.Fill(ds)
        樣品清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        樣品清單_dgv.Columns("流水號").Visible = False
    End Sub

    ''' <summary>Quote list: the search text goes into PA for SQL_樣品報價控制表單2 to filter; only the quote fields are editable.</summary>
    Private Sub Set_報價清單()
        報價清單_dgv.DataSource = Nothing
        ds1.Clear()
        報價清單_dgv.AllowUserToAddRows = False
        ' PA is set right before the query and stays set afterwards.
        PA = 搜尋字
        SQL_成本管理系統.SQL_樣品報價控制表單2()
        da.Fill(ds1)
        報價清單_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        ' Every column outside these six is locked.
        For Each 欄 As DataGridViewColumn In 報價清單_dgv.Columns
            欄.ReadOnly = Not {"MATERIALS", "MATERIAL_CLASS", "OUTSOLE", "INSOLE", "FC", "REMARK"}.Contains(欄.Name)
        Next
    End Sub

    ''' <summary>Parts of the chosen sample line; parts starting with A make up MATERIALS, those starting with E make up OUTSOLE.</summary>
    Private Sub Set_部件清單()
        部件清單_dgv.DataSource = Nothing
        ds2.Clear()
        部件清單_dgv.AllowUserToAddRows = False
        SQL_成本管理系統.SQL_樣品報價控制表單3()
        da.Fill(ds2)
        部件清單_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        Dim 鞋面 As New List(Of String), 大底 As New List(Of String)
        ' Text is built from ds2's rows. A part beginning with "A" goes to Materials and every
        ' other part to Outsole; Trim drops the space when the color is empty.
        For Each 列 As DataRow In ds2.Tables(0).Rows
            Dim 說明 = Trim(列("材料名稱").ToString & " " & 列("顏色").ToString)
            If 列("部件").ToString.StartsWith("A") Then 鞋面.Add(說明) Else 大底.Add(說明)
        Next
        Materials_tb.Text = String.Join(vbCrLf, 鞋面)
        Outsole_tb.Text = String.Join(vbCrLf, 大底)
    End Sub

    Private Sub 顯示圖片()
        PictureBox1.Image = Nothing
        ' Each row replaces the image, so the last row's picture is shown.
        Do While dr.Read
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(CType(dr("圖片"), Byte())))
        Loop
        conn.Close()
    End Sub

    Private Sub 樣品報價控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Set_樣品清單()
        Set_報價清單()
    End Sub

    Private Sub 含已報價_ch_CheckedChanged(sender As Object, e As EventArgs) Handles 含已報價_ch.CheckedChanged
        Set_樣品清單()
    End Sub

    ''' <summary>
    ''' The sample grid uses Chinese column names, while the quote grid uses English ones for the
    ''' same boxes.
    ''' </summary>
    Private Sub 樣品清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 樣品清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 = 樣品清單_dgv.Rows(e.RowIndex)
        SO_tb.Text = 列.Cells("SO").Value.ToString
        版次_tb.Text = 列.Cells("版次").Value.ToString
        項次_tb.Text = 列.Cells("項次").Value.ToString
        SEASON_tb.Text = 列.Cells("季節").Value.ToString
        CUST_tb.Text = 列.Cells("客戶").Value.ToString
        FACTORY_tb.Text = 列.Cells("工廠").Value.ToString
        STYLE_tb.Text = 列.Cells("型體號碼").Value.ToString
        STYLENAME_tb.Text = 列.Cells("型體名稱").Value.ToString
        COLOR_tb.Text = 列.Cells("顏色").Value.ToString
        樣品流水號 = 列.Cells("流水號").Value.ToString
        Set_部件清單()
        ' Customer, style number and style name go into PA to PA2 for the picture lookup.
        PA = CUST_tb.Text : PA1 = STYLE_tb.Text : PA2 = STYLENAME_tb.Text
        SQL_成本管理系統.SQL_最後一張鞋型圖片資料庫()
        顯示圖片()
    End Sub

    Private Sub 報價清單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 報價清單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 = 報價清單_dgv.Rows(e.RowIndex)
        SO_tb.Text = 列.Cells("SO").Value.ToString
        版次_tb.Text = 列.Cells("版次").Value.ToString
        項次_tb.Text = 列.Cells("項次").Value.ToString
        SEASON_tb.Text = 列.Cells("SEASON").Value.ToString
        CUST_tb.Text = 列.Cells("CUST").Value.ToString
        FACTORY_tb.Text = 列.Cells("FCTY").Value.ToString
        STYLE_tb.Text = 列.Cells("STYLE").Value.ToString
        STYLENAME_tb.Text = 列.Cells("STYLENAME").Value.ToString
        COLOR_tb.Text = 列.Cells("COLOR").Value.ToString
        Materials_tb.Text = 列.Cells("MATERIALS").Value.ToString
        Outsole_tb.Text = 列.Cells("OUTSOLE").Value.ToString
        樣品流水號 = ""
        ' 樣品流水號 was just cleared, so 新增_bt refuses until a sample row is chosen again.
        PA = CUST_tb.Text : PA1 = STYLE_tb.Text : PA2 = STYLENAME_tb.Text
        SQL_成本管理系統.SQL_最後一張鞋型圖片資料庫1()
        顯示圖片()
    End Sub

    ''' <summary>Creates a quote: adds a sample unit price and marks that sample line as quoted.</summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 樣品流水號 = "" Then
            MsgBox("請先從樣品單清單選擇一筆樣品")
            Exit Sub
        End If
        ' The check runs against the loaded ds, so it sees only rows currently listed; quotes are
        ' doubled for the filter expression.
        If ds.Tables(0).Select("流水號 = '" & 樣品流水號.Replace("'", "''") & "' AND 已建立報價 = True").Length > 0 Then
            MsgBox("此樣品已建立報價")
            Exit Sub
        End If
        ' The quote is inserted before the sample line is marked, and PA carries that line's
        ' serial to the marking call.
        SQL_成本管理系統.SQL_新增樣品單價控制表()
        conn.Close()
        PA = 樣品流水號
        SQL_成本管理系統.SQL_更改樣品訂單清單()
        conn.Close()
        樣品流水號 = ""
        Set_樣品清單()
        Set_報價清單()
        MsgBox("報價建立完成")
    End Sub

    ''' <summary>Writes the quote fields of every row of the quote list back to 樣品單價控制表.</summary>
    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        報價清單_dgv.EndEdit()
        ' Every row is written, changed or not; SO, 版次 and 項次 in PA6 to PA8 pick the record.
        For Each 列 As DataGridViewRow In 報價清單_dgv.Rows
            PA = 列.Cells("MATERIAL_CLASS").Value.ToString
            PA1 = 列.Cells("INSOLE").Value.ToString
            PA2 = 列.Cells("FC").Value.ToString
            PA3 = 列.Cells("REMARK").Value.ToString
            PA4 = 列.Cells("MATERIALS").Value.ToString
            PA5 = 列.Cells("OUTSOLE").Value.ToString
            PA6 = 列.Cells("SO").Value.ToString
            PA7 = 列.Cells("版次").Value.ToString
            PA8 = 列.Cells("項次").Value.ToString
            SQL_成本管理系統.SQL_修改樣品單價控制表()
            conn.Close()
        Next
        Set_報價清單()
        MsgBox("修改完成")
    End Sub

    ''' <summary>Deletes the chosen quote and clears the quoted mark of that sample line.</summary>
    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If SO_tb.Text = "" Then
            MsgBox("請先從報價清單選擇一筆報價")
            Exit Sub
        End If
        If MsgBox("確定要刪除該筆報價?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' The quote is deleted first, then the sample list is reset; the boxes are cleared
        ' afterwards.
        SQL_成本管理系統.SQL_刪除樣品單價控制表()
        conn.Close()
        SQL_成本管理系統.SQL_更改樣品訂單清單2()
        conn.Close()
        For Each 欄 In {SO_tb, 版次_tb, 項次_tb, SEASON_tb, CUST_tb, FACTORY_tb, STYLE_tb, STYLENAME_tb, COLOR_tb, Materials_tb, Outsole_tb}
            欄.Text = ""
        Next
        Set_樣品清單()
        Set_報價清單()
        MsgBox("刪除完成")
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        搜尋字 = InputBox("請輸入要查詢的關鍵字", "")
        Set_報價清單()
    End Sub

    Private Sub 返回_bt_Click(sender As Object, e As EventArgs) Handles 返回_bt.Click
        搜尋字 = ""
        Set_報價清單()
    End Sub

    ''' <summary>Prints the selected quotes: the conditions stay as parameters on the shared cmd for 列印_樣品報價單 to run 列印用SQL.</summary>
    Private Sub 列印_bt_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        ' Selected cells are reduced to distinct rows in grid order, so selecting several cells of
        ' one row prints it once.
        Dim 列們 = 報價清單_dgv.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.OwningRow).Distinct.OrderBy(Function(r) r.Index).ToList
        If 列們.Count = 0 Then
            MsgBox("請先選擇要列印的報價")
            Exit Sub
        End If
        cmd.Parameters.Clear()
        Dim 條件 As New List(Of String)
        For Each 列 In 列們
            ' Numbering continues from the current count. The first row uses @P1 to @P3 and the
            ' second @P4 to @P6, joined with OR.
            Dim n = cmd.Parameters.Count
            條件.Add($"(SO = @P{n + 1} AND 版次 = @P{n + 2} AND 項次 = @P{n + 3})")
            cmd.Parameters.AddWithValue("@P" & (n + 1), 列.Cells("SO").Value.ToString)
            cmd.Parameters.AddWithValue("@P" & (n + 2), 列.Cells("版次").Value.ToString)
            cmd.Parameters.AddWithValue("@P" & (n + 3), 列.Cells("項次").Value.ToString)
        Next
        列印用SQL = "SELECT SEASON, CUST, FCTY, STYLE, STYLENAME, COLOR, SO, 版次, 項次, MATERIALS, MATERIAL_CLASS, OUTSOLE, INSOLE, FC, REMARK FROM 樣品單價控制表 WHERE " &
                    String.Join(" OR ", 條件) & " ORDER BY SO DESC, 版次, 項次"
        列印_樣品報價單.ShowDialog()
        ' ShowDialog blocks, so the parameters and 列印用SQL are cleared only after the print form
        ' closes.
        cmd.Parameters.Clear()
        列印用SQL = ""
    End Sub
End Class
