''' <summary>樣品物料調料單申請: open a slip, add and remove detail lines and renumber, header, edit after a search, delete, an unfinished new slip discarded on close, suppliers by category.</summary>
<TestFixture>
Public Class 樣品物料調料單申請測試
    Inherits 採購人事測試

    Private Function 開啟() As 樣品物料調料單申請
        登入.管理員().樣品物料調料單申請ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.樣品物料調料單申請
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.樣品物料調料單申請.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 開立調料單新增明細填抬頭後申請完成_未選供應商時提示()
        Dim 供 = 調料供應商("模具廠")
        Dim f = 開啟()
        f.開立_bt.PerformClick()
        Dim 單號 = f.樣品物料調料單單號_tb.Text
        ' A new slip number puts today's date after an MR- prefix; for example, on 2024/05/02 it
        ' starts with MR-20240502-.
        Assert.That(單號, Does.StartWith("MR-" & Format(Today, "yyyyMMdd") & "-"))
        f.新增_bt.PerformClick()
        ' Two lines are added but only the first is filled; the second is still saved, as the
        ' 01/02 check below shows.
        f.新增_bt.PerformClick()
        With f.明細_dgv.Rows(0)
            .Cells("名稱").Value = "鞋帶" : .Cells("數量").Value = 4 : .Cells("單價").Value = 2.5
        End With
        f.申請完成_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("請選擇供應商"))
        ' Typing the supplier code fills 公司名_tb with the company stored for it, which is 調料公司 from
        ' the base helper.
        f.供應商編碼_cb.Text = 供
        Assert.AreEqual("調料公司", f.公司名_tb.Text)
        f.發件人_cb.Text = "系統管理員" : f.提取人_cb.Text = "張三" : f.for_cb.Text = "客A" : f.年份_cb.Text = "2024" : f.月份_cb.Text = "05"
        f.申請完成_bt.PerformClick()
        Dim 頭 = 調料單抬頭(單號).Rows(0)
        ' 提取人_cb is stored as 收件人 and for_cb as 客戶, and 制表人 is the logged-in administrator.
        Assert.AreEqual({供, "系統管理員", "張三", "客A", "2024", "05", "系統管理員"}, {頭("供應商編號"), 頭("發件人"), 頭("收件人"), 頭("客戶"), 頭("SHOW年"), 頭("SHOW月"), 頭("制表人")})
        Dim 行 = 調料單明細(單號)
        Assert.AreEqual({"01", "02"}, 行.Rows.Cast(Of DataRow).Select(Function(r) r("項次").ToString))
        Assert.AreEqual(10D, CDec(行.Rows(0)("數量")) * CDec(行.Rows(0)("單價")))
        Assert.That(欄值(f.清單_dgv, "調料單號"), Has.Member(單號))
        ' Closing after 申請完成 keeps the slip, unlike the unfinished slip closed in the next test.
        f.Close()
        Assert.AreEqual(1, 調料單抬頭(單號).Rows.Count)
    End Sub

    <Test>
    Public Sub 刪除項次後重排_未完成的新單關閉時刪除()
        Dim f = 開啟()
        f.開立_bt.PerformClick()
        Dim 單號 = f.樣品物料調料單單號_tb.Text
        For Each 名 In {"A", "B", "C"}
            f.新增_bt.PerformClick()
            f.明細_dgv.Rows(f.明細_dgv.Rows.Count - 1).Cells("名稱").Value = 名
        Next
        點選列(f.明細_dgv, "項次", "01")
        ' 刪除_bt removes the selected detail line and renumbers the rest, so A, B and C with 01
        ' removed become 01:B and 02:C.
        f.刪除_bt.PerformClick()
        Assert.AreEqual({"01:B", "02:C"}, 調料單明細(單號).Rows.Cast(Of DataRow).Select(Function(r) r("項次") & ":" & r("名稱")))
        ' The slip was never completed, so closing the screen deletes both its header and its
        ' lines.
        f.Close()
        Assert.AreEqual(0, 調料單抬頭(單號).Rows.Count)
        Assert.AreEqual(0, 調料單明細(單號).Rows.Count)
    End Sub

    <Test>
    Public Sub 依廠商類別列出供應商()
        Dim 類別 = 唯一("類")
        ' The category is new, so its supplier is the only one expected; the 大底廠 supplier must not
        ' appear.
        Dim 供 = 調料供應商(類別)
        調料供應商("大底廠")
        Dim f = 開啟()
        f.廠商類別_cb.SelectedItem = 類別
        Assert.AreEqual({供}, f.供應商編碼_cb.Items.Cast(Of Object).Select(Function(x) x.ToString))
    End Sub

    <Test>
    Public Sub 搜尋後修改已有調料單的抬頭與明細()
        Dim 單號 = 調料單("", 調料供應商("面料廠"))
        Dim f = 開啟()
        對話框.回答(單號)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({單號}, 欄值(f.清單_dgv, "調料單號"))
        點選列(f.清單_dgv, "調料單號", 單號)
        Assert.AreEqual("張三", f.提取人_cb.Text)
        f.修改_bt.PerformClick()
        f.提取人_cb.Text = "李四"
        f.明細_dgv.Rows(1).Cells("規格").Value = "加厚"
        f.修改存檔_bt.PerformClick()
        Assert.AreEqual("李四", 調料單抬頭(單號).Rows(0)("收件人"))
        Assert.AreEqual("加厚", 調料單明細(單號).Rows(1)("規格"))
    End Sub

    <Test>
    Public Sub 含單引號的關鍵字搜尋_抬頭與明細含單引號照常存檔()
        Dim 客 = "O'Neil " & 唯一("K")
        Dim 單號 = 調料單("", 調料供應商("面料廠"), 客)
        Dim f = 開啟()
        對話框.回答(客)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({單號}, 欄值(f.清單_dgv, "調料單號"))
        點選列(f.清單_dgv, "調料單號", 單號)
        f.修改_bt.PerformClick()
        ' Quotes in the header and in a line value must be stored exactly as typed.
        f.提取人_cb.Text = "D'Angelo"
        f.明細_dgv.Rows(0).Cells("備註").Value = "King's 急件"
        f.修改存檔_bt.PerformClick()
        Dim 頭 = 調料單抬頭(單號).Rows(0)
        Assert.AreEqual({客, "D'Angelo"}, {頭("客戶"), 頭("收件人")})
        Assert.AreEqual("King's 急件", 調料單明細(單號).Rows(0)("備註"))
    End Sub

    <Test>
    Public Sub 刪除調料單_取消則保留()
        Dim 單號 = 調料單("", 調料供應商("配件廠"))
        Dim f = 開啟()
        點選列(f.清單_dgv, "調料單號", 單號)
        對話框.回答("Cancel", "OK")
        ' The queued answers are used in order: Cancel keeps the slip, then OK deletes its header
        ' and all its lines.
        f.刪除1_bt.PerformClick()
        Assert.AreEqual(1, 調料單抬頭(單號).Rows.Count)
        f.刪除1_bt.PerformClick()
        Assert.AreEqual(0, 調料單抬頭(單號).Rows.Count)
        Assert.AreEqual(0, 調料單明細(單號).Rows.Count)
    End Sub

    ''' <summary>
    ''' 申請完成 while the last detail cell is still being edited (reached as Tab reaches it, which scrolls the grid
    ''' sideways): the typed value is saved, the grid is emptied and the screen stays, with no message-loop error.
    ''' </summary>
    <Test>
    Public Sub 明細儲存格編輯中按申請完成()
        Dim f = 開啟()
        f.開立_bt.PerformClick()
        Dim 單號 = f.樣品物料調料單單號_tb.Text
        f.新增_bt.PerformClick()
        f.供應商編碼_cb.Text = 調料供應商("模具廠")
        ' The cell is put into edit mode and its editor is given text without committing it, so
        ' 申請完成 must take the pending value itself.
        f.明細_dgv.CurrentCell = f.明細_dgv.Rows(0).Cells("備註")
        f.明細_dgv.BeginEdit(True)
        f.明細_dgv.EditingControl.Text = "急件"
        ' The click must raise no exception through the message loop; afterwards the typed 急件 is
        ' saved, the grid is emptied and the form stays open.
        Assert.IsEmpty(訊息迴圈例外(AddressOf f.申請完成_bt.PerformClick))
        Assert.AreEqual("急件", 調料單明細(單號).Rows(0)("備註"))
        Assert.AreEqual(0, f.明細_dgv.Rows.Count)
        Assert.IsTrue(f.Visible)
    End Sub
End Class
