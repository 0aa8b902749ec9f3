' Loads query results into 季節客戶_dgv through the shared da and conn, then sets fill weights on its
' first two columns.
Imports System.Data.SqlClient

Partial Public Class 樣品進度表
    Inherits System.Windows.Forms.Form

    Private ReadOnly ds8 As New DataSet ' 設定資料集
    ' ***************************************************************************** 產生清單
    Private Sub Set_清單8()
        季節客戶_dgv.DataSource = Nothing ' 季節客戶_dgv等於nothing 空白
        ' Emptying ds8 before Fill keeps rows from an earlier load from piling up in the table.
        ds8.Clear() ' 資料集清空
        季節客戶_dgv.ColumnHeadersHeightSizeMode =
            DataGridViewColumnHeadersHeightSizeMode.EnableResizing ' 欄位標題高度可調
        季節客戶_dgv.ColumnHeadersHeight = 25 ' 高度25
        季節客戶_dgv.AllowUserToAddRows = False ' 無加入數據
        ' Runs before da.Fill, which reads through da.
        SQL_樣品訂單管理.SQL_樣品訂單控制表()
        da.Fill(ds8) ' da資料填入
        季節客戶_dgv.DataSource = ds8.Tables(0) ' 季節客戶_dgv等於ds8.數據
        conn.Close() ' 關閉資料庫連接
        ' Must run after binding, because columns 0 and 1 exist only once the table has at least
        ' two columns.
        Set_grid8() ' 設定欄位寬度
    End Sub

    ' ***************************************************************************** 欄位設定
    Private Sub Set_grid8()
        季節客戶_dgv.Columns(0).FillWeight = 120 ' 欄位寬度
        季節客戶_dgv.Columns(1).FillWeight = 240 ' 欄位寬度
    End Sub

End Class
