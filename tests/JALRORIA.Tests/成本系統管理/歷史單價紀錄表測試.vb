''' <summary>歷史單價紀錄表: add (plain/copy), save, edit, delete, search, shoe picture, customer->style drop-down, closing unsaved.</summary>
<TestFixture>
Public Class 歷史單價紀錄表測試
    Private Function 開啟() As 歷史單價紀錄表
        登入.管理員().歷史單價紀錄表ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.歷史單價紀錄表
    End Function

    ''' <summary>Master data the drop-down lists need: a customer, its style (客戶-S/名A), 廠A, 黑.</summary>
    Private Sub 主檔(客戶 As String)
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (@P1)", 客戶)
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (@P1, @P2, N'名A')", 客戶, 客戶 & "-S")
        ' The factory and color are shared by all tests while each customer is unique, so these
        ' are inserted only when missing.
        If 測試環境.查詢("SELECT 工廠 FROM 工廠控制表 WHERE 工廠 = N'廠A'").Rows.Count = 0 Then 測試環境.執行("INSERT INTO 工廠控制表 (工廠) VALUES (N'廠A')")
        If 測試環境.查詢("SELECT 顏色 FROM 顏色清單 WHERE 顏色 = N'黑'").Rows.Count = 0 Then 測試環境.執行("INSERT INTO 顏色清單 (顏色) VALUES (N'黑')")
    End Sub

    Private Function 既有紀錄(客戶 As String) As String
        主檔(客戶)
        ' The number is "PR5" followed by five random digits, for example PR512345.
        Dim 編號 = "PR5" & New Random().Next(10000, 99999)
        測試環境.執行("INSERT INTO 歷史單價紀錄表 (流水號, 客戶簡稱, 客戶備註, XF1, XF2, 工廠, 形體號, 形體名, 鞋面, 顏色, 工廠價, 客戶價, 備註, 鞋圖編號) VALUES (@P1, @P2, N'', N'2024/01/02', N'2024/02/03', N'廠A', @P3, N'名A', N'皮', N'黑', 10, 15, N'', N'')",
                  編號, 客戶, 客戶 & "-S")
        Return 編號
    End Function

    Private Function 紀錄(編號 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 歷史單價紀錄表 WHERE 流水號 = @P1", 編號)
    End Function

    ''' <summary>
    ''' Keeps the culture found in SetUp so TearDown can put it back.
    ''' </summary>
    Private 原文化 As Globalization.CultureInfo

    ''' <summary>Date fields are written to DateTimePicker.Text as yyyy/MM/dd: the program runs under zh-TW, and Mono parses by the current culture's short date format.</summary>
    <SetUp>
    Public Sub 台灣文化()
        原文化 = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-TW")
    End Sub

    <TearDown>
    Public Sub 關閉()
        ' Restores the thread culture so later fixtures do not run under zh-TW.
        Threading.Thread.CurrentThread.CurrentCulture = 原文化
        對話框.清除()
    End Sub

    <Test>
    Public Sub 一般新增並經客戶型體下拉選擇後存檔()
        Dim 客戶 = 唯一("歷")
        主檔(客戶)
        Dim f = 開啟()
        f.一般新增_bt.PerformClick()
        ' 一般新增 already inserts a row (the next test counts it), and the number shown here is that
        ' row's key.
        Dim 編號 = f.資料編碼_tb.Text
        ' Choosing the customer fills the style list from 型體控制表, and choosing the style then fills
        ' the name list. Each list holds only this customer's single style.
        f.客戶簡稱_cb.SelectedItem = 客戶
        Assert.AreEqual({客戶 & "-S"}, f.形體號碼_cb.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray)
        f.形體號碼_cb.SelectedIndex = 0
        Assert.AreEqual({"名A"}, f.形體名稱_cb.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray)
        f.形體名稱_cb.SelectedIndex = 0
        f.工廠_cb.SelectedItem = "廠A" : f.顏色_cb.SelectedItem = "黑"
        f.鞋面_tb.Text = "皮" : f.工廠價_tb.Text = "12.50" : f.客戶價_tb.Text = "20"
        f.新增存檔_bt.PerformClick()
        Dim 列 = 紀錄(編號).Rows(0)
        Assert.AreEqual({客戶, 客戶 & "-S", "名A", "廠A"}, {列("客戶簡稱"), 列("形體號"), 列("形體名"), 列("工廠")})
        ' The text "12.50" is stored as 12.5.
        Assert.AreEqual(12.5D, CDec(列("工廠價")))
        ' After saving, the save button is disabled and closing keeps the row. Compare the unsaved
        ' case, where closing deletes it.
        Assert.IsFalse(f.新增存檔_bt.Enabled)
        f.Close()
        Assert.AreEqual(1, 紀錄(編號).Rows.Count)
    End Sub

    <Test>
    Public Sub 必填欄位空白不存檔且未存檔的新增在關閉時刪除()
        Dim f = 開啟()
        f.一般新增_bt.PerformClick()
        Dim 編號 = f.資料編碼_tb.Text
        Assert.AreEqual(1, 紀錄(編號).Rows.Count)
        ' With the red required fields empty, saving shows the message and the save button stays
        ' enabled. Closing then deletes the placeholder row.
        f.新增存檔_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("紅色字體的資料欄位為必填項，不可空白"))
        Assert.IsTrue(f.新增存檔_bt.Enabled)
        f.Close()
        Assert.AreEqual(0, 紀錄(編號).Rows.Count)
    End Sub

    <Test>
    Public Sub 複製新增沿用所選資料且未選資料時提示()
        Dim 原 = 既有紀錄(唯一("複"))
        Dim f = 開啟()
        ' With nothing selected the copy is refused. After a row is selected, the copy gets a new
        ' number and the source's 形體號.
        f.複製新增_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("複製新增方式需要先選擇一筆被複製的舊資料"))
        點選列(f.主表單_dgv, "流水號", 原)
        f.複製新增_bt.PerformClick()
        Dim 新 = f.資料編碼_tb.Text
        Assert.AreNotEqual(原, 新)
        Assert.AreEqual(紀錄(原).Rows(0)("形體號"), 紀錄(新).Rows(0)("形體號"))
        ' Saves the copy so it is no longer an unsaved new record.
        f.新增存檔_bt.PerformClick()
    End Sub

    <Test>
    Public Sub 修改所選紀錄()
        Dim 編號 = 既有紀錄(唯一("改"))
        Dim f = 開啟()
        點選列(f.主表單_dgv, "流水號", 編號)
        ' The stored price 10 is shown with two decimals as "10.00".
        Assert.AreEqual("10.00", f.工廠價_tb.Text)
        f.客戶價_tb.Text = "33.3"
        f.修改_bt.PerformClick()
        Assert.AreEqual(33.3D, CDec(紀錄(編號).Rows(0)("客戶價")))
    End Sub

    <Test>
    Public Sub 刪除需確認()
        Dim 編號 = 既有紀錄(唯一("刪"))
        Dim f = 開啟()
        點選列(f.主表單_dgv, "流水號", 編號)
        對話框.回答("Cancel")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(1, 紀錄(編號).Rows.Count)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 紀錄(編號).Rows.Count)
    End Sub

    <Test>
    Public Sub 搜尋只列出符合關鍵字的紀錄()
        Dim 客戶 = 唯一("搜")
        Dim 編號 = 既有紀錄(客戶)
        Dim f = 開啟()
        對話框.回答(客戶)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({編號}, f.主表單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("流水號").Value.ToString).ToArray)
        f.返回_bt.PerformClick()
        Assert.That(f.主表單_dgv.Rows.Count, [Is].GreaterThan(1))
    End Sub

    <Test>
    Public Sub 點選紀錄顯示鞋型圖片()
        Dim 客戶 = 唯一("圖")
        Dim 編號 = 既有紀錄(客戶)
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 圖片) VALUES (@P1, @P2, N'名A', N'黑', N'設計圖', @P3)", 客戶, 客戶 & "-S", 圖檔())
        Dim f = 開啟()
        點選列(f.主表單_dgv, "流水號", 編號)
        Assert.IsNotNull(f.PictureBox1.Image)
    End Sub

    <Test>
    Public Sub 經清單修改新增工廠後重新載入工廠清單()
        Dim 工廠 = 唯一("廠")
        Dim f = 開啟()
        清單新增(f.新增工廠清單_bt, 工廠)
        Assert.That(f.工廠_cb.Items.Cast(Of Object).Select(Function(o) o.ToString), Has.Member(工廠))
        Assert.IsFalse(工廠清單修改)
    End Sub
End Class
