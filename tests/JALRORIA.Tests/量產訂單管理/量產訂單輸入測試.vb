''' <summary>量產訂單輸入: add an order (header + one control row and size detail per checked color), reopen to edit and save and change style, delete a row; checks before adding.</summary>
<TestFixture>
Public Class 量產訂單輸入測試
    Private 畫面 As 量產訂單輸入
    ''' <summary>
    ''' 工廠 and 標記 are reassigned for each test in 開啟. 標記 prefixes both seeded color names and the
    ''' delivery remark, so 新增 can strip it to match plain "紅" or "黑".
    ''' </summary>
    Private 工廠, 標記 As String

    ''' <summary>
    ''' Seeds one factory, two colors prefixed with 標記 and a delivery address keyed by 標記 before
    ''' opening the form, so each test works on its own rows.
    ''' </summary>
    <SetUp>
    Public Sub 開啟()
        工廠 = 唯一("F")
        標記 = 唯一("C")
        測試環境.執行("INSERT INTO 工廠控制表 (工廠, 供應商資料, 供應商地址) VALUES (@P1, N'V', N'A')", 工廠)
        測試環境.執行("INSERT INTO 訂單顏色清單 (顏色) VALUES (@P1), (@P2)", 標記 & "紅", 標記 & "黑")
        測試環境.執行("INSERT INTO DELIVERYADDRESS (REMARK, DELIVERYADDRESS) VALUES (@P1, @P2)", 標記, 標記 & " 地址")
        打開()
    End Sub

    ''' <summary>
    ''' The form is taken from the default instance only after the menu click, so the assignment
    ''' must follow PerformClick.
    ''' </summary>
    Private Sub 打開()
        登入.管理員().量產訂單輸入ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產訂單輸入
    End Sub

    ''' <summary>
    ''' Clearing 對話框 keeps messages from one test out of the next test's 訊息 assertion.
    ''' </summary>
    <TearDown>
    Public Sub 關閉()
        關閉畫面(畫面)
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Fills the header fields, filters the color grid by 標記 and checks only rows whose color,
    ''' minus the prefix, is in 顏色. Passing no colors leaves every row unchecked.
    ''' </summary>
    Private Sub 新增(訂單 As String, ParamArray 顏色() As String)
        畫面.訂單流水號_tb.Text = 訂單
        畫面.客戶訂單號_tb.Text = 訂單 & "PO"
        畫面.型體號碼_cb.Text = "S1"
        畫面.工廠_cb.Text = 工廠
        畫面.Remark_cb.Text = 標記
        畫面.DeliveryTerms_cb.Text = "FOB"
        畫面.搜尋顏色_tb.Text = 標記
        ' Substring(標記.Length) relies on every listed row starting with 標記, which the 搜尋顏色_tb
        ' filter is expected to ensure.
        For Each 列 As DataGridViewRow In 畫面.顏色_dgv.Rows
            列.Cells("選擇").Value = 顏色.Contains(列.Cells("顏色").Value.ToString.Substring(標記.Length))
        Next
        畫面.新增_bt.PerformClick()
    End Sub

    <Test>
    Public Sub 新增訂單_每個勾選顏色一筆控制表與尺碼明細()
        Dim 訂單 = 唯一("N")
        新增(訂單, "紅", "黑")
        Dim 抬頭 = 測試環境.查詢("SELECT 客戶訂單號, 工廠, DeliveryTerms, DeliveryAddress FROM 訂單明細表抬頭 WHERE 訂單流水號 = @P1", 訂單)
        ' DeliveryAddress is expected to be looked up from the Remark value 標記, giving the seeded
        ' address text.
        Assert.That(抬頭.Rows(0).ItemArray, [Is].EqualTo({訂單 & "PO", 工廠, "FOB", 標記 & " 地址"}))
        Dim 控制 = 測試環境.查詢("SELECT 資料流水號, APMA確認, 型體號碼, 生產工廠, 訂單數量, 出貨數量 FROM 訂單控制表 WHERE 訂單流水號 = @P1 ORDER BY 資料流水號", 訂單)
        ' Column 1, APMA確認, is expected to hold the color of each control row.
        Assert.That(控制.Rows.Cast(Of DataRow).Select(Function(r) r(1).ToString), [Is].EquivalentTo({標記 & "紅", 標記 & "黑"}))
        Assert.That(控制.Rows(0)(3), [Is].EqualTo(工廠))
        Dim 明細 = 測試環境.查詢("SELECT 資料流水號, Color, ItemNumber FROM 訂單明細表 WHERE 訂單流水號 = @P1 ORDER BY 資料流水號", 訂單)
        ' Detail rows must carry the same serial numbers as the control rows, in the same order.
        Assert.That(明細.Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo(控制.Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        ' Keeps the trailing digit run of each serial; for example "X0012" trims to "X", leaving
        ' "0012", which Val reads as 12.
        Dim 尾號 = 控制.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).Select(Function(x) Val(x.Substring(x.TrimEnd("0123456789".ToCharArray).Length))).ToList
        Assert.That(尾號(1) - 尾號(0), [Is].EqualTo(1))
        Assert.That(畫面.控制表_dgv.Rows.Count, [Is].EqualTo(2))
        Assert.That(對話框.訊息, [Is].EqualTo({"新增完成"}))
    End Sub

    <Test>
    Public Sub 重新開啟訂單修改存檔與型體()
        Dim 訂單 = 唯一("N")
        新增(訂單, "紅")
        關閉畫面(畫面)
        打開()
        點選列(畫面.訂單_dgv, "訂單流水號", 訂單)
        Assert.That(畫面.客戶訂單號_tb.Text, [Is].EqualTo(訂單 & "PO"))
        Assert.That(畫面.Remark_cb.Text, [Is].EqualTo(標記))
        畫面.ModeOfDelivery_cb.Text = "AIR"
        畫面.明細表_dgv.Rows(0).Cells("7").Value = 12
        畫面.明細表_dgv.Rows(0).Cells("8").Value = 8
        畫面.控制表_dgv.Rows(0).Cells("備註").Value = "急單"
        畫面.存檔_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT ModeOfDelivery FROM 訂單明細表抬頭 WHERE 訂單流水號 = @P1", 訂單).Rows(0)(0), [Is].EqualTo("AIR"))
        Assert.That(測試環境.查詢("SELECT [7], [8] FROM 訂單明細表 WHERE 訂單流水號 = @P1", 訂單).Rows(0).ItemArray, [Is].EqualTo({12, 8}))
        ' 訂單數量 is expected to be the sum of the size cells, so 12 + 8 gives 20.
        Assert.That(測試環境.查詢("SELECT 訂單數量, 備註 FROM 訂單控制表 WHERE 訂單流水號 = @P1", 訂單).Rows(0).ItemArray, [Is].EqualTo({20, "急單"}))

        點選列(畫面.控制表_dgv, "顏色", 標記 & "紅")
        畫面.型體號碼_cb.Text = "S2"
        畫面.型體名稱_cb.Text = "新型體"
        畫面.修改型體_bt.PerformClick()
        ' Changing the style on the selected control row must update both the control table and
        ' the detail table.
        Assert.That(測試環境.查詢("SELECT 型體號碼, GOODBOX FROM 訂單控制表 WHERE 訂單流水號 = @P1", 訂單).Rows(0).ItemArray, [Is].EqualTo({"S2", "新型體"}))
        Assert.That(測試環境.查詢("SELECT ItemNumber, ProductName FROM 訂單明細表 WHERE 訂單流水號 = @P1", 訂單).Rows(0).ItemArray, [Is].EqualTo({"S2", "新型體"}))
    End Sub

    <Test>
    Public Sub 刪除選取的一筆()
        Dim 訂單 = 唯一("N")
        新增(訂單, "紅", "黑")
        點選列(畫面.控制表_dgv, "顏色", 標記 & "黑")
        ' The serial is read before deletion so both tables can be checked for it afterwards.
        Dim 流水 = 畫面.資料流水號_tb.Text
        對話框.回答("OK")
        畫面.刪除_bt.PerformClick()
        ' UNION ALL counts matches from both tables in one query; zero rows means both records are
        ' gone.
        Assert.That(測試環境.查詢("SELECT 1 FROM 訂單控制表 WHERE 資料流水號 = @P1 UNION ALL SELECT 1 FROM 訂單明細表 WHERE 資料流水號 = @P1", 流水).Rows.Count, [Is].EqualTo(0))
        Assert.That(欄值(畫面.控制表_dgv, "顏色"), [Is].EqualTo({標記 & "紅"}))
    End Sub

    <Test>
    Public Sub 沒勾顏色或工廠不存在不新增_同一訂單再新增不重建抬頭()
        Dim 訂單 = 唯一("N")
        新增(訂單)
        工廠 = "無此工廠"
        新增(訂單, "紅")
        ' The first add has no colors and the second names a factory that does not exist; each is
        ' rejected with its own message, in that order.
        Assert.That(對話框.訊息, [Is].EqualTo({"請勾選顏色", "請選擇工廠"}))
        Assert.That(測試環境.查詢("SELECT 1 FROM 訂單明細表抬頭 WHERE 訂單流水號 = @P1", 訂單).Rows.Count, [Is].EqualTo(0))
        工廠 = 畫面.工廠_cb.Items(0).ToString
        新增(訂單, "紅")
        新增(訂單, "黑")
        ' Two adds on the same order share one header but create two control rows.
        Assert.That(測試環境.查詢("SELECT 1 FROM 訂單明細表抬頭 WHERE 訂單流水號 = @P1", 訂單).Rows.Count, [Is].EqualTo(1))
        Assert.That(測試環境.查詢("SELECT 1 FROM 訂單控制表 WHERE 訂單流水號 = @P1", 訂單).Rows.Count, [Is].EqualTo(2))
    End Sub
End Class
