''' <summary>
''' Opens as an MDI child of JALRORIA, filled with the user's name and login account; saving needs a
''' non-empty account and password, then runs a shared update routine and closes the connection.
''' </summary>
Public Class 個人帳號管理
    Private Sub 個人帳號管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        姓名_tb.Text = gUserName
        帳號_tb.Text = LoginForm1.UsernameTextBox.Text
    End Sub

    ''' <summary>Changes the current user's own account and password, found by the user's name.</summary>
    Private Sub 修改_bt_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 帳號_tb.Text = "" Or 密碼_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_基本資料管理.SQL_修改使用者權限管理表1()
        conn.Close()
        MsgBox("修改完成")
    End Sub

    Private Sub 關閉_bt_Click(sender As Object, e As EventArgs) Handles 關閉_bt.Click
        Close()
    End Sub
End Class
