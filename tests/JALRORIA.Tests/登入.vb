''' <summary>Logs in through LoginForm1 (the program's own start); returns the main window.</summary>
Public Module 登入
    Public Function 以帳號登入(帳號 As String, 密碼 As String) As Global.JALRORIA.JALRORIA
        Dim 登入畫面 = Global.JALRORIA.My.MyProject.Forms.LoginForm1
        登入畫面.Show()
        登入畫面.UsernameTextBox.Text = 帳號
        登入畫面.PasswordTextBox.Text = 密碼
        登入畫面.OK.PerformClick()
        Application.DoEvents()
        Return Global.JALRORIA.My.MyProject.Forms.JALRORIA
    End Function

    ''' <summary>Logs in once as the seed data's administrator; later calls reuse the main window already open.</summary>
    Public Function 管理員() As Global.JALRORIA.JALRORIA
        Dim 主畫面 = Global.JALRORIA.My.MyProject.Forms.JALRORIA
        If 主畫面.Visible AndAlso gUserName = "系統管理員" Then Return 主畫面
        Return 以帳號登入("admin", "admin")
    End Function
End Module
