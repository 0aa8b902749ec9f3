''' <summary>General-material supplier data: add takes the next number, edit after a search, delete, print.</summary>
<TestFixture>
Public Class 供應商_一般物料測試
    Inherits 採購人事測試

    Private Function 開啟() As 供應商_一般物料
        登入.管理員().一般物料供應商資料管理ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.供應商_一般物料
    End Function

    Private Function 供應商(編號 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 供應商清單_一般物料 WHERE 供應商編碼 = @P1", 編號)
    End Function

    Private Function 既有供應商(公司名 As String) As String
        Dim 編號 = 唯一("GA")
        測試環境.執行("INSERT INTO 供應商清單_一般物料 (供應商編碼, 廠商, 公司名, 公司傳真3) VALUES (@P1, N'文具行', @P2, N'')", 編號, 公司名)
        Return 編號
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.供應商_一般物料.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 新增供應商取下一個編號並列入清單()
        測試環境.執行("INSERT INTO 供應商清單_一般物料 (供應商編碼, 廠商) VALUES (N'GS89999', N'編號基準')")
        Dim f = 開啟()
        ' 供應商簡稱_tb is saved to 廠商, and the fax and contact boxes go to the columns of the same
        ' names.
        f.供應商簡稱_tb.Text = "辦公用品" : f.公司傳真3_tb.Text = "02-3333" : f.聯繫人1_tb.Text = "王先生"
        f.新增_bt.PerformClick()
        Dim 列 = 供應商("GS90000").Rows(0)
        Assert.AreEqual("辦公用品", 列("廠商"))
        Assert.AreEqual("02-3333", 列("公司傳真3"))
        Assert.AreEqual("王先生", 列("聯繫人1"))
        Assert.That(欄值(f.主表單_dgv, "供應商編碼"), Has.Member("GS90000"))
    End Sub

    <Test>
    Public Sub 搜尋後選取並修改供應商()
        Dim 關鍵字 = 唯一("K")
        ' Only 編號's company name contains the keyword, so the search must leave out 不中.
        Dim 編號 = 既有供應商("公司" & 關鍵字), 不中 = 既有供應商("其他")
        Dim f = 開啟()
        對話框.回答(關鍵字)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({編號}, 欄值(f.主表單_dgv, "供應商編碼"))
        點選列(f.主表單_dgv, "供應商編碼", 編號)
        ' 聯繫人2信箱_tb is saved to 聯繫人2郵箱, and 公司名 keeps the value loaded from the selected row.
        f.供應商簡稱_tb.Text = "文具批發" : f.聯繫人2信箱_tb.Text = "c@x.tw"
        f.修改_bt.PerformClick()
        Dim 列 = 供應商(編號).Rows(0)
        Assert.AreEqual("文具批發", 列("廠商"))
        Assert.AreEqual("c@x.tw", 列("聯繫人2郵箱"))
        Assert.AreEqual("公司" & 關鍵字, 列("公司名"))
    End Sub

    <Test>
    Public Sub 名稱含單引號的供應商可新增_搜尋與修改()
        測試環境.執行("INSERT INTO 供應商清單_一般物料 (供應商編碼, 廠商) VALUES (N'GS79999', N'編號基準')")
        Dim 簡稱 = "O'Neil " & 唯一("K")
        Dim f = 開啟()
        f.供應商簡稱_tb.Text = 簡稱 : f.公司名_tb.Text = "O'Neil 文具行" : f.聯繫人1_tb.Text = "D'Angelo"
        f.新增_bt.PerformClick()
        ' The new number is read back from the form instead of being predicted.
        Dim 編號 = f.供應商編號_tb.Text
        Dim 列 = 供應商(編號).Rows(0)
        Assert.AreEqual({簡稱, "O'Neil 文具行", "D'Angelo"}, {列("廠商"), 列("公司名"), 列("聯繫人1")})
        對話框.回答(簡稱)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({編號}, 欄值(f.主表單_dgv, "供應商編碼"))
        點選列(f.主表單_dgv, "供應商編碼", 編號)
        f.公司地址_tb.Text = "King's Road 1"
        f.修改_bt.PerformClick()
        列 = 供應商(編號).Rows(0)
        Assert.AreEqual({簡稱, "King's Road 1"}, {列("廠商"), 列("公司地址")})
    End Sub

    <Test>
    Public Sub 刪除供應商_取消則保留()
        Dim 編號 = 既有供應商("將刪除")
        Dim f = 開啟()
        點選列(f.主表單_dgv, "供應商編碼", 編號)
        對話框.回答("Cancel", "OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(1, 供應商(編號).Rows.Count)
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 供應商(編號).Rows.Count)
        ' After the confirmed delete the number box is cleared.
        Assert.AreEqual("", f.供應商編號_tb.Text)
    End Sub

    <Test>
    Public Sub 列印供應商資料表到Excel()
        Dim 編號 = 既有供應商("印表公司")
        Dim f = 開啟()
        在對話中(Of 列印_供應商資料表)(Sub() f.列印_bt.PerformClick(), Sub(p) p.Button11.PerformClick())
        Dim 表 = 最新活頁簿().ActiveSheet
        ' The printed sheet is searched from row 3 down, over up to 1000 rows, for the number in
        ' column 1. The company name is in column 3.
        Dim 列 = Enumerable.Range(3, 1000).First(Function(r) 表.Cells(r, 1).Value IsNot Nothing AndAlso 表.Cells(r, 1).Value.ToString = 編號)
        Assert.AreEqual("印表公司", 表.Cells(列, 3).Value)
    End Sub
End Class
