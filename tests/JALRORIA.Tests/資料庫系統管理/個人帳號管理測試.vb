''' <summary>個人帳號管理: the logged-in user changes their own account and password; blanks not saved.</summary>
<TestFixture>
Public Class 個人帳號管理測試
    ''' <summary>
    ''' Name of the user created for each test. The account is set to the same value.
    ''' </summary>
    Private 姓名 As String

    ''' <summary>
    ''' Inserts a user with the password old, logs in as that user and opens their own account
    ''' screen.
    ''' </summary>
    <SetUp>
    Public Sub 以新使用者登入()
        姓名 = 唯一("個人")
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號) VALUES (@P1, @P1, N'old', N'', N'', N'', N'')", 姓名)
        登入.以帳號登入(姓名, "old").個人帳號管理ToolStripMenuItem.PerformClick()
    End Sub

    <TearDown>
    Public Sub 關閉()
        ' Closes the account screen and then the main form that the login opened.
        Global.JALRORIA.My.MyProject.Forms.個人帳號管理.Close()
        Global.JALRORIA.My.MyProject.Forms.JALRORIA.Close()
        對話框.清除()
    End Sub

    Private Function 帳密() As Object()
        Return 測試環境.查詢("SELECT 帳號, 密碼 FROM 使用者權限管理表 WHERE 姓名 = @P1", 姓名).Rows(0).ItemArray
    End Function

    <Test>
    Public Sub 更改自己的帳號與密碼()
        Dim f = Global.JALRORIA.My.MyProject.Forms.個人帳號管理
        ' The screen opens with the logged-in user's name, and the account equals that name.
        Assert.AreEqual({姓名, 姓名}, {f.姓名_tb.Text, f.帳號_tb.Text})
        f.帳號_tb.Text = 姓名 & "N"
        f.密碼_tb.Text = "new"
        f.修改_bt.PerformClick()
        Assert.AreEqual({姓名 & "N", "new"}, 帳密())
    End Sub

    <Test>
    Public Sub 空白密碼不存()
        Dim f = Global.JALRORIA.My.MyProject.Forms.個人帳號管理
        f.密碼_tb.Text = ""
        f.修改_bt.PerformClick()
        ' A blank password gives exactly this one message, and the stored account and password
        ' stay as they were.
        Assert.AreEqual({"資料有缺或有誤，請重新檢查"}, 對話框.訊息)
        Assert.AreEqual({姓名, "old"}, 帳密())
    End Sub
End Class
