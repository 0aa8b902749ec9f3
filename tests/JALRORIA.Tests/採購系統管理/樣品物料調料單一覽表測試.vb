''' <summary>樣品物料調料單一覽表: details of approved transfer slips, signature and supplier phone.</summary>
<TestFixture>
Public Class 樣品物料調料單一覽表測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Opens the list through the administrator's menu item and returns the form's default
    ''' instance, the same one 關閉 closes after each test.
    ''' </summary>
    Private Function 開啟() As 樣品物料調料單一覽表
        登入.管理員().樣品物料調料單一覽表ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.樣品物料調料單一覽表
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.樣品物料調料單一覽表.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 一覽表列出已核准調料單的明細簽名與供應商電話()
        Dim 簽 = 簽名檔()
        ' One slip is signed and one is unsigned, each with its own new supplier, so the list must
        ' show the signed slip but not the unsigned one.
        Dim 單號 = 調料單(簽, 調料供應商("大底廠"))
        Dim 未核 = 調料單("", 調料供應商("大底廠"))
        Dim f = 開啟()
        Assert.That(欄值(f.清單_dgv, "調料單號"), Has.No.Member(未核))
        點選列(f.清單_dgv, "調料單號", 單號)
        Assert.AreEqual(2, f.明細_dgv.Rows.Count)
        Assert.IsNotNull(f.PictureBox1.Image)
        Assert.AreEqual("02-1234", f.公司電話_tb.Text)
        ' The code shown is the one the base helper stores for a signed slip: the signature name
        ' followed by -CODE.
        Assert.AreEqual(簽 & "-CODE", f.驗證碼_tb.Text)
    End Sub

    <Test>
    Public Sub 搜尋含單引號的客戶()
        Dim 客 = "O'Neil " & 唯一("K")
        Dim 單號 = 調料單(簽名檔(), 調料供應商("大底廠"), 客)
        Dim f = 開啟()
        對話框.回答(客)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({單號}, 欄值(f.清單_dgv, "調料單號"))
    End Sub
End Class
