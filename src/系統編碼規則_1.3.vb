' Reloads the customer and brand grids: each loader unbinds its grid, empties its dataset, calls a
' query routine, then fills through the shared da and binds the first table.
Partial Public Class 系統編碼規則_1
    Inherits System.Windows.Forms.Form

    Private Sub Set_客戶清單()
        客戶_dgv.DataSource = Nothing
        ' Emptying the dataset first keeps a reload from piling new rows onto those from an
        ' earlier load.
        ds11.Clear()
        客戶_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        客戶_dgv.ColumnHeadersHeight = 25
        客戶_dgv.AllowUserToAddRows = False
        SQL_基本資料管理.SQL_客戶清單()
        da.Fill(ds11)
        客戶_dgv.DataSource = ds11.Tables(0)
        ' The grid reads the in-memory table, so the connection can close once filling ends.
        conn.Close()

        客戶_dgv.Columns(0).FillWeight = 100

    End Sub

    Private Sub Set_品牌清單()
        品牌_dgv.DataSource = Nothing
        ds12.Clear()
        品牌_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        品牌_dgv.ColumnHeadersHeight = 25
        品牌_dgv.AllowUserToAddRows = False
        SQL_基本資料管理.SQL_品牌清單()
        da.Fill(ds12)
        品牌_dgv.DataSource = ds12.Tables(0)
        conn.Close()

        品牌_dgv.Columns(0).FillWeight = 100

    End Sub

End Class
