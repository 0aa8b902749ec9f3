''' <summary>Login from LoginForm1: the administrator reaches the main menu; wrong password, unknown account, missing permission, version mismatch.</summary>
<TestFixture>
Public Class 登入測試
    ''' <summary>
    ''' Both SetUp and TearDown run this, so each test starts and ends with the main form closed and
    ''' no recorded dialog messages. Without it, a form left visible by one test would make the
    ''' later Visible checks pass or fail for the wrong reason.
    ''' </summary>
    <SetUp, TearDown>
    Public Sub 登出()
        Dim 主畫面 = Global.JALRORIA.My.MyProject.Forms.JALRORIA
        If 主畫面.Visible Then 主畫面.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 管理員登入後主選單顯示且各項可用()
        Dim 主畫面 = 登入.以帳號登入("admin", "admin")
        Assert.That(主畫面.Visible, [Is].True)
        Assert.That(gUserName, [Is].EqualTo("系統管理員"))
        Assert.That(主畫面.系統使用者管理ToolStripMenuItem.Enabled, [Is].True)
        Assert.That(主畫面.量產訂單輸入ToolStripMenuItem.Enabled, [Is].True)
        Assert.That(AA(1), [Is].EqualTo("shoe"))
        Assert.That(Target, Does.StartWith("ftp://127.0.0.1:"))
        ' The 預告訂單控制表 item stays hidden even for the administrator, whose other items are enabled.
        Assert.That(主畫面.預告訂單控制表ToolStripMenuItem.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub 錯誤密碼與不明帳號被拒()
        Dim 主畫面 = 登入.以帳號登入("admin", "wrong")
        Assert.That(主畫面.Visible, [Is].False)
        登入.以帳號登入("nobody", "x")
        Assert.That(主畫面.Visible, [Is].False)
        ' Messages are recorded in attempt order: the wrong password first, then the unknown
        ' account.
        Assert.That(對話框.訊息, [Is].EqualTo({"密碼錯誤", "查無此帳號"}))
    End Sub

    <Test>
    Public Sub 無權限的選單項目停用()
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號, CC00, CC01, CC02) VALUES (@P1, @P2, @P3, N'', N'', N'', N'', 1, 0, 1)",
                  "權限測試員", "limited", "pw")
        Dim 主畫面 = 登入.以帳號登入("limited", "pw")
        Assert.That(主畫面.Visible, [Is].True)
        Assert.That(主畫面.系統使用者管理ToolStripMenuItem.Enabled, [Is].False)
        Assert.That(主畫面.FTP資料夾管理ToolStripMenuItem.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub 資料庫版本不同時拒絕登入()
        測試環境.執行("UPDATE 版本號管理 SET 系統認證版本號 = N'99.99.9999'")
        ' Finally puts 系統認證版本號 back to 版本 even when an assertion fails, so later logins are not
        ' refused.
        Try
            Dim 主畫面 = 登入.以帳號登入("admin", "admin")
            Assert.That(主畫面.Visible, [Is].False)
            ' Single also requires that exactly one message was shown.
            Assert.That(對話框.訊息.Single, Does.Contain("不符"))
        Finally
            測試環境.執行("UPDATE 版本號管理 SET 系統認證版本號 = @P1", 版本)
        End Try
    End Sub
End Class
