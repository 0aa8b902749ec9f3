' Tests 量產出貨明細表 against fresh data for each test. SetUp calls 台灣地區, creates an order with 建立訂單
' under a unique factory code, adds two shipment rows for it, opens the screen from the main menu
' and keeps it in 畫面 for TearDown to close. A search takes its text from 對話框.回答, given before
' 搜尋_bt is pressed. The picture test writes small PNGs of known colours into the main and picture
' databases, then checks pixel (0,0) of each box. The date and detail tests pick a row with 點選列
' before pressing the screen's buttons.
Imports System.Data.SqlClient

''' <summary>量產出貨明細表: shipment list, search and factory filter; clicking a row shows the shoe picture and inspection report picture (rotate, flip, enlarge); edit the actual ex-factory date; open 訂單明細表.</summary>
<TestFixture>
Public Class 量產出貨明細表測試
    Private 畫面 As 量產出貨明細表
    Private 訂單, 工廠 As String

    <SetUp>
    Public Sub 開啟()
        台灣地區()
        工廠 = 唯一("F")
        訂單 = 建立訂單(工廠, "紅", "黑")
        ' Adds two shipment rows for one order, with keys ending -0 and -1 and colour 紅 when i = 0
        ' and 黑 when i = 1; the PO and style codes are the order number plus PO and plus S.
        For i = 0 To 1
            測試環境.執行("INSERT INTO 貨款匯入出款明細表 (貨款流水號, 資料流水號, 訂單流水號, 年份季度, 客戶訂單號, 形體號, 顏色, 楦型, 訂單數量, 出貨數量, 實際離廠日)
                           VALUES (@P1, @P1, @P2, N'SS24', @P3, @P4, @P5, N'M', 100, 100, N'2024/05/06')", 訂單 & "-" & i, 訂單, 訂單 & "PO", 訂單 & "S", {"紅", "黑"}(i))
        Next
        登入.管理員().量產出貨明細表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產出貨明細表
    End Sub

    <TearDown>
    Public Sub 關閉()
        關閉畫面(畫面)
        對話框.清除()
    End Sub

    <Test>
    Public Sub 出貨清單_搜尋與工廠篩選()
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號").Where(Function(x) x = 訂單).Count, [Is].EqualTo(2))
        對話框.回答("黑")
        畫面.搜尋_bt.PerformClick()
        Assert.That(欄值(畫面.主表單_dgv, "顏色").Distinct, [Is].EqualTo({"黑"}))
        呼叫(畫面.FTY_ch, "OnClick", EventArgs.Empty)
        畫面.工廠_cb.Text = 工廠
        Try
            ' With the factory filter on, only this order's two rows remain, whatever the earlier
            ' colour search left; Finally clicks the box a second time.
            Assert.That(欄值(畫面.主表單_dgv, "資料流水號"), [Is].EquivalentTo({訂單 & "-0", 訂單 & "-1"}))
        Finally
            呼叫(畫面.FTY_ch, "OnClick", EventArgs.Empty)
        End Try
    End Sub

    <Test>
    Public Sub 點選一筆顯示鞋型圖與驗貨報告圖_旋轉與大圖()
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (形體號, 類別, 圖片) VALUES (@P1, N'設計圖', @P2)", 訂單 & "S", 圖檔(Color.Green))
        測試環境.執行("UPDATE 訂單控制表 SET 驗貨報告圖片 = @P1, 驗報圖庫 = N'BRINOMEX-PIC-01' WHERE 資料流水號 = @P1", 訂單 & "-0")
        ' The inspection picture is written through its own connection to the picture database
        ' named in 驗報圖庫.
        Using 連線 As New SqlConnection(測試環境.連線字串("BRINOMEX-PIC-01")), 命令 As New SqlCommand("INSERT INTO 驗貨報告圖庫 (驗貨報告編號, 驗貨報告) VALUES (@P1, @P2)", 連線)
            命令.Parameters.AddWithValue("@P1", 訂單 & "-0")
            命令.Parameters.AddWithValue("@P2", 圖檔(Color.Blue))
            連線.Open()
            命令.ExecuteNonQuery()
        End Using
        對話框.回答(訂單)
        畫面.搜尋_bt.PerformClick()
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-0")
        Assert.That(CType(畫面.PictureBox1.Image, Bitmap).GetPixel(0, 0).ToArgb, [Is].EqualTo(Color.Green.ToArgb))
        Assert.That(CType(畫面.PictureBox2.Image, Bitmap).GetPixel(0, 0).ToArgb, [Is].EqualTo(Color.Blue.ToArgb))
        畫面.逆時鐘90度旋轉_bt.PerformClick()
        ' A 90-degree turn swaps the 4×2 picture's sides to 2×4.
        Assert.That(畫面.PictureBox2.Image.Size, [Is].EqualTo(New Size(2, 4)))
        在對話中(Of 驗貨報告大圖)(Sub() 畫面.驗貨報告大圖_bt.PerformClick(),
            Sub(大圖) Assert.That(CType(大圖.PictureBox1.Image, Bitmap).GetPixel(0, 0).ToArgb, [Is].EqualTo(Color.Blue.ToArgb)))
    End Sub

    <Test>
    Public Sub 修改實際離廠日()
        對話框.回答(訂單)
        畫面.搜尋_bt.PerformClick()
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-1")
        畫面.實際離場_dtp.Value = #7/8/2024#
        畫面.實際離場日修改_bt.PerformClick()
        ' The new date must reach both the order row and the shipment row, written as yyyy/MM/dd.
        Assert.That(測試環境.查詢("SELECT 實際離廠日 FROM 訂單控制表 WHERE 資料流水號 = @P1 UNION ALL SELECT 實際離廠日 FROM 貨款匯入出款明細表 WHERE 資料流水號 = @P1", 訂單 & "-1").Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({"2024/07/08", "2024/07/08"}))
    End Sub

    <Test>
    Public Sub 開啟訂單明細表()
        對話框.回答(訂單)
        畫面.搜尋_bt.PerformClick()
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-1")
        ' Clearing the default instance makes the click create a new 量產訂單明細表, whose number box the
        ' check then reads.
        Global.JALRORIA.My.MyProject.Forms.量產訂單明細表 = Nothing
        畫面.開啟訂單明細表_bt.PerformClick()
        Dim 明細 = Global.JALRORIA.My.MyProject.Forms.量產訂單明細表
        Try
            Assert.That(明細.Number_tb.Text, [Is].EqualTo(訂單 & "PO"))
        Finally
            關閉畫面(明細)
        End Try
    End Sub
End Class
