''' <summary>一般物料請購單一覽表: approved list and details, mark as purchased, turn into a petty-cash payment slip.</summary>
<TestFixture>
Public Class 一般物料請購單一覽表測試
    Inherits 採購人事測試

    Private Function 開啟() As 一般物料請購單一覽表
        登入.管理員().一般物料請購單一覽表ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.一般物料請購單一覽表
    End Function

    ''' <summary>
    ''' Both forms are closed because the transfer test opens 零用金支付申請.
    ''' </summary>
    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.一般物料請購單一覽表.Close()
        Global.JALRORIA.My.MyProject.Forms.零用金支付申請.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 一覽表列出已核准請購單與明細並標記已採購一次()
        Dim 單號 = 請購單("總經理")
        ' A request with an empty approver must not appear among the approved ones.
        Dim 未核 = 請購單("")
        Dim f = 開啟()
        點選列(f.已審核_dgv, "請購單號", 單號)
        Assert.That(欄值(f.已審核_dgv, "請購單號"), Has.No.Member(未核))
        ' The two detail lines are compared as amounts with two decimals, 20.00 and 50.00.
        Assert.AreEqual({"20.00", "50.00"}, 欄值(f.明細_dgv, "金額").Select(Function(x) Format(CDec(x), "0.00")))
        f.已採購_bt.PerformClick()
        Assert.AreEqual(True, 請購單控制表(單號).Rows(0)("已採購"))
        ' The second press finds the request already marked and only shows the message.
        f.已採購_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("該請購單已採購"))
    End Sub

    <Test>
    Public Sub 轉成零用金支付單並出現在零用金支付申請()
        Dim 帳本 = 唯一("B"), 帳名 = 唯一("帳")
        測試環境.執行("INSERT INTO 財務帳本編號 (編號, 帳本名稱) VALUES (@P1, @P2)", 帳本, 帳名)
        Dim 單號 = 請購單("總經理")
        Dim f = 開啟()
        點選列(f.已審核_dgv, "請購單號", 單號)
        f.帳本編號_cb.Text = 帳本
        ' The transfer creates a petty-cash slip numbered "PC-" plus today's yyyyMMdd plus "-", on
        ' the chosen ledger. Each request line becomes one payment line in order: 筆 20.00 and 紙
        ' 50.00.
        f.轉請款_bt.PerformClick()
        Dim 零用金單號 = 請購單控制表(單號).Rows(0)("零用金單號").ToString
        Assert.That(零用金單號, Does.StartWith("PC-" & Format(Today, "yyyyMMdd") & "-"))
        Assert.AreEqual(True, 請購單控制表(單號).Rows(0)("轉請款"))
        Assert.AreEqual(帳本, 測試環境.查詢("SELECT 帳本編號 FROM 零用金支付表 WHERE 流水號 = @P1", 零用金單號).Rows(0)(0))
        Dim 支付 = 測試環境.查詢("SELECT 用途, 金額 FROM 零用金支付明細 WHERE 流水號 = @P1 ORDER BY 項次", 零用金單號)
        Assert.AreEqual({"筆:20.00", "紙:50.00"}, 支付.Rows.Cast(Of DataRow).Select(Function(r) r("用途") & ":" & Format(r("金額"), "0.00")))
        f.轉請款_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("該請購單已轉請款"))
        f.Close()
        登入.管理員().零用金支付申請ToolStripMenuItem1.PerformClick()
        Dim 零用金 = Global.JALRORIA.My.MyProject.Forms.零用金支付申請
        零用金.帳本名稱_cb.Text = 帳名
        Assert.That(欄值(零用金.一級未審核_dgv, "流水號"), Has.Member(零用金單號))
    End Sub

    <Test>
    Public Sub 品名與用途含單引號的請購單照常轉成零用金支付單()
        Dim 帳本 = 唯一("B")
        測試環境.執行("INSERT INTO 財務帳本編號 (編號, 帳本名稱) VALUES (@P1, @P2)", 帳本, 唯一("帳"))
        Dim 單號 = 請購單("總經理")
        測試環境.執行("UPDATE 一般物料請購單明細表 SET 品名 = @P2, 用途 = @P3 WHERE 請購單號 = @P1 AND 項次 = N'01'", 單號, "O'Neil 筆", "King's 文具")
        Dim f = 開啟()
        點選列(f.已審核_dgv, "請購單號", 單號)
        f.帳本編號_cb.Text = 帳本
        f.轉請款_bt.PerformClick()
        Dim 零用金單號 = 請購單控制表(單號).Rows(0)("零用金單號").ToString
        Dim 支付 = 測試環境.查詢("SELECT 用途, 備註 FROM 零用金支付明細 WHERE 流水號 = @P1 ORDER BY 項次", 零用金單號)
        ' The slip's 用途 takes the request's 品名, and its 備註 takes the request's 用途, apostrophes
        ' kept: "O'Neil 筆:King's 文具".
        Assert.AreEqual({"O'Neil 筆:King's 文具", "紙:影印"}, 支付.Rows.Cast(Of DataRow).Select(Function(r) r("用途") & ":" & r("備註")))
    End Sub
End Class
