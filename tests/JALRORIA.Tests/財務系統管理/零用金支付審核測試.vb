''' <summary>零用金支付審核 (level one): a reviewed slip goes to the approval screen; voiding needs a reason; a voided slip cannot be reviewed again.</summary>
<TestFixture>
Public Class 零用金支付審核測試
    ''' <summary>
    ''' Selects 測試帳本 so the lists show only this ledger's slips.
    ''' </summary>
    Private Function 開啟() As 零用金支付審核
        準備帳本()
        登入.管理員().零用金支付審核ToolStripMenuItem2.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.零用金支付審核
        f.帳本名稱_cb.SelectedItem = "測試帳本"
        Return f
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 審核通過的單出現在核准畫面()
        ' An empty reviewer and an empty approver make a slip that waits for level-one review.
        Dim 單號 = 新單("", "", "管理部", 300, 200)
        Dim f = 開啟()
        點選列(f.一級未審核_dgv, "流水號", 單號)
        ' 300 + 200 = 500.00 over two lines.
        Assert.AreEqual({"500.00", "2"}, {f.總金額_tb.Text, f.明細_dgv.Rows.Count.ToString})
        f.審核_bt.PerformClick()
        Assert.AreEqual("系統管理員", 單頭(單號)("審核人"))
        Assert.That(單號們(f.一級未審核_dgv), Has.No.Member(單號))
        登入.管理員().零用金支付核准ToolStripMenuItem3.PerformClick()
        ' Once reviewed, the slip must appear in the approval screen's unapproved list.
        Assert.That(單號們(Global.JALRORIA.My.MyProject.Forms.零用金支付核准.二級未核准_dgv), Has.Member(單號))
    End Sub

    <Test>
    Public Sub 作廢須輸入原因且作廢單不能再審()
        Dim 單號 = 新單("", "", "管理部", 100)
        Dim f = 開啟()
        點選列(f.一級未審核_dgv, "流水號", 單號)
        對話框.回答("Cancel")
        f.作廢_bt.PerformClick()
        ' Cancel on the reason prompt leaves 審核人 empty.
        Assert.AreEqual("", 單頭(單號)("審核人"))
        對話框.回答("金額有誤")
        f.作廢_bt.PerformClick()
        ' A void writes 作廢- plus the user's name into 審核人 and the typed reason into 備註.
        Assert.AreEqual({"作廢-系統管理員", "金額有誤"}, {單頭(單號)("審核人"), 單頭(單號)("備註")})
        點選列(f.一級作廢_dgv, "流水號", 單號)
        ' Both buttons must be disabled while a voided slip is selected.
        Assert.IsFalse(f.審核_bt.Enabled Or f.作廢_bt.Enabled)
    End Sub
End Class
