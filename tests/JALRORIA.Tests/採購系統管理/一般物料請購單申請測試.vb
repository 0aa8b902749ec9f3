''' <summary>一般物料請購單申請: open a request, add and remove detail lines and renumber, submit, edit, delete, an unfinished new request discarded on close.</summary>
<TestFixture>
Public Class 一般物料請購單申請測試
    Inherits 採購人事測試

    Private Function 開啟() As 一般物料請購單申請
        登入.管理員().一般物料請購單申請ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.一般物料請購單申請
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.一般物料請購單申請.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 開立請購單新增明細後申請完成()
        Dim f = 開啟()
        f.開立一般物料請購單_bt.PerformClick()
        Dim 單號 = f.一般物料請購單號_tb.Text
        ' Opening a request assigns a number of the form "RE-" plus today's yyyyMMdd plus "-".
        Assert.That(單號, Does.StartWith("RE-" & Format(Today, "yyyyMMdd") & "-"))
        f.新增_bt.PerformClick()
        ' Two lines are added but only the first is filled; both are saved, numbered 01 and 02.
        f.新增_bt.PerformClick()
        With f.明細_dgv.Rows(0)
            .Cells("品名").Value = "原子筆" : .Cells("數量").Value = 3 : .Cells("單價").Value = 12.5 : .Cells("用途").Value = "辦公"
        End With
        f.申請完成_bt.PerformClick()
        Assert.AreEqual("系統管理員", 請購單控制表(單號).Rows(0)("申請人"))
        Dim 行 = 請購單明細(單號)
        Assert.AreEqual({"01", "02"}, 行.Rows.Cast(Of DataRow).Select(Function(r) r("項次").ToString))
        Assert.AreEqual("原子筆", 行.Rows(0)("品名"))
        ' 3 × 12.5 = 37.5, the first line's amount.
        Assert.AreEqual(37.5D, CDec(行.Rows(0)("數量")) * CDec(行.Rows(0)("單價")))
        Assert.That(欄值(f.未審核_dgv, "請購單號"), Has.Member(單號))
        ' A submitted request survives closing the form.
        f.Close()
        Assert.AreEqual(1, 請購單控制表(單號).Rows.Count)
    End Sub

    <Test>
    Public Sub 刪除明細後項次重排_未完成的請購單關閉時刪除()
        Dim f = 開啟()
        f.開立一般物料請購單_bt.PerformClick()
        Dim 單號 = f.一般物料請購單號_tb.Text
        For Each 名 In {"A", "B", "C"}
            f.新增_bt.PerformClick()
            f.明細_dgv.Rows(f.明細_dgv.Rows.Count - 1).Cells("品名").Value = 名
        Next
        ' An empty 項次_tb means no line is chosen, so deleting only prompts.
        f.項次_tb.Text = ""
        f.刪除_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("未選擇需要刪除的資料"))
        點選列(f.明細_dgv, "項次", "02")
        ' Deleting 02 from A, B, C renumbers C to 02.
        f.刪除_bt.PerformClick()
        Assert.AreEqual({"01:A", "02:C"}, 請購單明細(單號).Rows.Cast(Of DataRow).Select(Function(r) r("項次") & ":" & r("品名")))
        ' An unsubmitted request is deleted together with its lines when the form closes.
        f.Close()
        Assert.AreEqual(0, 請購單控制表(單號).Rows.Count)
        Assert.AreEqual(0, 請購單明細(單號).Rows.Count)
    End Sub

    <Test>
    Public Sub 修改已申請的請購單明細()
        Dim 單號 = 請購單("")
        Dim f = 開啟()
        點選列(f.未審核_dgv, "請購單號", 單號)
        ' The total of the helper's two lines is 20 + 50, shown as "70.00".
        Assert.AreEqual("70.00", f.總金額_tb.Text)
        ' 修改 opens the lines for editing, and 修改存檔 writes them back.
        f.修改_bt.PerformClick()
        f.明細_dgv.Rows(1).Cells("品名").Value = "影印紙"
        f.修改存檔_bt.PerformClick()
        Assert.AreEqual("影印紙", 請購單明細(單號).Rows(1)("品名"))
    End Sub

    <Test>
    Public Sub 品名與用途含單引號照常存檔()
        Dim 單號 = 請購單("")
        Dim f = 開啟()
        點選列(f.未審核_dgv, "請購單號", 單號)
        f.修改_bt.PerformClick()
        f.明細_dgv.Rows(0).Cells("品名").Value = "O'Neil 筆" : f.明細_dgv.Rows(0).Cells("用途").Value = "King's 文具"
        f.修改存檔_bt.PerformClick()
        Assert.AreEqual({"O'Neil 筆", "King's 文具"}, {請購單明細(單號).Rows(0)("品名"), 請購單明細(單號).Rows(0)("用途")})
    End Sub

    <Test>
    Public Sub 刪除整張請購單_取消則保留()
        Dim 單號 = 請購單("")
        Dim f = 開啟()
        點選列(f.未審核_dgv, "請購單號", 單號)
        對話框.回答("Cancel", "OK")
        ' Cancel keeps the request. The confirmed delete removes the header and its lines and
        ' drops the request from the grid.
        f.刪除1_bt.PerformClick()
        Assert.AreEqual(1, 請購單控制表(單號).Rows.Count)
        f.刪除1_bt.PerformClick()
        Assert.AreEqual(0, 請購單控制表(單號).Rows.Count)
        Assert.AreEqual(0, 請購單明細(單號).Rows.Count)
        Assert.That(欄值(f.未審核_dgv, "請購單號"), Has.No.Member(單號))
    End Sub
End Class
