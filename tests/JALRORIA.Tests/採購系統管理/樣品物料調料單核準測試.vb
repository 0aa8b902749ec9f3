''' <summary>樣品物料調料單核準: pick a signature and make a verification code to approve, the prompt with no signature chosen, delete a slip.</summary>
<TestFixture>
Public Class 樣品物料調料單核準測試
    Inherits 採購人事測試

    Private Function 開啟() As 樣品物料調料單核準
        登入.管理員().樣品物料調料單核準ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.樣品物料調料單核準
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.樣品物料調料單核準.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 選簽名檔產生驗證碼後核准_未選簽名時提示()
        ' The slip is unsigned, so it is still waiting for approval and appears in this screen's
        ' list.
        Dim 單號 = 調料單("", 調料供應商("模具廠"))
        Dim 簽 = 簽名檔()
        Dim f = 開啟()
        點選列(f.清單_dgv, "調料單號", 單號)
        Assert.AreEqual(2, f.明細_dgv.Rows.Count)
        Assert.AreEqual("02-1234", f.公司電話_tb.Text)
        ' Approving before any signature row is picked raises the 沒有選擇簽名檔 prompt.
        f.核准_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("沒有選擇簽名檔"))
        點選列(f.簽名檔_dgv, "圖檔編碼", 簽)
        ' Picking the signature row shows its image and fills 驗證碼_tb with a code that begins with
        ' the signature name and a dash; the code is read before approving so the stored value can
        ' be compared with it.
        Assert.IsNotNull(f.PictureBox1.Image)
        Dim 驗證碼 = f.驗證碼_tb.Text
        Assert.That(驗證碼, Does.StartWith(簽 & "-"))
        f.核准_bt.PerformClick()
        Dim 頭 = 調料單抬頭(單號).Rows(0)
        Assert.AreEqual({簽, 驗證碼}, {頭("核准簽名"), 頭("驗證碼")})
        ' Once approved, the slip drops out of the list of slips awaiting approval.
        Assert.That(欄值(f.清單_dgv, "調料單號"), Has.No.Member(單號))
    End Sub

    <Test>
    Public Sub 核準畫面刪除調料單()
        Dim 單號 = 調料單("", 調料供應商("模具廠"))
        Dim f = 開啟()
        點選列(f.清單_dgv, "調料單號", 單號)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 調料單抬頭(單號).Rows.Count)
        Assert.AreEqual(0, 調料單明細(單號).Rows.Count)
    End Sub

    <Test>
    Public Sub 搜尋含單引號的客戶()
        Dim 客 = "O'Neil " & 唯一("K")
        Dim 單號 = 調料單("", 調料供應商("模具廠"), 客)
        Dim f = 開啟()
        對話框.回答(客)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({單號}, 欄值(f.清單_dgv, "調料單號"))
    End Sub
End Class
