''' <summary>零用金支付對帳表: list by ledger/period/department, save bookkeeping, cashier payment and category, no rewrite once booked, print details.</summary>
<TestFixture>
Public Class 零用金支付_對帳表測試
    ''' <summary>
    ''' Makes sure both ledgers exist, opens the screen and lists 測試帳本 with the other filters at
    ''' their defaults.
    ''' </summary>
    Private Function 開啟() As 零用金支付_對帳表
        準備帳本()
        登入.管理員().零用金支付對帳表ToolStripMenuItem.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.零用金支付_對帳表
        f.帳本名稱_cb.SelectedItem = "測試帳本"
        f.查詢_bt.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Finds a grid row by slip number and line number. First throws when no row matches, which
    ''' fails the test.
    ''' </summary>
    Private Function 列(f As 零用金支付_對帳表, 單號 As String, 項次 As String) As DataGridViewRow
        Return f.對帳_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("流水號").Value.ToString = 單號 AndAlso r.Cells("項次").Value.ToString = 項次)
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 依帳本期間與部門列出已核准單()
        ' Listed slips need both a reviewer and an approver. 未核 has no approver, so it must not
        ' appear.
        Dim 管理 = 新單("主管", "總經理", "管理部", 10)
        Dim 業務 = 新單("主管", "總經理", "業務部", 20)
        Dim 未核 = 新單("主管", "", "管理部", 30)
        Dim f = 開啟()
        Assert.That(單號們(f.對帳_dgv), Has.Member(管理).And.Member(業務).And.No.Member(未核))
        f.部門_cb.SelectedItem = "業務部"
        f.查詢_bt.PerformClick()
        Assert.That(單號們(f.對帳_dgv), Has.Member(業務).And.No.Member(管理))
        f.部門_cb.SelectedIndex = 0
        ' Picks a month index other than today's: 2 in January, 1 in any other month. Slips dated
        ' today then drop out.
        f.月份_cb.SelectedIndex = If(Month(Today) = 1, 2, 1)
        f.查詢_bt.PerformClick()
        Assert.That(單號們(f.對帳_dgv), Has.No.Member(管理))
        f.月份_cb.SelectedIndex = 0
        f.帳本名稱_cb.SelectedItem = "其他帳本"
        f.查詢_bt.PerformClick()
        Assert.That(單號們(f.對帳_dgv), Has.No.Member(管理))
    End Sub

    <Test>
    Public Sub 會計作帳出納付款與分類存檔()
        Dim 單號 = 新單("主管", "總經理", "管理部", 10, 20)
        Dim f = 開啟()
        列(f, 單號, "01").Cells("會計作業").Value = True
        列(f, 單號, "01").Cells("現金").Value = True
        列(f, 單號, "02").Cells("出納作業").Value = True
        列(f, 單號, "02").Cells("公帳").Value = True
        f.存檔_bt.PerformClick()
        Dim 行 = 明細(單號).Rows
        ' Each line stores only its own ticks, and the other flags stay False.
        Assert.AreEqual({True, False, True, False}, {行(0)("會計"), 行(0)("出納"), 行(0)("現金"), 行(0)("公帳")})
        Assert.AreEqual({False, True, False, True}, {行(1)("會計"), 行(1)("出納"), 行(1)("現金"), 行(1)("公帳")})
        ' The header records the logged-in user as bookkeeper and cashier, plus today's date in
        ' yyyy/MM/dd form.
        Assert.AreEqual({"系統管理員", Format(Today, "yyyy/MM/dd"), "系統管理員"}, {單頭(單號)("會計"), 單頭(單號)("作帳日期"), 單頭(單號)("出納")})
        Assert.IsTrue(CBool(列(f, 單號, "01").Cells("會計作業").Value))
    End Sub

    <Test>
    Public Sub 已作帳的行不重寫作帳人()
        ' The slip is seeded as already booked by an earlier bookkeeper. Saving again must leave
        ' that name and date untouched.
        Dim 單號 = 新單("主管", "總經理", "管理部", 10)
        測試環境.執行("UPDATE 零用金支付明細 SET 會計 = 1 WHERE 流水號 = @P1", 單號)
        測試環境.執行("UPDATE 零用金支付表 SET 會計 = N'前任會計', 作帳日期 = N'2000/01/01' WHERE 流水號 = @P1", 單號)
        Dim f = 開啟()
        Assert.IsTrue(CBool(列(f, 單號, "01").Cells("會計作業").Value))
        f.存檔_bt.PerformClick()
        Assert.AreEqual({"前任會計", "2000/01/01"}, {單頭(單號)("會計"), 單頭(單號)("作帳日期")})
    End Sub

    <Test>
    Public Sub 列印對帳明細到Excel()
        Dim 單號 = 新單("主管", "總經理", "業務部", 10)
        Dim f = 開啟()
        f.部門_cb.SelectedItem = "業務部"
        f.查詢_bt.PerformClick()
        在對話中(Of 列印_零用金支付明細)(Sub() f.列印_bt.PerformClick(), Sub(p) p.Button11.PerformClick())
        Dim 表 = 最新活頁簿().Worksheets(1)
        ' Slip numbers are read from column 1 starting at row 3, one row per grid row, and must
        ' match the grid's order.
        Dim 單號欄 = Enumerable.Range(3, f.對帳_dgv.Rows.Count).Select(Function(r) CStr(表.Cells(r, 1).Value)).ToArray
        Assert.AreEqual(單號們(f.對帳_dgv), 單號欄)
        Assert.That(單號欄, Has.Member(單號))
    End Sub
End Class
