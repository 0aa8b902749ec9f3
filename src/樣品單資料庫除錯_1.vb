' Lists sample-order records in a grid for debugging and lets the user delete a chosen record. On
' load, Set_清單 runs the SQL_除錯清單 helper, fills a DataSet through the shared da and binds its first
' table. Clicking a row copies its first two cells into the text boxes and into PA and PA1. The
' delete button checks for a selection, confirms with the user, runs the delete helper, closes dr
' and conn, and then reloads the list.
Imports System.Data.SqlClient

Public Class 樣品單資料庫除錯_1
    Private Sub Set_清單()
        Dim ds As New DataSet


        除錯_dgv.DataSource = Nothing
        ' Detaching and clearing first prevents rows from an earlier load from stacking onto the
        ' new result.
        ds.Clear()
        除錯_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        除錯_dgv.ColumnHeadersHeight = 25
        除錯_dgv.AllowUserToAddRows = False

        ' This must run before da.Fill, since Fill uses the shared da.
        SQL_樣品訂單管理.SQL_除錯清單()

        da.Fill(ds)                                '把資料庫的東西 塞進ds
        除錯_dgv.DataSource = ds.Tables(0)          '傳進dgv
        conn.Close()
    End Sub

    Private Sub 樣品單資料庫除錯_1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_清單()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 除錯_dgv.CellClick

        ' A click on the column header gives RowIndex -1. Exiting here avoids indexing a row that
        ' does not exist.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        so_tb.Text = 除錯_dgv.Item(0, e.RowIndex).Value.ToString
        PA = 除錯_dgv.Item(0, e.RowIndex).Value.ToString
        流水號_tb.Text = 除錯_dgv.Item(1, e.RowIndex).Value.ToString
        PA1 = 除錯_dgv.Item(1, e.RowIndex).Value.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        ' An empty so_tb means no row has been clicked since load.
        If so_tb.Text = "" Then
            MsgBox("沒有選擇要刪除的資料")
            Exit Sub
        End If
        Dim result As MsgBoxResult
        result = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If result = MsgBoxResult.Ok Then
            SQL_樣品訂單管理.SQL_刪除樣品訂單部件表4()

            ' Both are closed before Set_清單 reuses the connection for the refresh.
            dr.Close()
            conn.Close()
            MsgBox("刪除完成")
            Set_清單()
        End If
    End Sub
End Class
