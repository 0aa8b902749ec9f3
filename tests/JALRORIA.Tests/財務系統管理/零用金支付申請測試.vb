''' <summary>零用金支付申請: open a slip, add/delete/edit details, submit, delete a whole slip, closing unsubmitted deletes it, four status lists and changing ledger.</summary>
<TestFixture>
Public Class 零用金支付申請測試
    ''' <summary>
    ''' Makes sure both ledgers exist and selects 測試帳本, which new slips are booked under.
    ''' </summary>
    Private Function 開啟() As 零用金支付申請
        準備帳本()
        登入.管理員().零用金支付申請ToolStripMenuItem1.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.零用金支付申請
        f.帳本名稱_cb.SelectedItem = "測試帳本"
        Return f
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 開單新增明細後送出()
        Dim f = 開啟()
        f.開立零用金支付單_bt.PerformClick()
        Dim 單號 = f.零用金單號_tb.Text
        ' Slip numbers are PC-, today's date as yyyyMMdd and a dash, followed by further
        ' characters.
        Assert.That(單號, Does.StartWith("PC-" & Format(Today, "yyyyMMdd") & "-"))
        ' The header is written as soon as the slip is opened, before any lines exist.
        Assert.AreEqual({"系統管理員", 帳本}, {單頭(單號)("申請人"), 單頭(單號)("帳本編號")})
        f.新增_bt.PerformClick()
        f.新增_bt.PerformClick()
        ' Each 新增 click appends a line numbered with two digits, starting at 01.
        Assert.AreEqual({"01", "02"}, f.明細_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("項次").Value.ToString).ToArray)
        f.明細_dgv.Rows(0).Cells("用途").Value = "文具"
        f.明細_dgv.Rows(0).Cells("金額").Value = 120
        f.明細_dgv.Rows(1).Cells("用途").Value = "郵資"
        f.明細_dgv.Rows(1).Cells("金額").Value = 80
        ' Submitting saves the lines typed into the grid: 120 + 80 = 200.
        f.申請完成_bt.PerformClick()
        Assert.AreEqual({"文具", "郵資"}, 明細(單號).Rows.Cast(Of DataRow).Select(Function(r) r("用途").ToString).ToArray)
        Assert.AreEqual(200D, 明細(單號).Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("金額"))))
        Assert.That(對話框.訊息, Has.Member("申請完成，請通知主管審核。"))
        Assert.That(單號們(f.一級未審核_dgv), Has.Member(單號))
        ' A submitted slip must survive closing the screen, unlike an unsubmitted one.
        f.Close()
        Assert.IsNotNull(單頭(單號))
    End Sub

    <Test>
    Public Sub 刪除明細後重編項次且未送出的單在關閉時刪除()
        Dim f = 開啟()
        f.開立零用金支付單_bt.PerformClick()
        Dim 單號 = f.零用金單號_tb.Text
        ' With no line selected, the delete only shows a message.
        f.刪除_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("未選擇需要刪除的資料"))
        For i = 1 To 3
            f.新增_bt.PerformClick()
        Next
        f.明細_dgv.Rows(2).Cells("用途").Value = "第三行"
        點選列(f.明細_dgv, "項次", "02")
        f.刪除_bt.PerformClick()
        Assert.AreEqual({"01", "02"}, 明細(單號).Rows.Cast(Of DataRow).Select(Function(r) r("項次").ToString).ToArray)
        Assert.AreEqual("第三行", 明細(單號).Rows(1)("用途"))
        ' Closing without submitting deletes the slip's header and every one of its lines.
        f.Close()
        Assert.IsNull(單頭(單號))
        Assert.AreEqual(0, 明細(單號).Rows.Count)
    End Sub

    <Test>
    Public Sub 未送出的單在點選他單後關閉只刪除新單()
        ' An existing slip with one line. Clicking it after opening a new slip must not make it
        ' the one deleted on close.
        Dim 舊單 = 新單("", "", "管理部", 100)
        Dim f = 開啟()
        f.開立零用金支付單_bt.PerformClick()
        Dim 單號 = f.零用金單號_tb.Text
        f.新增_bt.PerformClick()
        點選列(f.一級未審核_dgv, "流水號", 舊單)
        f.Close()
        Assert.IsNull(單頭(單號))
        Assert.AreEqual(0, 明細(單號).Rows.Count)
        Assert.IsNotNull(單頭(舊單))
        Assert.AreEqual(1, 明細(舊單).Rows.Count)
    End Sub

    <Test>
    Public Sub 修改待審核單的明細()
        Dim 單號 = 新單("", "", "管理部", 100)
        Dim f = 開啟()
        點選列(f.一級未審核_dgv, "流水號", 單號)
        f.修改_bt.PerformClick()
        f.明細_dgv.Rows(0).Cells("金額").Value = 150
        f.修改存檔_bt.PerformClick()
        Assert.AreEqual(150D, 明細(單號).Rows(0)("金額"))
        ' After saving the edit, 修改_bt is enabled again.
        Assert.IsTrue(f.修改_bt.Enabled)
    End Sub

    <Test>
    Public Sub 刪除整張單需確認()
        ' A two-line slip. The whole slip, header and lines, is removed only after OK.
        Dim 單號 = 新單("", "", "管理部", 100, 50)
        Dim f = 開啟()
        點選列(f.一級未審核_dgv, "流水號", 單號)
        對話框.回答("Cancel")
        f.刪除1_bt.PerformClick()
        Assert.IsNotNull(單頭(單號))
        對話框.回答("OK")
        f.刪除1_bt.PerformClick()
        Assert.IsNull(單頭(單號))
        Assert.AreEqual(0, 明細(單號).Rows.Count)
        Assert.That(單號們(f.一級未審核_dgv), Has.No.Member(單號))
    End Sub

    <Test>
    Public Sub 四個狀態清單依帳本列出()
        ' One slip per status. The reviewer and approver values place each slip in exactly one of
        ' the four lists.
        Dim 待審 = 新單("", "", "管理部", 1)
        Dim 審廢 = 新單("作廢-主管", "", "管理部", 1)
        Dim 待核 = 新單("主管", "", "管理部", 1)
        Dim 核廢 = 新單("主管", "作廢-總經理", "管理部", 1)
        Dim f = 開啟()
        Assert.That(單號們(f.一級未審核_dgv), Has.Member(待審).And.No.Member(審廢))
        Assert.That(單號們(f.一級作廢_dgv), Has.Member(審廢).And.No.Member(待核))
        Assert.That(單號們(f.二級未核准_dgv), Has.Member(待核).And.No.Member(核廢))
        Assert.That(單號們(f.二級作廢_dgv), Has.Member(核廢).And.No.Member(待審))
        點選列(f.二級未核准_dgv, "流水號", 待核)
        ' Editing is disabled for a slip that has already passed review.
        Assert.IsFalse(f.修改_bt.Enabled)
        f.帳本名稱_cb.SelectedItem = "其他帳本"
        ' Changing the ledger name also shows that ledger's number, and the lists follow the new
        ' ledger.
        Assert.AreEqual("LN998", f.帳本編號_cb.Text)
        Assert.That(單號們(f.一級未審核_dgv), Has.No.Member(待審))
    End Sub

    ''' <summary>
    ''' 申請完成 while a detail cell is still being edited: the typed value is saved, the grid is emptied and the screen
    ''' stays, with no message-loop error.
    ''' </summary>
    <Test>
    Public Sub 明細儲存格編輯中按申請完成()
        ' Leaves the 備註 cell in edit mode with uncommitted text, then submits. The typed text must
        ' still be saved, and no exception may reach the message loop.
        Dim f = 開啟()
        f.開立零用金支付單_bt.PerformClick()
        Dim 單號 = f.零用金單號_tb.Text
        f.新增_bt.PerformClick()
        f.明細_dgv.CurrentCell = f.明細_dgv.Rows(0).Cells("備註")
        f.明細_dgv.BeginEdit(True)
        f.明細_dgv.EditingControl.Text = "急件"
        Assert.IsEmpty(訊息迴圈例外(AddressOf f.申請完成_bt.PerformClick))
        Assert.AreEqual("急件", 明細(單號).Rows(0)("備註"))
        ' After submitting, the grid is empty and the form is still shown.
        Assert.AreEqual(0, f.明細_dgv.Rows.Count)
        Assert.IsTrue(f.Visible)
    End Sub

    <Test>
    Public Sub 用途含單引號的明細照常存檔()
        Dim 單號 = 新單("", "", "管理部", 100)
        Dim f = 開啟()
        點選列(f.一級未審核_dgv, "流水號", 單號)
        f.修改_bt.PerformClick()
        ' The apostrophe in the purpose must be stored as typed.
        f.明細_dgv.Rows(0).Cells("用途").Value = "O'Neil 午餐"
        f.修改存檔_bt.PerformClick()
        Assert.AreEqual("O'Neil 午餐", 明細(單號).Rows(0)("用途"))
    End Sub
End Class
