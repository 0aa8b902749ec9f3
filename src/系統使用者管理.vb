''' <summary>
''' Manages system user accounts: a searchable user grid, department and title dropdowns, and add,
''' edit and delete buttons that run SQL_資料庫系統管理 routines. The search text goes into PA before the
''' list reloads. Clicking a row copies its name, account, password, department, title and 96
''' permission flags into the edit controls. conn, dr and da are shared, so each database call is
''' closed before the next one starts. After every change the grid reloads.
''' </summary>
Public Class 系統使用者管理
    ReadOnly ds As New DataSet

    ''' <summary>Searches users by PA and lists them (password and permission columns hidden).</summary>
    Private Sub Set_使用者清單()
        主表單_dgv.DataSource = Nothing
        ds.Clear()
        主表單_dgv.AllowUserToAddRows = False
        SQL_資料庫系統管理.SQL_系統使用者管理表()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Columns from index 7 on are hidden. 密碼 is hidden by name as well, whatever its position.
        For i = 7 To 主表單_dgv.Columns.Count - 1
            主表單_dgv.Columns(i).Visible = False
        Next
        主表單_dgv.Columns("密碼").Visible = False
    End Sub

    Private Function 權限(i As Integer) As CheckBox
        ' Looks the check box up by name among the form's own controls, so 權限(3) returns
        ' CheckBox3.
        Return CType(Controls("CheckBox" & i), CheckBox)
    End Function

    Private Sub 系統使用者管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        部門_cb.Items.Clear()
        職稱_cb.Items.Clear()
        SQL_資料庫系統管理.SQL_METOO部門清單()
        While dr.Read
            部門_cb.Items.Add(dr("部門").ToString)
        End While
        conn.Close()
        SQL_資料庫系統管理.SQL_METOO職稱清單()
        While dr.Read
            職稱_cb.Items.Add(dr("職稱").ToString)
        End While
        conn.Close()
        Set_使用者清單()
    End Sub

    Private Sub 搜尋_bt_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' PA keeps this text afterwards, so the reloads after add, edit or delete use the same
        ' filter.
        PA = 搜尋_tb.Text
        Set_使用者清單()
    End Sub

    Private Sub 主表單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 = 主表單_dgv.Rows(e.RowIndex)
        姓名_tb.Text = 列.Cells("姓名").Value.ToString
        帳號_tb.Text = 列.Cells("帳號").Value.ToString
        密碼_tb.Text = 列.Cells("密碼").Value.ToString
        部門_cb.Text = 列.Cells("部門").Value.ToString
        職稱_cb.Text = 列.Cells("職稱").Value.ToString
        For i = 1 To 96
            ' Check box i maps to column CC(i-1): i = 1 reads CC00 and i = 96 reads CC95. A NULL
            ' cell leaves the box unchecked.
            Dim 值 = 列.Cells("CC" & Format(i - 1, "00")).Value
            權限(i).Checked = 值 IsNot DBNull.Value AndAlso CBool(值)
        Next
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 姓名_tb.Text = "" Or 帳號_tb.Text = "" Or 密碼_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_資料庫系統管理.SQL_使用者權限管理表1()
        If dr.Read Then
            ' On a duplicate the connection is closed before the message, and nothing is inserted.
            conn.Close()
            MsgBox("資料重複，請從新輸入或檢查")
            Exit Sub
        End If
        conn.Close()
        SQL_資料庫系統管理.SQL_新增使用者權限管理表()
        conn.Close()
        Set_使用者清單()
        MsgBox("新增完成")
    End Sub

    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 帳號_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_資料庫系統管理.SQL_更改使用者權限管理表1()
        conn.Close()
        Set_使用者清單()
        MsgBox("修改完成")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            SQL_資料庫系統管理.SQL_刪除使用者權限管理表()
            conn.Close()
            Set_使用者清單()
            MsgBox("刪除完成")
        End If
    End Sub
End Class
