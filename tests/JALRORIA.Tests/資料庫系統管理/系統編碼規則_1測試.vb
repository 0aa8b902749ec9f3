''' <summary>系統編碼規則_1: loads the lists and server status; add, edit (InputBox), delete in each list; ledger numbers; picture server limit; picture database; LOG truncation.</summary>
<TestFixture>
Public Class 系統編碼規則_1測試
    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.系統編碼規則_1.Close()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' The menu click opens the screen, and the default instance it returns is the one TearDown
    ''' closes.
    ''' </summary>
    Private Function 開啟() As Global.JALRORIA.系統編碼規則_1
        登入.管理員().系統編碼規則1ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.系統編碼規則_1
    End Function

    ''' <summary>
    ''' This searches the whole control tree; Single throws when no control or more than one has the
    ''' name, so a mistyped test-case name fails at once.
    ''' </summary>
    Private Function 控制項(Of T As Control)(f As Form, 名稱 As String) As T
        Return CType(f.Controls.Find(名稱, True).Single, T)
    End Function

    <Test>
    Public Sub 載入清單與伺服器狀態()
        Dim f = 開啟()
        For Each 表 In {f.部件大項_dgv, f.貼標大項_dgv, f.報表及對帳單年份_dgv, f.部門_dgv, f.職稱_dgv, f.請假類別_dgv, f.廠商類別管理_dgv, f.模具結構_dgv, f.模具材料_dgv}
            Assert.That(表.Rows.Count, [Is].GreaterThan(0), 表.Name)
        Next
        ' The database list must hold exactly these two names in this order, and 10240 is the
        ' picture-server limit that 儲存圖片伺服器上限並重新讀取 restores.
        Assert.AreEqual({"BRINOMEX-MES-SYS", "BRINOMEX-PIC-01"}, f.資料庫清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value).ToArray)
        Assert.AreEqual(10240, f.MAX_nud.Value)
        Assert.That(f.伺服器狀態_dgv.Rows.Count, [Is].GreaterThanOrEqualTo(2))
        ' Column 5 of the status grid must be the progress-bar column type.
        Assert.IsInstanceOf(Of Global.JALRORIA.DGV進度條.DataGridViewProgressColumn)(f.伺服器狀態_dgv.Columns(5))
        Assert.AreEqual("BRINOMEX-PIC-01", f.圖片資料庫管理_dgv.Rows(0).Cells(0).Value)
    End Sub

    ''' <summary>
    ''' Each case gives the text box, the button prefix (新增_bt, 修改_bt and 刪除_bt are appended to it),
    ''' then the table and column that 筆數 queries directly.
    ''' </summary>
    <TestCase("部件大項分類大項_tb", "部件大項分類", "部件大項分類", "部件類別")>
    <TestCase("貼標對應名稱清單_tb", "貼標對應名稱", "貼標對應名稱清單", "貼標對應名稱")>
    <TestCase("報表及對帳單年份_tb", "報表及對帳單年份", "年份清單", "年份")>
    <TestCase("部門清單管理_tb", "部門清單管理", "METOO部門清單", "部門")>
    <TestCase("職稱清單管理_tb", "職稱清單管理", "METOO職稱清單", "職稱")>
    <TestCase("請假類別管理_tb", "請假類別管理", "METOO請假類別", "請假類別")>
    <TestCase("廠商類別管理類別_tb", "廠商類別管理", "廠商類別", "廠商類別")>
    <TestCase("模具開發用結構_tb", "模具開發用結構", "模具開發用結構清單", "結構")>
    <TestCase("模具開發用材質_tb", "模具開發用材質", "模具開發用材質清單", "材質")>
    <TestCase("楦頭縮寫管理_tb", "楦頭縮寫管理", "楦頭縮寫管理", "縮寫")>
    <TestCase("客戶_tb", "客戶清單", "客戶控制表", "客戶簡稱")>
    <TestCase("品牌清單_tb", "品牌清單", "MTTOOCUST清單", "CUST")>
    Public Sub 清單新增修改刪除(框名 As String, 鈕名 As String, 表 As String, 欄 As String)
        Dim 舊 = 唯一("L"), 新 = 唯一("M")
        ' The table and column from the test case are spliced into the SQL text; only the value
        ' goes as a parameter.
        Dim 筆數 = Function(值 As String) 測試環境.查詢($"SELECT {欄} FROM {表} WHERE {欄} = @P1", 值).Rows.Count
        Dim f = 開啟()
        Dim 框 = 控制項(Of TextBox)(f, 框名)
        框.Text = 舊
        控制項(Of Button)(f, 鈕名 & "新增_bt").PerformClick()
        Assert.AreEqual(1, 筆數(舊))
        Assert.AreEqual({"新增完成"}, 對話框.訊息)
        框.Text = 舊
        對話框.回答(新)
        控制項(Of Button)(f, 鈕名 & "修改_bt").PerformClick()
        ' Editing renames rather than adds: the old value is gone, and the new one, given as the
        ' InputBox answer, is present once.
        Assert.AreEqual({0, 1}, {筆數(舊), 筆數(新)})
        框.Text = 新
        控制項(Of Button)(f, 鈕名 & "刪除_bt").PerformClick()
        Assert.AreEqual(0, 筆數(新))
    End Sub

    <Test>
    Public Sub 重複空白或未輸入修改內容被拒()
        Dim f = 開啟()
        f.部門清單管理_tb.Text = "業務部"
        f.部門清單管理新增_bt.PerformClick()
        f.部門清單管理_tb.Text = ""
        f.部門清單管理新增_bt.PerformClick()
        f.部門清單管理_tb.Text = "業務部"
        對話框.回答("Cancel")
        f.部門清單管理修改_bt.PerformClick()
        ' The first add is refused as a duplicate, so 業務部 must already be in the list. The blank
        ' add follows, then the edit prompt's text and the reply to its cancelled answer.
        Assert.AreEqual({"資料重複，請從新輸入或檢查", "資料有缺或有誤，請重新檢查", "請輸入要修改的內容", "沒有輸入修改內容"}, 對話框.訊息)
        Assert.AreEqual(1, 測試環境.查詢("SELECT 部門 FROM METOO部門清單 WHERE 部門 = N'業務部'").Rows.Count)
    End Sub

    <Test>
    Public Sub 帳本依序編號新增修改刪除()
        Dim 名稱 = 唯一("帳"), 新名 = 唯一("帳")
        Dim 最後 = 測試環境.查詢("SELECT TOP (1) 編號 FROM 財務帳本編號 ORDER BY 編號 DESC")
        ' The expected number is the highest number's last three digits plus one, zero-padded:
        ' with LN998 highest this gives LN999, and with an empty table LN001.
        Dim 編號 = "LN" & Format(If(最後.Rows.Count = 0, 0, CInt(Right(最後.Rows(0)(0).ToString, 3))) + 1, "000")
        Dim f = 開啟()
        對話框.回答(名稱)
        f.帳本_新增_bt.PerformClick()
        Assert.AreEqual(名稱, 測試環境.查詢("SELECT 帳本名稱 FROM 財務帳本編號 WHERE 編號 = @P1", 編號).Rows(0)(0))
        對話框.回答(名稱)
        f.帳本_新增_bt.PerformClick()
        ' Adding the same name a second time must not create another ledger.
        Assert.AreEqual(1, 測試環境.查詢("SELECT 編號 FROM 財務帳本編號 WHERE 帳本名稱 = @P1", 名稱).Rows.Count)
        點選列(f.帳本_dgv, "帳本名稱", 名稱)
        Assert.AreEqual(編號, f.帳本編號_tb.Text)
        對話框.回答(新名)
        f.帳本_修改_bt.PerformClick()
        Assert.AreEqual(新名, 測試環境.查詢("SELECT 帳本名稱 FROM 財務帳本編號 WHERE 編號 = @P1", 編號).Rows(0)(0))
        ' Delete acts on the row that 點選列 selected, with no answer set beforehand.
        f.帳本_刪除_bt.PerformClick()
        Assert.AreEqual(0, 測試環境.查詢("SELECT 編號 FROM 財務帳本編號 WHERE 編號 = @P1", 編號).Rows.Count)
    End Sub

    <Test>
    Public Sub 刪除時按取消不刪除()
        Dim 名稱 = 唯一("L")
        Dim f = 開啟()
        f.職稱清單管理_tb.Text = 名稱
        f.職稱清單管理新增_bt.PerformClick()
        f.職稱清單管理_tb.Text = 名稱
        對話框.回答("Cancel")
        ' Cancel at the delete confirmation must leave the row in place.
        f.職稱清單管理刪除_bt.PerformClick()
        Assert.AreEqual(1, 測試環境.查詢("SELECT 職稱 FROM METOO職稱清單 WHERE 職稱 = @P1", 名稱).Rows.Count)
    End Sub

    <Test>
    Public Sub 帳本名稱按取消不新增()
        ' Counts the ledgers with an empty name, so a cancelled name prompt that still saved a row
        ' would show as one more.
        Dim 空白帳本 = Function() 測試環境.查詢("SELECT 編號 FROM 財務帳本編號 WHERE 帳本名稱 = N''").Rows.Count
        Dim 原有 = 空白帳本()
        Dim f = 開啟()
        對話框.回答("Cancel")
        f.帳本_新增_bt.PerformClick()
        Assert.AreEqual(原有, 空白帳本())
    End Sub

    <Test>
    Public Sub 儲存圖片伺服器上限並重新讀取()
        Dim f = 開啟()
        ' Finally puts the limit back to 10240, the value 載入清單與伺服器狀態 expects, even when an assert
        ' fails.
        Try
            f.MAX_nud.Value = 20480
            f.重新讀取_bt.PerformClick()
            Assert.AreEqual(20480, 測試環境.查詢("SELECT 圖片伺服器上限 FROM 版本號管理").Rows(0)(0))
            ' Re-reading rebuilds the status grid; exactly one 容量 column shows the columns were
            ' not added twice.
            Assert.AreEqual(1, f.伺服器狀態_dgv.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Name = "容量"))
        Finally
            測試環境.執行("UPDATE 版本號管理 SET 圖片伺服器上限 = 10240")
        End Try
    End Sub

    <Test>
    Public Sub 圖片資料庫項目新增後修改()
        Dim 名稱 = 唯一("PIC")
        ' Returns 是否可用 for every row with this name, so the array's length also checks that the
        ' second edit updated the row instead of adding one.
        Dim 可用 = Function() 測試環境.查詢("SELECT 是否可用 FROM 圖片資料庫管理 WHERE 圖片資料庫 = @P1", 名稱).Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray
        Dim f = 開啟()
        f.圖片資料庫名稱_tb.Text = 名稱
        f.是否可用_ch.Checked = True
        ' The edit button adds a name that is not yet listed.
        f.圖片資料庫管理修改_bt.PerformClick()
        Assert.AreEqual({True}, 可用())
        點選列(f.圖片資料庫管理_dgv, "圖片資料庫", 名稱)
        Assert.IsTrue(f.是否可用_ch.Checked)
        f.是否可用_ch.Checked = False
        f.圖片資料庫管理修改_bt.PerformClick()
        Assert.AreEqual({False}, 可用())
        測試環境.執行("DELETE FROM 圖片資料庫管理 WHERE 圖片資料庫 = @P1", 名稱)
    End Sub

    <Test>
    Public Sub 截斷每個資料庫的LOG檔()
        Dim f = 開啟()
        ' After truncation the main database must still use the FULL recovery model.
        f.LOG檔截斷3_bt.PerformClick()
        Assert.AreEqual({"伺服器截斷完成!!!"}, 對話框.訊息)
        Assert.AreEqual({"FULL"}, 測試環境.查詢("SELECT recovery_model_desc FROM sys.databases WHERE name = N'BRINOMEX-MES-SYS'").Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray)
    End Sub
End Class
