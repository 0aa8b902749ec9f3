' Loads sample order data from the database into two grids and lays out their columns. Set_清單
' calls SQL_樣品訂單管理.SQL_樣品單, fills ds through the shared adapter da, binds the main grid and then
' lets Set_grid size it. Set_清單1 does the same for the detail grid with ds1, copying the SO and
' version text into 列印用SQL and 列印用SQL2 before its query call. Both close the shared conn after
' filling.
Partial Public Class 樣品單控制表
    Inherits System.Windows.Forms.Form

    Private Sub Set_清單()
        樣品單_dgv.DataSource = Nothing
        ' Fill adds rows to tables that already exist, so clearing first keeps a reload from
        ' duplicating rows.
        ds.Clear()

        樣品單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        樣品單_dgv.ColumnHeadersHeight = 25
        樣品單_dgv.AllowUserToAddRows = False
        樣品單_dgv.RowTemplate.Height = 50

        SQL_樣品訂單管理.SQL_樣品單()
        da.Fill(ds)
        樣品單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        ' Must run after binding, because Set_grid addresses the bound columns by position and
        ' needs at least 19 of them.
        Set_grid()
    End Sub
    Private Sub Set_grid()

        Dim dgv_height As Integer = 樣品單_dgv.Size.Height

        ' Unchecked, the visible widths are 55+65+125+80+80 plus 45 for column 12, 450 in a
        ' 475-wide grid. Checked, they are 635 in 660. The height stays as it was.
        If 清單伸展_ch.Checked = False Then
            樣品單_dgv.Size = New Size(475, dgv_height)
            樣品單_dgv.Columns(0).Width = 55
            樣品單_dgv.Columns(1).Width = 65
            樣品單_dgv.Columns(2).Width = 125
            樣品單_dgv.Columns(3).Width = 80
            樣品單_dgv.Columns(4).Width = 80
        Else
            樣品單_dgv.Size = New Size(660, dgv_height)
            樣品單_dgv.Columns(0).Width = 55
            樣品單_dgv.Columns(1).Width = 65
            樣品單_dgv.Columns(2).Width = 170
            樣品單_dgv.Columns(3).Width = 150
            樣品單_dgv.Columns(4).Width = 150
        End If
        樣品單_dgv.Columns(5).Visible = False
        樣品單_dgv.Columns(6).Visible = False
        樣品單_dgv.Columns(7).Visible = False
        樣品單_dgv.Columns(8).Visible = False
        樣品單_dgv.Columns(9).Visible = False
        樣品單_dgv.Columns(10).Visible = False
        樣品單_dgv.Columns(11).Visible = False
        樣品單_dgv.Columns(12).Width = 45
        樣品單_dgv.Columns(13).Visible = False
        樣品單_dgv.Columns(14).Visible = False
        樣品單_dgv.Columns(15).Visible = False
        樣品單_dgv.Columns(16).Visible = False
        樣品單_dgv.Columns(17).Visible = False
        樣品單_dgv.Columns(18).Visible = False

    End Sub
    Private Sub Set_清單1()

        明細2_dgv.DataSource = Nothing
        ds1.Clear()

        明細2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細2_dgv.ColumnHeadersHeight = 25
        明細2_dgv.AllowUserToAddRows = False

        列印用SQL = SO_tb.Text
        列印用SQL2 = 版次_tb.Text
        SQL_樣品訂單管理.SQL_樣品清單()
        da.Fill(ds1)
        明細2_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        ' The column settings below use positions 0 to 9, so the result needs at least ten
        ' columns.
        Set_DGV2下拉式清單1()


        明細2_dgv.Columns(0).FillWeight = 40
        明細2_dgv.Columns(1).Visible = False
        明細2_dgv.Columns(2).FillWeight = 160
        明細2_dgv.Columns(3).FillWeight = 73
        明細2_dgv.Columns(4).FillWeight = 73
        明細2_dgv.Columns(5).FillWeight = 50
        明細2_dgv.Columns(6).FillWeight = 45
        明細2_dgv.Columns(7).FillWeight = 45
        明細2_dgv.Columns(8).Visible = False
        明細2_dgv.Columns(9).Visible = False

        明細2_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.0"
        明細2_dgv.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub

End Class
