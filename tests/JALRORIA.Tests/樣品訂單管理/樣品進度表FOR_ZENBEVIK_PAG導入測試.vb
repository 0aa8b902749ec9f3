''' <summary>樣品進度表FOR_ZENBEVIK_PAG導入: lists the imported METOO progress by season and customer, one sequence number per style; reload.</summary>
<TestFixture>
Public Class 樣品進度表FOR_ZENBEVIK_PAG導入測試
    <TearDown>
    Public Sub 關閉()
        樣品測試.關閉(Global.JALRORIA.My.MyProject.Forms.樣品進度表FOR_ZENBEVIK_PAG導入)
    End Sub

    <Test>
    Public Sub 依季節客戶列出並依型體編號()
        Dim 客戶 = 唯一("C")
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (@P1)", 客戶)
        ' Each row gets a fresh serial, season SS25 and this test's customer. Only the style and
        ' colour vary.
        Dim 新增 = Sub(型體 As String, 顏色 As String) 測試環境.執行("INSERT INTO 樣品進度控制表METOO專用 (流水號, 季節, 客戶, S_N, C_N, COLOR_NO, COLOR, LOTS, 檔案名稱) VALUES (@P1, N'SS25', @P2, @P3, N'CN', @P4, N'RED', N'1', N'z.xlsx')",
                                                           唯一("PG"), 客戶, 型體, 顏色)
        新增("M-A", "C01") : 新增("M-B", "C03") : 新增("M-A", "C02")
        登入.管理員().樣品進度表FORMETOOPAG導入ToolStripMenuItem.PerformClick()
        Dim 畫面 = Global.JALRORIA.My.MyProject.Forms.樣品進度表FOR_ZENBEVIK_PAG導入
        畫面.SEASON_cb.Text = "SS25"
        畫面.CUST_cb.Text = 客戶
        ' The rows come back grouped by style, M-A before M-B, even though M-A's second row was
        ' inserted last.
        Assert.That(欄值(畫面.主表單_dgv, "Style"), [Is].EqualTo({"M-A", "M-A", "M-B"}))
        ' Rows of the same style share one sequence number, counted in style order.
        Assert.That(欄值(畫面.主表單_dgv, "序號"), [Is].EqualTo({"1", "1", "2"}))
        新增("M-C", "C04")
        畫面.重新讀取_bt.PerformClick()
        ' M-C is added after the screen loaded and appears only after reload, getting the next
        ' number, 3.
        Assert.That(欄值(畫面.主表單_dgv, "序號"), [Is].EqualTo({"1", "1", "2", "3"}))
    End Sub
End Class
