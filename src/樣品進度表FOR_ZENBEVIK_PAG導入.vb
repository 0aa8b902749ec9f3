''' <summary>
''' Shows a sample progress grid for a chosen season and customer as a maximized MDI child form. On
''' load it fills both combo boxes from data readers. Once both have text, changing either one or
''' clicking reload refills the grid through the shared da and conn. Rows are grouped by adjacent
''' equal values in column 4, which both the 序號 numbering and the blue separator line use.
''' </summary>
Public Class 樣品進度表FOR_ZENBEVIK_PAG導入
    Dim ds As New DataSet
    Private N1 As Integer = 0
    Private Sub Set_清單()
        主表單_dgv.DataSource = Nothing
        ' Unbinding and clearing first keeps Fill from adding the new rows onto the previous
        ' result.
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False

        SQL_樣品訂單管理.SQL_樣品進度控制表METOO專用()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        Set_grid()
    End Sub
    Private Sub Set_grid()
        主表單_dgv.Columns(0).Width = 40    'DISENO#
        主表單_dgv.Columns(1).Visible = False
        主表單_dgv.Columns(2).Visible = False
        主表單_dgv.Columns(3).Visible = False
        主表單_dgv.Columns(4).Width = 150   'MODELO
        主表單_dgv.Columns(5).Width = 80    'COLOR
        主表單_dgv.Columns(6).Width = 70   'TAMANO
        主表單_dgv.Columns(7).Width = 320
        主表單_dgv.Columns(8).Width = 320

        主表單_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' Group counter: adjacent rows with the same column 4 value share a number, e.g. A, A, B
        ' gives 1, 1, 2; an empty grid skips the loop.
        N1 = 1

        For i = 0 To 主表單_dgv.Rows.Count - 1
            ' The last row has no next row to compare with, so it takes the current number and the
            ' loop ends before i + 1 goes out of range.
            If i = 主表單_dgv.Rows.Count - 1 Then
                主表單_dgv.Rows(i).Cells("序號").Value = N1.ToString
                Exit For
            End If

            If 主表單_dgv.Item(4, i).Value.ToString <> 主表單_dgv.Item(4, i + 1).Value.ToString Then
                主表單_dgv.Rows(i).Cells("序號").Value = N1.ToString
                N1 += 1
            Else
                主表單_dgv.Rows(i).Cells("序號").Value = N1.ToString
            End If
        Next
    End Sub
    Private Sub ComboBox7下拉表單資料載入()
        SQL_季節清單()
        ' Cleared before adding so that loading again does not duplicate seasons.
        SEASON_cb.Items.Clear()
        While dr.Read()
            SEASON_cb.Items.Add(dr("SEASON"))
        End While
        conn.Close()
    End Sub

    Private Sub ComboBox2下拉表單資料載入()
        SQL_客戶簡稱()
        CUST_cb.Items.Clear()
        While dr.Read()
            CUST_cb.Items.Add(dr("客戶簡稱"))
        End While
        conn.Close()
    End Sub

    Private Sub 樣品進度表FOR_ZENBEVIK_PAG導入_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        ComboBox7下拉表單資料載入()
        ComboBox2下拉表單資料載入()
    End Sub

    Private Sub DataGridView1_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 主表單_dgv.RowPostPaint
        Using myPen As New Pen(Color.Blue, 2)

        ' 最後1列|❤️不畫線
        If e.RowIndex = 主表單_dgv.Rows.Count - 1 Then
            Return
        End If
        ' A line is drawn only where column 4 differs from the next row, marking the end of each
        ' group.
        If 主表單_dgv.Item(4, e.RowIndex).Value.ToString <> 主表單_dgv.Item(4, e.RowIndex + 1).Value.ToString Then
            Dim leftX As Integer = IIf(主表單_dgv.RowHeadersVisible, 主表單_dgv.RowHeadersWidth, 0)
            Dim rightY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' The right end adds the width of the visible columns and subtracts the horizontal
            ' scroll offset so the line follows scrolling; rightY is the row's bottom pixel.
            Dim rightX As Integer = leftX + 主表單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 主表單_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(myPen, leftX, rightY, rightX, rightY)
        End If
        End Using
    End Sub

    Private Sub ComboBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SEASON_cb.SelectedIndexChanged
        ' Both boxes need text before the grid is loaded.
        If SEASON_cb.Text = "" Or CUST_cb.Text = "" Then Exit Sub
        Set_清單()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CUST_cb.SelectedIndexChanged
        If SEASON_cb.Text = "" Or CUST_cb.Text = "" Then Exit Sub
        Set_清單()
    End Sub

    Private Sub 重新讀取_bt_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        If SEASON_cb.Text = "" Or CUST_cb.Text = "" Then Exit Sub
        Set_清單()
    End Sub
End Class
