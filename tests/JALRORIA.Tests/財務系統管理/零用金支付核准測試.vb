''' <summary>零用金支付核准 (level two): pick a signature and make a verification code to approve; prompts when the slip or signature is missing; voiding needs confirmation.</summary>
<TestFixture>
Public Class 零用金支付核准測試
    ''' <summary>
    ''' Opens the approval screen. No ledger is chosen here.
    ''' </summary>
    Private Function 開啟() As 零用金支付核准
        登入.管理員().零用金支付核准ToolStripMenuItem3.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.零用金支付核准
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 選簽名檔後核准()
        ' A reviewer but no approver: the slip waits for level-two approval.
        Dim 單號 = 新單("主管", "", "管理部", 100)
        Dim 簽名 = 簽名檔()
        Dim f = 開啟()
        點選列(f.二級未核准_dgv, "流水號", 單號)
        點選列(f.簽名檔_dgv, "圖檔編碼", 簽名)
        Assert.IsNotNull(f.PictureBox1.Image)
        ' The code appears once a signature is chosen and must be stored unchanged in 簽名編碼.
        Dim 驗證碼 = f.驗證碼_tb.Text
        Assert.That(驗證碼, [Is].Not.Empty)
        f.核准_bt.PerformClick()
        Assert.AreEqual({"系統管理員", 簽名, 驗證碼}, {單頭(單號)("核准人"), 單頭(單號)("核准圖檔"), 單頭(單號)("簽名編碼")})
        Assert.That(單號們(f.二級未核准_dgv), Has.No.Member(單號))
    End Sub

    <Test>
    Public Sub 未選單或未選簽名檔不能核准()
        Dim 單號 = 新單("主管", "", "管理部", 100)
        Dim f = 開啟()
        ' The first click has no slip selected and the second has a slip but no signature. Each
        ' gives its own message, in that order.
        f.核准_bt.PerformClick()
        點選列(f.二級未核准_dgv, "流水號", 單號)
        f.核准_bt.PerformClick()
        Assert.AreEqual({"沒有選擇零用金支付單", "沒有選擇簽名檔"}, 對話框.訊息.ToArray)
        Assert.AreEqual("", 單頭(單號)("核准人"))
    End Sub

    <Test>
    Public Sub 作廢需確認()
        Dim 單號 = 新單("主管", "", "管理部", 100)
        Dim f = 開啟()
        點選列(f.二級未核准_dgv, "流水號", 單號)
        對話框.回答("Cancel")
        f.作廢_bt.PerformClick()
        ' Cancel keeps the approver empty. OK below writes 作廢- with the user's name and moves the
        ' slip to the voided list.
        Assert.AreEqual("", 單頭(單號)("核准人"))
        對話框.回答("OK")
        f.作廢_bt.PerformClick()
        Assert.AreEqual("作廢-系統管理員", 單頭(單號)("核准人"))
        Assert.That(單號們(f.二級作廢_dgv), Has.Member(單號))
    End Sub
End Class
