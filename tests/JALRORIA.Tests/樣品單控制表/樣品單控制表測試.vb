Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>樣品單控制表: list and search by category, add (header, lines, parts), copy, new version, edit and save, delete, reorder, bring in suppliers, convert to an advance order, print.</summary>
<TestFixture>
Public Class 樣品單控制表測試
    ''' <summary>
    ''' Random source for the SO numbers and supplier category names this fixture makes.
    ''' </summary>
    Private Shared ReadOnly 亂數 As New Random
    ''' <summary>
    ''' The screen opened by 開啟, shared by the helpers and the test that called them.
    ''' </summary>
    Private f As 樣品單控制表

    <TearDown>
    Public Sub 關閉()
        ' Closes the control screen and every screen whose name starts with 列印_, so print screens
        ' opened by a test do not carry over to the next one.
        For Each 畫面 In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is 樣品單控制表 OrElse x.Name.StartsWith("列印_")).ToList
            畫面.Close()
        Next
        對話框.清除()
    End Sub

    Private Sub 開啟(Optional 選單 As ToolStripMenuItem = Nothing)
        ' Without a menu item the SHOW entry is used; the tests that add new orders pass the
        ' general 樣品單控制表 entry instead.
        If 選單 Is Nothing Then 選單 = 登入.管理員().樣品單控制表SHOWToolStripMenuItem
        選單.PerformClick()
        f = Global.JALRORIA.My.MyProject.Forms.樣品單控制表
    End Sub

    ''' <summary>Prepares a SHOW sample order with SQL: lines 01 (白) and 02 (黑), each with parts A.面料 and E.OUTSOLE 大底.</summary>
    Private Shared Function 準備樣品單(Optional 分類 As String = "SHOW") As String
        ' The SO is SO followed by eight random digits; its category goes into 狀態 and defaults to
        ' SHOW.
        Dim SO = "SO" & 亂數.Next(10000000, 99999999)
        測試環境.執行("INSERT INTO 樣品訂單控制表 (SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, 制單人, 制單時間, 版次, 工廠, REQ, C_N, 中底, 楦頭編號, 模具編號) " &
                  "VALUES (@P1, N'SS25', N'客戶甲', N'ST-1', N'RUNNER', N'台灣', @P2, N'2025/01/02', N'2025/02/03', 5, N'測試', N'2025/01/02 10:00:00', N'V01', N'', N'', N'', N'', N'', N'')", SO, 分類)
        ' Each tuple is (項次, 顏色, 數量), and each line gets the same two parts, so an order has 2
        ' lines and 4 part rows.
        For Each 項 In {("01", "白", 2), ("02", "黑", 3)}
            Dim 流水號 = "SL9" & SO.Substring(3) & 項.Item1
            測試環境.執行("INSERT INTO 樣品訂單清單 (SO, 項次, 架號, 數量, SIZE, KEEP, 顏色, 流水號, 版次, 借出者, 備註) VALUES (@P1, @P2, N'', @P3, N'7', N'0', @P4, @P5, N'V01', N'', N'')", SO, 項.Item1, 項.Item3, 項.Item2, 流水號)
            測試環境.執行("INSERT INTO 樣品訂單部件表 (SO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (@P1, N'1', N'A.面料', N'PU', N'', N'', N'', N'V01', @P2), (@P1, N'2', N'E.OUTSOLE 大底', N'RB', N'', N'', N'', N'V01', @P2)", SO, 流水號)
        Next
        Return SO
    End Function

    Private Sub 開啟並選(SO As String)
        開啟()
        點選列(f.樣品單_dgv, "SO", SO)
    End Sub

    Private Shared Function 筆數(SQL As String, ParamArray 參數() As Object) As Integer
        Return 測試環境.查詢(SQL, 參數).Rows.Count
    End Function

    <Test>
    Public Sub 依分類列出並以關鍵字搜尋()
        Dim 秀展 = 準備樣品單(), 銷樣 = 準備樣品單("SALES")
        開啟()
        ' This is a function rather than a list, so the grid is read afresh after the search and
        ' after 返回.
        Dim 單號 = Function() f.樣品單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("SO").Value.ToString).ToList
        ' The SHOW menu lists the SHOW order but not the SALES one.
        Assert.That(單號(), Does.Contain(秀展).And.Not.Contain(銷樣))
        對話框.回答(銷樣)
        f.搜尋_bt.PerformClick()
        ' 搜尋 answers its prompt with the SALES number and finds that order even though the default
        ' list hides it; 返回 then restores the SHOW list.
        Assert.That(單號(), [Is].EqualTo({銷樣}))
        f.返回_bt.PerformClick()
        Assert.That(單號(), Does.Contain(秀展).And.Not.Contain(銷樣))
    End Sub

    <Test>
    Public Sub 一般新增存檔後加項次與部件()
        開啟(登入.管理員().樣品單控制表ToolStripMenuItem)
        f.一般新增_bt.PerformClick()
        Dim SO = f.SO_tb.Text
        f.SEASON_cb.Text = "SS25" : f.CUST_cb.Text = "客戶乙" : f.STYLE_cb.Text = "ST-9" : f.COUNTRY1_cb.Text = "越南"
        f.存檔_bt.PerformClick()
        Dim 表頭 = 測試環境.查詢("SELECT 狀態, 版次, 客戶 FROM 樣品訂單控制表 WHERE SO = @P1", SO)
        ' A new header is saved as DEVELOPMENT at version V01.
        Assert.That(表頭.Rows(0).ItemArray, [Is].EqualTo({"DEVELOPMENT", "V01", "客戶乙"}))
        Assert.That(欄值(f.樣品單_dgv, "SO"), Does.Contain(SO), "the list shows the orders again after the save")
        Assert.That(f.明細2_dgv.Rows.Count, [Is].EqualTo(1))
        f.新增1_cb.Text = "A.面料"
        ' A part is added to the order and then a second line is added; the new line receives the
        ' existing A.面料 part, so two 流水號 carry it.
        f.新增1_bt.PerformClick()
        f.新增_bt.PerformClick()
        Assert.That(筆數("SELECT 項次 FROM 樣品訂單清單 WHERE SO = @P1", SO), [Is].EqualTo(2))
        Dim 部件 = 測試環境.查詢("SELECT DISTINCT 流水號 FROM 樣品訂單部件表 WHERE SO = @P1 AND 部件 = N'A.面料'", SO)
        Assert.That(部件.Rows.Count, [Is].EqualTo(2), "新項次帶入既有部件")
        ' Adding the same part again is refused, and the part count stays at 2.
        f.新增1_bt.PerformClick()
        Assert.That(對話框.訊息.Last, Does.Contain("已在這張樣品單中"))
        Assert.That(筆數("SELECT 部件 FROM 樣品訂單部件表 WHERE SO = @P1", SO), [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub 客戶與型體名稱含單引號照樣存檔()
        開啟(登入.管理員().樣品單控制表ToolStripMenuItem)
        f.一般新增_bt.PerformClick()
        Dim SO = f.SO_tb.Text
        f.SEASON_cb.Text = "SS25" : f.CUST_cb.Text = "O'Neil" : f.STYLE_cb.Text = "ST-9" : f.STYLEname_cb.Text = "KID'S RUNNER" : f.COUNTRY1_cb.Text = "越南"
        f.存檔_bt.PerformClick()
        Dim 表頭 = 測試環境.查詢("SELECT 客戶, 型體名稱 FROM 樣品訂單控制表 WHERE SO = @P1", SO)
        Assert.That(表頭.Rows(0).ItemArray, [Is].EqualTo({"O'Neil", "KID'S RUNNER"}))
    End Sub

    <Test>
    Public Sub 必填欄空白或未選單時拒絕()
        開啟()
        f.新增_bt.PerformClick()
        f.REVISED_bt.PerformClick()
        f.一般新增_bt.PerformClick()
        Dim SO = f.SO_tb.Text
        f.存檔_bt.PerformClick()
        ' 新增 and REVISED with no saved order selected each give the same prompt; saving a blank
        ' header is refused and writes no row.
        Assert.That(對話框.訊息, [Is].EqualTo({"請先選擇一張已存檔的樣品單", "請先選擇一張已存檔的樣品單", "紅字區資料不可空白"}))
        Assert.That(筆數("SELECT SO FROM 樣品訂單控制表 WHERE SO = @P1", SO), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub 複製新增成新單號()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        f.複製新增_bt.PerformClick()
        Dim 新單 = f.SO_tb.Text
        Assert.That(新單, [Is].Not.EqualTo(SO))
        Assert.That(欄值(f.樣品單_dgv, "SO"), Does.Contain(新單).And.Contain(SO))
        ' The copy has a new SO at V01 with the same style and both lines, and its four parts join
        ' to the copy's own lines by 流水號.
        Assert.That(測試環境.查詢("SELECT 型體號碼 FROM 樣品訂單控制表 WHERE SO = @P1 AND 版次 = N'V01'", 新單).Rows(0)(0), [Is].EqualTo("ST-1"))
        Assert.That(筆數("SELECT 顏色 FROM 樣品訂單清單 WHERE SO = @P1", 新單), [Is].EqualTo(2))
        Assert.That(筆數("SELECT p.部件 FROM 樣品訂單部件表 p JOIN 樣品訂單清單 l ON p.流水號 = l.流水號 WHERE p.SO = @P1 AND l.SO = @P1", 新單), [Is].EqualTo(4))
    End Sub

    ''' <summary>A copy made in 修改模式 (a line cell being edited) leaves the edit state; its lines show as saved and a later edit is stored.</summary>
    <Test>
    Public Sub 修改模式中複製新增後可再修改項次()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        f.修改模式_bt.PerformClick()
        f.明細2_dgv.CurrentCell = f.明細2_dgv.Rows(0).Cells("數量")
        f.明細2_dgv.Focus()
        f.複製新增_bt.PerformClick()
        Dim 新單 = f.SO_tb.Text
        Assert.That(欄值(f.明細2_dgv, "項次"), [Is].EqualTo({"01", "02"}))
        ' After the copy, 存檔_bt is not enabled and Timer1 is not running, so the edit state left
        ' by 修改模式 is cleared.
        Assert.That(f.存檔_bt.Enabled Or f.Timer1.Enabled, [Is].False)
        f.修改模式_bt.PerformClick()
        f.明細2_dgv.Rows(0).Cells("數量").Value = 5
        f.存檔_bt.PerformClick()
        Assert.That(CDec(測試環境.查詢("SELECT 數量 FROM 樣品訂單清單 WHERE SO = @P1 AND 項次 = N'01'", 新單).Rows(0)(0)), [Is].EqualTo(5D))
    End Sub

    <Test>
    Public Sub 改版產生下一版次()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        對話框.回答("OK")
        f.REVISED_bt.PerformClick()
        ' REVISED adds a V02 header next to V01 and two new 流水號 beside the two old ones, and it
        ' copies the four parts under V02.
        Assert.That(f.版次_tb.Text, [Is].EqualTo("V02"))
        Assert.That(筆數("SELECT 版次 FROM 樣品訂單控制表 WHERE SO = @P1", SO), [Is].EqualTo(2))
        Assert.That(筆數("SELECT DISTINCT 流水號 FROM 樣品訂單清單 WHERE SO = @P1", SO), [Is].EqualTo(4))
        Assert.That(筆數("SELECT 部件 FROM 樣品訂單部件表 WHERE SO = @P1 AND 版次 = N'V02'", SO), [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub 修改模式存檔更新表頭項次與部件()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        f.修改模式_bt.PerformClick()
        f.REQBY_tb.Text = "Amy"
        f.明細2_dgv.Rows(0).Cells("數量").Value = 9
        f.明細5_dgv.Rows(0).Cells("備註").Value = "加急"
        f.明細3_dgv.Rows(0).Cells("材料名稱").Value = "牛皮"
        f.存檔_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT REQ FROM 樣品訂單控制表 WHERE SO = @P1", SO).Rows(0)(0), [Is].EqualTo("Amy"))
        Dim 項 = 測試環境.查詢("SELECT 數量, 備註 FROM 樣品訂單清單 WHERE SO = @P1 AND 項次 = N'01'", SO).Rows(0)
        Assert.That({CDec(項(0)), 項(1)}, [Is].EqualTo({9D, "加急"}))
        Assert.That(筆數("SELECT 部件 FROM 樣品訂單部件表 WHERE SO = @P1 AND 材料名稱 = N'牛皮'", SO), [Is].EqualTo(1))
        Assert.That(f.存檔_bt.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub 刪除項次後重新排序()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        點選列(f.明細2_dgv, "項次", "01")
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.That(筆數("SELECT 流水號 FROM 樣品訂單部件表 WHERE SO = @P1", SO), [Is].EqualTo(2))
        ' 重新排序 renumbers the remaining 黑 line from 02 to 01.
        f.重新排序_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT 項次, 顏色 FROM 樣品訂單清單 WHERE SO = @P1", SO).Rows(0).ItemArray, [Is].EqualTo({"01", "黑"}))
    End Sub

    <Test>
    Public Sub 刪除部件與整張樣品單()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        點選列(f.明細3_dgv, "部件", "E.OUTSOLE 大底")
        對話框.回答("OK", "OK", "OK")
        ' Three OK answers are queued for the two deletes; deleting the selected E.OUTSOLE part
        ' leaves no E. part on either line.
        f.刪除1_bt.PerformClick()
        Assert.That(筆數("SELECT 部件 FROM 樣品訂單部件表 WHERE SO = @P1 AND 部件 LIKE N'E.%'", SO), [Is].EqualTo(0))
        ' 刪除3_bt removes the order from the header, line and part tables and from the grid.
        f.刪除3_bt.PerformClick()
        Assert.That(筆數("SELECT SO FROM 樣品訂單控制表 WHERE SO = @P1 UNION ALL SELECT SO FROM 樣品訂單清單 WHERE SO = @P1 UNION ALL SELECT SO FROM 樣品訂單部件表 WHERE SO = @P1", SO), [Is].EqualTo(0))
        Assert.That(f.樣品單_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("SO").Value.ToString = SO), [Is].False)
    End Sub

    <Test>
    Public Sub 刪除名稱含底線的部件不刪其他部件()
        Dim SO = 準備樣品單()
        Dim 流水號 = "SL9" & SO.Substring(3) & "01"
        測試環境.執行("INSERT INTO 樣品訂單部件表 (SO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (@P1, N'3', N'B.中底_A', N'', N'', N'', N'', N'V01', @P2), (@P1, N'4', N'B.中底XA', N'', N'', N'', N'', N'V01', @P2)", SO, 流水號)
        開啟並選(SO)
        點選列(f.明細3_dgv, "部件", "B.中底_A")
        對話框.回答("OK")
        ' B.中底_A and B.中底XA differ only where a LIKE pattern would read _ as a single-character
        ' wildcard.
        f.刪除1_bt.PerformClick()
        Assert.That(欄值(f.明細3_dgv, "部件"), Does.Contain("B.中底XA").And.Not.Contain("B.中底_A"))
        ' The 4 seeded parts plus these 2 make 6; deleting B.中底_A must leave 5, so B.中底XA
        ' survives.
        Assert.That(筆數("SELECT 部件 FROM 樣品訂單部件表 WHERE SO = @P1", SO), [Is].EqualTo(5))
    End Sub

    <Test>
    Public Sub 依廠商類別選供應商並寫入部件列()
        ' The supplier has an empty code and is named after the new category, so the category
        ' filter returns only this supplier.
        Dim 類別 = "類" & 亂數.Next(100000, 999999)
        測試環境.執行("INSERT INTO 供應商清單 (供應商編碼, 廠商, 公司傳真3, 停用) VALUES (N'', @P1, @P2, 0)", 類別 & "廠", 類別)
        Dim SO = 準備樣品單()
        開啟並選(SO)
        f.廠商類別_cb.SelectedItem = 類別
        Assert.That(f.供應商_cb.Items, [Is].EqualTo({類別 & "廠"}))
        點選列(f.明細3_dgv, "部件", "E.OUTSOLE 大底")
        f.供應商_cb.SelectedIndex = 0
        f.供應商2_cb.Text = "橡膠"
        f.供應商3_cb.Text = "黑"
        ' 指定資料寫入 copies the supplier, material name and description into the selected part row;
        ' the values reach the database after 修改模式 and 存檔.
        f.指定資料寫入_bt.PerformClick()
        f.修改模式_bt.PerformClick()
        f.存檔_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 廠商, 材料名稱, 材料說明 FROM 樣品訂單部件表 WHERE SO = @P1 AND 部件 LIKE N'E.%' ORDER BY 流水號", SO).Rows(0)
        Assert.That(列.ItemArray, [Is].EqualTo({類別 & "廠", "橡膠", "黑"}))
    End Sub

    <Test>
    Public Sub 轉制為預告訂單()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        f.樣品訂單轉制預告訂單_bt.PerformClick()
        ' Converting first shows GroupBox1, where the country is chosen before 確定轉制訂單.
        Assert.That(f.GroupBox1.Visible, [Is].True)
        f.COUNTRY_cb.Text = "HONG KONG"
        f.確定轉制訂單_bt.PerformClick()
        Dim 預告 = 測試環境.查詢("SELECT PAO, 客戶, FOB FROM 預告訂單控制表 WHERE SO = @P1", SO).Rows(0)
        Dim PAO = 預告("PAO").ToString
        ' The PAO starts with PA and ends with the current year's last two digits, for example 25
        ' in 2025.
        Assert.That(PAO, Does.StartWith("PA").And.EndWith(Strings.Right(CStr(Now.Year), 2)))
        ' 客戶 comes from the sample order and FOB from the chosen country; both lines and all four
        ' parts are copied under the PAO.
        Assert.That({預告("客戶"), 預告("FOB")}, [Is].EqualTo({"客戶甲", "HONG KONG"}))
        Assert.That(筆數("SELECT 顏色 FROM 預告訂單清單 WHERE PAO = @P1", PAO), [Is].EqualTo(2))
        Assert.That(筆數("SELECT 部件 FROM 預告訂單部件表 WHERE PAO = @P1", PAO), [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub 列印樣品單與貼標到Excel()
        Dim SO = 準備樣品單()
        開啟並選(SO)
        f.列印_bt.PerformClick()
        Global.JALRORIA.My.MyProject.Forms.列印_樣品單_NEW.確認列印_bt.PerformClick()
        ' The print fills sheet 第一頁: the SO at B5, the two colors across row 16, and the first
        ' part with its material on row 19.
        Dim 表 As Excel.Worksheet = 最新活頁簿().Worksheets("第一頁")
        Assert.That({表.Cells(5, 2).Value, 表.Cells(16, 2).Value, 表.Cells(16, 3).Value, 表.Cells(19, 1).Value, 表.Cells(19, 2).Value},
                    [Is].EqualTo({SO, "白", "黑", "A.面料", "PU"}))
        f.列印單_bt.PerformClick()
        Dim 貼標 = Global.JALRORIA.My.MyProject.Forms.列印_樣品貼標
        貼標.Color_cb.SelectedItem = "黑"
        貼標.確認列印_bt.PerformClick()
        表 = 最新活頁簿().ActiveSheet
        ' The label chosen for the 黑 color carries the SO at F8, the color at F2 and the style
        ' name RUNNER at B1.
        Assert.That({表.Cells(8, 6).Value, 表.Cells(2, 6).Value, 表.Cells(1, 2).Value}, [Is].EqualTo({SO, "黑", "RUNNER"}))
    End Sub
End Class
