' Loads one order's header fields and two grids from the database, using objects the form shares
' with the SQL_量產訂單管理系統 module: a reader dr, an adapter da, a connection conn, and the DataSets ds
' and ds2. Each method calls a SQL_ routine first, then reads dr or fills from da, then closes
' conn. Because of that, the SQL_ call must always come before any reading from dr or da.
Imports System.Data.SqlClient

Partial Public Class 量產訂單明細表
    Inherits System.Windows.Forms.Form

    Private Sub 基本資料載入()
        ' This call must run before dr.Read, because the reader is used right after it.
        SQL_量產訂單管理系統.SQL_基本資料載入()
        ' Only the first row is used. With no row, all the boxes are blanked.
        If dr.Read Then
            Number_tb.Text = dr.Item("客戶訂單號").ToString
            Vendor_tb.Text = dr.Item("供應商資料").ToString
            備註_tb.Text = dr.Item("供應商地址").ToString
            工廠_tb.Text = dr.Item("生產工廠").ToString
            ' Val turns the quantity text into a number before it is grouped, so "12500" shows as
            ' "12,500".
            TotalNumber_tb.Text = Format(Val(dr.Item("訂單數量").ToString), "#,##0")
        Else
            Number_tb.Text = ""
            Vendor_tb.Text = ""
            備註_tb.Text = ""
            工廠_tb.Text = ""
            TotalNumber_tb.Text = ""
        End If
        ' The connection is closed after both branches, so it is released whether or not a row was
        ' read.
        conn.Close()
    End Sub

    ''' <summary>
    ''' The grid is unbound and ds cleared first, so Fill does not add the new rows to the old
    ''' table. The column setup below uses fixed positions 0 to 27, so the query must return at
    ''' least 28 columns in that order.
    ''' </summary>
    Private Sub Set_訂單清單()
        表單3_dgv.DataSource = Nothing : ds.Clear()
        表單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單3_dgv.ColumnHeadersHeight = 25
        表單3_dgv.AllowUserToAddRows = False
        SQL_量產訂單管理系統.SQL_訂單清單()
        ' Fill runs after SQL_訂單清單 has prepared da for the order list query.
        da.Fill(ds)
        表單3_dgv.DataSource = ds.Tables(0)
        ' Columns are configured only after binding, because binding is what creates them.
        ' FillWeight values are relative widths, and they take effect only when the grid sizes its
        ' columns in Fill mode.
        conn.Close()
        表單3_dgv.Columns(0).Visible = False
        表單3_dgv.Columns(1).Visible = False
        表單3_dgv.Columns(2).FillWeight = 120
        表單3_dgv.Columns(3).FillWeight = 150
        表單3_dgv.Columns(4).FillWeight = 100
        表單3_dgv.Columns(5).FillWeight = 70
        表單3_dgv.Columns(6).FillWeight = 40
        表單3_dgv.Columns(7).FillWeight = 40
        表單3_dgv.Columns(8).FillWeight = 40
        表單3_dgv.Columns(9).FillWeight = 40
        表單3_dgv.Columns(10).FillWeight = 40
        表單3_dgv.Columns(11).FillWeight = 40
        表單3_dgv.Columns(12).FillWeight = 40
        表單3_dgv.Columns(13).FillWeight = 40
        表單3_dgv.Columns(14).FillWeight = 40
        表單3_dgv.Columns(15).FillWeight = 40
        表單3_dgv.Columns(16).FillWeight = 40
        表單3_dgv.Columns(17).FillWeight = 40
        表單3_dgv.Columns(18).FillWeight = 40
        表單3_dgv.Columns(19).FillWeight = 40
        表單3_dgv.Columns(20).FillWeight = 40
        表單3_dgv.Columns(21).FillWeight = 40
        表單3_dgv.Columns(22).FillWeight = 40
        表單3_dgv.Columns(23).FillWeight = 40
        表單3_dgv.Columns(24).FillWeight = 40
        表單3_dgv.Columns(25).FillWeight = 40
        表單3_dgv.Columns(26).FillWeight = 60
        表單3_dgv.Columns(27).Visible = False

        表單3_dgv.Columns(7).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(9).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(10).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(11).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(12).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(13).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(14).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(15).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(16).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(17).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(18).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(19).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(20).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(21).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(22).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(23).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(24).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(25).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(26).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.Columns(6).DefaultCellStyle.Format = "#,##0"
        表單3_dgv.EditMode = DataGridViewEditMode.EditOnEnter

    End Sub

    ''' <summary>
    ''' Follows the same steps as Set_訂單清單, but for the attachment grid. It uses its own DataSet,
    ''' ds2, so clearing one grid's data does not empty the other's.
    ''' </summary>
    Private Sub Set_清單2()
        表單1_dgv.DataSource = Nothing : ds2.Clear()
        表單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單1_dgv.ColumnHeadersHeight = 25
        表單1_dgv.AllowUserToAddRows = False
        SQL_量產訂單管理系統.SQL_訂單附件資料()
        ' ds2 was cleared above, so this Fill replaces the earlier rows instead of adding to them.
        da.Fill(ds2)
        表單1_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        表單1_dgv.Columns(0).FillWeight = 120
        表單1_dgv.Columns(1).FillWeight = 45

    End Sub
End Class
