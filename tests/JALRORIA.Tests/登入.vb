''' <summary>以 LoginForm1 登入（程式本身的起點），回傳主畫面。</summary>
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

    ''' <summary>以種子資料的管理員登入一次；之後的呼叫沿用已開啟的主畫面。</summary>
    Public Function 管理員() As Global.JALRORIA.JALRORIA
        Dim 主畫面 = Global.JALRORIA.My.MyProject.Forms.JALRORIA
        If 主畫面.Visible AndAlso gUserName = "系統管理員" Then Return 主畫面
        Return 以帳號登入("admin", "admin")
    End Function
End Module
