''' <summary>一般物料請購單核准: approve, void, and the prompt when no request is chosen.</summary>
<TestFixture>
Public Class 一般物料請購單核准測試
    Inherits 採購人事測試

    Private Function 開啟() As 一般物料請購單核准
        登入.管理員().一般物料請購單核准ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.一般物料請購單核准
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.一般物料請購單核准.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 核准請購單_未選單據時提示()
        Dim 單號 = 請購單("")
        Dim f = 開啟()
        ' Approval first needs a selected request. Once selected, its two lines show, approving
        ' writes 系統管理員 as 核准人, and the request leaves the unapproved grid.
        f.請購單核准_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("沒有選擇請購單據"))
        點選列(f.未審核_dgv, "請購單號", 單號)
        Assert.AreEqual(2, f.明細_dgv.Rows.Count)
        f.請購單核准_bt.PerformClick()
        Assert.AreEqual("系統管理員", 請購單控制表(單號).Rows(0)("核准人"))
        Assert.That(欄值(f.未審核_dgv, "請購單號"), Has.No.Member(單號))
    End Sub

    <Test>
    Public Sub 作廢請購單_取消則不作廢()
        Dim 單號 = 請購單("")
        Dim f = 開啟()
        點選列(f.未審核_dgv, "請購單號", 單號)
        對話框.回答("Cancel", "OK")
        ' Cancel leaves 核准人 empty. The confirmed void writes "作廢-" plus the name and moves the
        ' request to the 作廢 grid.
        f.請購單作廢_bt.PerformClick()
        Assert.AreEqual("", 請購單控制表(單號).Rows(0)("核准人"))
        f.請購單作廢_bt.PerformClick()
        Assert.AreEqual("作廢-系統管理員", 請購單控制表(單號).Rows(0)("核准人"))
        Assert.That(欄值(f.作廢_dgv, "請購單號"), Has.Member(單號))
    End Sub
End Class
