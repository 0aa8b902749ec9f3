''' <summary>製鞋技術資料庫狀態: cross-checks of lasts, molds, styles and their sketches, pictures, orders, shipments, and the automatic last-to-mold matching and saving.</summary>
<TestFixture>
Public Class 製鞋技術資料庫狀態測試
    Private 畫面 As 製鞋技術資料庫狀態

    ''' <summary>
    ''' Links a last, a mold, a sketch, a style and a picture through H5X-LAST, H5X-M and H5X-S. The
    ''' last's name H5X-OCN is what the automatic matching writes into the mold's CN. In the H5Y
    ''' set, the doubled quotes store H5Y's客 and O'Neil鞋.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備資料()
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號, 楦頭名) VALUES (N'LF00000001', N'H5X-LAST', N'H5X-OCN')")
        測試環境.執行("INSERT INTO 模具開發控制表 (模具開發單號, 楦頭編號, 模具編號, CN) VALUES (N'MD93000001', N'H5X-LAST', N'H5X-M', N'')")
        測試環境.執行("INSERT INTO 鞋樣素描圖控制表 (鞋樣素描圖編號, 品牌, 楦頭編號, 模具編號, 型體編號, 型體名稱) VALUES (N'SS93000001', N'H5X客', N'H5X-LAST', N'H5X-M', N'H5X-S', N'比對鞋')")
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5X客', N'H5X-S', N'比對鞋')")
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 圖片編號) VALUES (N'H5X客', N'H5X-S', N'比對鞋', N'紅', N'彩圖', N'PN93000001')")
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5Y''s客', N'H5Y-S', N'O''Neil鞋')")
        測試環境.執行("INSERT INTO 鞋樣素描圖控制表 (鞋樣素描圖編號, 品牌, 楦頭編號, 模具編號, 型體編號, 型體名稱) VALUES (N'SS93000002', N'H5Y''s客', N'H5Y-LAST', N'H5Y-M', N'H5Y-S', N'O''Neil鞋')")
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 圖片編號) VALUES (N'H5Y''s客', N'H5Y-S', N'O''Neil鞋', N'藍', N'彩圖', N'PN93000002')")
    End Sub

    ''' <summary>
    ''' The form is reopened before each test, so its grids start from the fixture data.
    ''' </summary>
    <SetUp>
    Public Sub 開啟()
        登入.管理員().製鞋技術資料庫除錯1ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.製鞋技術資料庫狀態
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Every cell in the column must hold a value, because calling ToString on Nothing throws.
    ''' </summary>
    Private Function 欄值(表格 As DataGridView, 欄 As String) As List(Of String)
        Return 表格.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(欄).Value.ToString).ToList
    End Function

    <Test>
    Public Sub 楦頭的模具素描數與明細()
        Dim 列 = 畫面.楦頭規格_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("楦頭編號").Value.ToString = "H5X-LAST")
        ' H5X-LAST has one mold, one sketch and no MINI WALL entry.
        Assert.That({列.Cells("模具資料").Value.ToString, 列.Cells("素描圖片").Value.ToString, 列.Cells("MINI WALL").Value.ToString}, [Is].EqualTo({"1", "1", "0"}))
        點選列(畫面.楦頭規格_dgv, "楦頭編號", "H5X-LAST")
        Assert.That(欄值(畫面.模具開發_dgv, "模具編號"), [Is].EqualTo({"H5X-M"}))
        Assert.That(欄值(畫面.鞋樣素描_dgv, "鞋樣素描圖編號"), [Is].EqualTo({"SS93000001"}))
    End Sub

    <Test>
    Public Sub 模具與型體的明細()
        點選列(畫面.模具規格_dgv, "模具編號", "H5X-M")
        Assert.That(欄值(畫面.鞋樣素描1_dgv, "鞋樣素描圖編號"), [Is].EqualTo({"SS93000001"}))
        點選列(畫面.型體資訊_dgv, "型體號碼", "H5X-S")
        Assert.That(欄值(畫面.鞋樣素描2_dgv, "鞋樣素描圖編號"), [Is].EqualTo({"SS93000001"}))
        Assert.That(欄值(畫面.鞋型圖片_dgv, "圖片編號"), [Is].EqualTo({"PN93000001"}))
        ' The style has no orders or shipments, so all four grids are empty.
        Assert.That(畫面.樣品訂單1_dgv.Rows.Count + 畫面.量產控制_dgv.Rows.Count + 畫面.量產明細_dgv.Rows.Count + 畫面.出貨明細_dgv.Rows.Count, [Is].EqualTo(0))
    End Sub

    ''' <summary>A customer and a style name with an apostrophe: the style's sketch and picture are listed.</summary>
    <Test>
    Public Sub 含撇號的型體明細()
        點選列(畫面.型體資訊_dgv, "型體號碼", "H5Y-S")
        Assert.That(欄值(畫面.鞋樣素描2_dgv, "鞋樣素描圖編號"), [Is].EqualTo({"SS93000002"}))
        Assert.That(欄值(畫面.鞋型圖片_dgv, "圖片編號"), [Is].EqualTo({"PN93000002"}))
    End Sub

    <Test>
    Public Sub 自動比對後存入模具CN()
        畫面.TabControl1.SelectedTab = 畫面.TabPage4
        畫面.自動比對_bt.PerformClick()
        Dim 列 = 畫面.楦模轉換_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("模具開發單號").Value.ToString = "MD93000001")
        ' The matcher checks 選擇 for the mold whose last is H5X-LAST.
        Assert.That(CBool(列.Cells("選擇").Value), [Is].True)
        畫面.存檔_bt.PerformClick()
        ' Saving copies the last's name H5X-OCN into the mold's CN, which started as ''.
        Assert.That(測試環境.查詢("SELECT CN FROM 模具開發控制表 WHERE 模具開發單號 = N'MD93000001'").Rows(0)(0), [Is].EqualTo("H5X-OCN"))
    End Sub
End Class
