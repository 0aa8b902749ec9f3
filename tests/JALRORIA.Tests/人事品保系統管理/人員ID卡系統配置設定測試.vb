''' <summary>人員ID卡系統配置設定: once an ID card number is assigned to an account, the login screen accepts the card number; refused when data is missing.</summary>
<TestFixture>
Public Class 人員ID卡系統配置設定測試
    Inherits 採購人事測試

    <TearDown>
    Public Sub 關閉()
        Dim 主畫面 = Global.JALRORIA.My.MyProject.Forms.JALRORIA
        If 主畫面.Visible Then 主畫面.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 配對ID卡後以卡號登入()
        Dim 帳號 = 唯一("card"), 卡號 = 唯一("9")
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號, CC00) VALUES (@P1, @P1, N'pw', N'業務部', N'專員', N'', N'', 1)", 帳號)
        在對話中(Of 人員ID卡系統配置設定)(Sub() 登入.管理員().人員ID卡系統配置設定ToolStripMenuItem.PerformClick(),
                                 Sub(d)
                                     點選列(d.在職員工_dgv, "帳號", 帳號)
                                     ' The first pairing click has no card number yet and gives
                                     ' 輸入資料有誤; the second stores 卡號 on the account.
                                     d.卡片配對_bt.PerformClick()
                                     d.ID卡號_tb.Text = 卡號
                                     d.卡片配對_bt.PerformClick()
                                 End Sub)
        Assert.That(對話框.訊息, Has.Member("輸入資料有誤"))
        Assert.AreEqual(卡號, 測試環境.查詢("SELECT ID卡號 FROM 使用者權限管理表 WHERE 帳號 = @P1", 帳號).Rows(0)(0))
        Global.JALRORIA.My.MyProject.Forms.JALRORIA.Close()
        ' The card number is entered as the account with an empty password, and the login resolves
        ' it to 帳號, as gUserName shows.
        Dim 主畫面 = 登入.以帳號登入(卡號, "")
        Assert.IsTrue(主畫面.Visible)
        Assert.AreEqual(帳號, gUserName)
    End Sub
End Class
