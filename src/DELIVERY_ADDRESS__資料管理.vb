' Form that lists delivery addresses in a grid and lets the user add, edit and delete them. Every
' database step is a call into SQL_基本資料管理, which works through the shared conn, da and dr objects.
' Each handler closes conn itself and then reloads the grid through Set_DELIVERYADDRESS清單.
' Clicking a row copies its two columns into Remark_tb and 地址_tb.
Option Explicit On  '要求變數宣告  
Option Strict On '需要資料型別

Public Class DELIVERY_ADDRESS__資料管理
    ''' <summary>
    ''' Reused on every reload; it is cleared and refilled rather than recreated.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private Sub Set_DELIVERYADDRESS清單()
        主表單_dgv.DataSource = Nothing
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False
        SQL_基本資料管理.SQL_DELIVERYADDRESS清單()
        ' Fill adds the rows to ds, so the earlier Clear is what stops rows from being duplicated.
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        ' Closes conn in case the query routine left it open.
        conn.Close()
        '更改欄位寬度
        主表單_dgv.Columns(0).Width = 310
        主表單_dgv.Columns(1).Width = 1000
    End Sub

    Private Sub DELIVERY_ADDRESS__資料管理_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        ControlBox = False
        Set_DELIVERYADDRESS清單()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' A header click gives RowIndex -1, which would make Item fail.
        If e.RowIndex = -1 Then Return
        Remark_tb.Text = 主表單_dgv.Item(0, e.RowIndex).Value.ToString
        地址_tb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        ' An empty key is rejected. Otherwise two separate lookups must both return no row before
        ' the insert runs.
        If Remark_tb.Text <> "" Then
            SQL_基本資料管理.SQL_查詢REMARK()
            ' Any row from the reader counts as a duplicate. conn is closed on every branch.
            If dr.Read Then
                conn.Close()
                MsgBox("資料重複")
            Else
                SQL_基本資料管理.SQL_查詢REMARK1()
                If dr.Read Then
                    conn.Close()
                    MsgBox("資料重複")
                Else
                    SQL_基本資料管理.SQL_新增DELIVERYADDRESS()
                    conn.Close()
                    Set_DELIVERYADDRESS清單()
                    MsgBox("新增完成")
                End If
            End If
        Else
            MsgBox("Key index 不可空白")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If Remark_tb.Text <> "" Then
            SQL_基本資料管理.SQL_REMARK地址()
            If dr.Read Then
                conn.Close()
                MsgBox("資料重複")
            Else
                SQL_基本資料管理.SQL_修改REMARK地址()
                conn.Close()
                Set_DELIVERYADDRESS清單()
                MsgBox("修改完成")
            End If
        Else
            MsgBox("Key index 不可空白")
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        ' Unlike add and edit, this handler has no empty-key check; only confirmation guards the
        ' delete.
        Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If result = MsgBoxResult.Ok Then
            SQL_基本資料管理.SQL_刪除DELIVERYADDRESS()
            conn.Close()
            Set_DELIVERYADDRESS清單()
            MsgBox("刪除完成")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 關閉_bt.Click
        Me.Close()
    End Sub


End Class
