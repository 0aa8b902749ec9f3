''' <summary>供應商管理 (製鞋樣品): add takes the next number, edit, delete rules, search, print, supplier category list.</summary>
<TestFixture>
Public Class 供應商管理_製鞋樣品測試
    Inherits 採購人事測試

    Private Function 開啟() As 供應商管理_製鞋樣品
        登入.管理員().供應商管理ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.供應商管理_製鞋樣品
    End Function

    Private Function 供應商(簡稱 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 供應商清單 WHERE 廠商 = @P1", 簡稱)
    End Function

    ''' <summary>Adds a supplier (number starting with SA, sorted before the new SU numbers); returns the number.</summary>
    Private Function 既有供應商(簡稱 As String, Optional 公司名 As String = "", Optional 類別 As String = "") As String
        ' The "SA" prefix keeps these numbers apart from the new SU numbers.
        Dim 編號 = 唯一("SA")
        測試環境.執行("INSERT INTO 供應商清單 (供應商編碼, 廠商, 公司名, 公司傳真3, 停用) VALUES (@P1, @P2, @P3, @P4, 0)", 編號, 簡稱, 公司名, 類別)
        Return 編號
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.供應商管理_製鞋樣品.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 新增供應商取下一個編號並列入清單()
        測試環境.執行("INSERT INTO 供應商清單 (供應商編碼, 廠商, 停用) VALUES (N'SU89999', N'編號基準廠', 0)")
        Dim 簡稱 = 唯一("新廠")
        Dim f = 開啟()
        ' The category combo is saved to 公司傳真3, and a new supplier is stored with 停用 False.
        f.供應商簡稱_tb.Text = 簡稱 : f.公司名_tb.Text = "新鞋材公司" : f.廠商類別_cb.Text = "大底廠" : f.聯繫人2信箱_tb.Text = "b@x.tw"
        f.新增_bt.PerformClick()
        Dim 列 = 供應商(簡稱).Rows(0)
        Assert.AreEqual("SU90000", 列("供應商編碼"))
        Assert.AreEqual("大底廠", 列("公司傳真3"))
        Assert.AreEqual("b@x.tw", 列("聯繫人2郵箱"))
        Assert.AreEqual(False, 列("停用"))
        Assert.That(欄值(f.主表單_dgv, "廠商"), Has.Member(簡稱))
    End Sub

    <Test>
    Public Sub 修改供應商寫回欄位與停用()
        Dim 簡稱 = 唯一("改廠")
        Dim 編號 = 既有供應商(簡稱, "舊名", "模具廠")
        Dim f = 開啟()
        點選列(f.主表單_dgv, "供應商編碼", 編號)
        ' Selecting a row shows the stored 公司傳真3 as the category.
        Assert.AreEqual("模具廠", f.廠商類別_cb.Text)
        f.公司名_tb.Text = "新名" : f.聯繫人3電話_tb.Text = "0912" : f.停用_ch.Checked = True
        f.修改_bt.PerformClick()
        Dim 列 = 供應商(簡稱).Rows(0)
        Assert.AreEqual("新名", 列("公司名"))
        Assert.AreEqual("0912", 列("聯繫人3電話"))
        Assert.AreEqual(True, 列("停用"))
    End Sub

    <Test>
    Public Sub 樣品單部件用到的供應商不可刪除_未用到的可刪除()
        Dim 用名 = 唯一("用廠"), 空名 = 唯一("空廠")
        Dim 用 = 既有供應商(用名), 空 = 既有供應商(空名)
        測試環境.執行("INSERT INTO 樣品訂單部件表 (SO, 部件, 廠商) VALUES (N'SO-T1', N'A1', @P1)", 用名)
        Dim f = 開啟()
        點選列(f.主表單_dgv, "供應商編碼", 用)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("該供應商已用於樣品單部件，不可刪除"))
        Assert.AreEqual(1, 供應商(用名).Rows.Count)
        點選列(f.主表單_dgv, "供應商編碼", 空)
        對話框.回答("Cancel", "OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(1, 供應商(空名).Rows.Count)
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 供應商(空名).Rows.Count)
        Assert.That(欄值(f.主表單_dgv, "供應商編碼"), Has.No.Member(空))
    End Sub

    <Test>
    Public Sub 搜尋只列出符合關鍵字的供應商並可選取()
        Dim 關鍵字 = 唯一("K")
        ' Only 中 has the keyword in its company name, so the search must list it alone.
        Dim 中 = 既有供應商(唯一("搜廠"), "公司" & 關鍵字, "面料廠"), 不中 = 既有供應商(唯一("搜廠"))
        Dim f = 開啟()
        對話框.回答(關鍵字)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({中}, 欄值(f.主表單_dgv, "供應商編碼"))
        點選列(f.主表單_dgv, "供應商編碼", 中)
        Assert.AreEqual("面料廠", f.廠商類別_cb.Text)
    End Sub

    <Test>
    Public Sub 名稱含單引號的供應商可新增_搜尋_修改與刪除()
        測試環境.執行("INSERT INTO 供應商清單 (供應商編碼, 廠商, 停用) VALUES (N'SU79999', N'編號基準廠', 0)")
        Dim 簡稱 = "O'Neil " & 唯一("K")
        Dim f = 開啟()
        f.供應商簡稱_tb.Text = 簡稱 : f.公司名_tb.Text = "O'Neil 鞋材" : f.公司地址_tb.Text = "King's Road 1"
        f.新增_bt.PerformClick()
        Dim 編號 = f.供應商編號_tb.Text
        Dim 列 = 供應商(簡稱).Rows(0)
        Assert.AreEqual({編號, "O'Neil 鞋材", "King's Road 1"}, {列("供應商編碼"), 列("公司名"), 列("公司地址")})
        對話框.回答(簡稱)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({編號}, 欄值(f.主表單_dgv, "供應商編碼"))
        點選列(f.主表單_dgv, "供應商編碼", 編號)
        f.聯繫人1_tb.Text = "D'Angelo"
        f.修改_bt.PerformClick()
        Assert.AreEqual("D'Angelo", 供應商(簡稱).Rows(0)("聯繫人1"))
        對話框.回答("OK")
        ' The queued OK confirms deleting the apostrophe-named supplier.
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 供應商(簡稱).Rows.Count)
    End Sub

    <Test>
    Public Sub 列印供應商資料表到Excel()
        Dim 簡稱 = 唯一("印廠")
        Dim 編號 = 既有供應商(簡稱, "印刷公司", "配件廠")
        Dim f = 開啟()
        在對話中(Of 列印_供應商資料表)(Sub() f.列印_bt.PerformClick(), Sub(p) p.Button11.PerformClick())
        Dim 表 = 最新活頁簿().ActiveSheet
        ' In the print, column 1 holds the number, column 2 the short name and column 10 the
        ' category.
        Dim 列 = Enumerable.Range(3, 1000).First(Function(r) 表.Cells(r, 1).Value IsNot Nothing AndAlso 表.Cells(r, 1).Value.ToString = 編號)
        Assert.AreEqual(簡稱, 表.Cells(列, 2).Value)
        Assert.AreEqual("配件廠", 表.Cells(列, 10).Value)
        Assert.That(對話框.訊息, Has.Member("列印完成"))
    End Sub

    <Test>
    Public Sub 廠商類別清單修改後下拉清單更新()
        Dim 類別 = 唯一("類")
        Dim f = 開啟()
        清單新增(f.廠商類別清單_bt, 類別)
        Assert.That(f.廠商類別_cb.Items.Cast(Of Object).Select(Function(x) x.ToString), Has.Member(類別))
    End Sub
End Class
