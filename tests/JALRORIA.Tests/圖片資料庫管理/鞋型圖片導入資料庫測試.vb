''' <summary>鞋型圖片導入資料庫: pick customer, style, color and category, import the picture file on the FTP into the database, then delete it; search colors.</summary>
<TestFixture>
Public Class 鞋型圖片導入資料庫測試
    Private 畫面 As 鞋型圖片導入資料庫

    ''' <summary>
    ''' These rows are inserted once for the whole fixture and never deleted.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備資料()
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (N'H5鞋客')")
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5鞋客', N'H5-100', N'跑鞋')")
        測試環境.執行("INSERT INTO 顏色清單 (顏色) VALUES (N'H5藍'), (N'H5綠')")
    End Sub

    <SetUp>
    Public Sub 開啟()
        登入.管理員().鞋型圖片導入資料庫ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.鞋型圖片導入資料庫
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Customer, style number, style name, category and color are picked in screen order; 顏色
    ''' defaults to H5藍.
    ''' </summary>
    Private Sub 選擇型體(類別 As String, Optional 顏色 As String = "H5藍")
        點選列(畫面.客戶_dgv, "客戶簡稱", "H5鞋客")
        點選列(畫面.形體號碼_dgv, "型體號碼", "H5-100")
        點選列(畫面.形體名稱_dgv, "型體名稱", "跑鞋")
        畫面.Category_cb.SelectedItem = 類別
        點選列(畫面.顏色_dgv, "顏色", 顏色)
    End Sub

    <Test>
    Public Sub 匯入圖片後刪除FTP檔案()
        選擇型體("彩圖")
        Dim 內容 = 圖檔(Color.Red)
        ' Shoe pictures are read from FTP folder 1, while last pictures use folder 13.
        Dim 路徑 = 放入FTP資料夾(1, "h5鞋.png", 內容)
        拖放(畫面.檔案名稱_tb, 路徑)
        ' Dropping the file shows only its name, not its full path.
        Assert.That(畫面.檔案名稱_tb.Text, [Is].EqualTo("h5鞋.png"))
        畫面.確認儲存_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 形體名, 顏色, 類別, 入圖者, 圖片編號, 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 = N'H5鞋客' AND 類別 = N'彩圖'").Rows.Cast(Of DataRow).Single
        Assert.That({列(0), 列(1), 列(2), 列(3)}, [Is].EqualTo({"跑鞋", "H5藍", "彩圖", "系統管理員"}))
        ' The VB Like pattern PN######## means PN followed by eight digits.
        Assert.That(列("圖片編號").ToString Like "PN########", [Is].True)
        Assert.That(列("圖片"), [Is].EqualTo(內容))
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub

    <Test>
    Public Sub 重複資料不匯入且非圖片檔只刪除()
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 圖片編號) VALUES (N'H5鞋客', N'H5-100', N'跑鞋', N'', N'設計圖', N'PN90050001')")
        選擇型體("設計圖")
        ' For the 設計圖 category the color box stays empty, which matches the existing row's empty
        ' color, so the import counts as a duplicate.
        Assert.That(畫面.Color_tb.Text, [Is].Empty)
        Dim 圖 = 放入FTP資料夾(1, "h5重複.png", 圖檔(Color.Red))
        拖放(畫面.檔案名稱_tb, 圖)
        畫面.確認儲存_bt.PerformClick()
        ' The duplicate is refused and its file stays on the FTP.
        Assert.That(File.Exists(圖), [Is].True)
        選擇型體("彩圖", "H5綠")
        ' A one-byte .txt file is not a picture format.
        Dim 文字 = 放入FTP資料夾(1, "h5說明.txt", {65})
        拖放(畫面.檔案名稱_tb, 文字)
        畫面.確認儲存_bt.PerformClick()
        Assert.That(File.Exists(文字), [Is].False)
        Assert.That(測試環境.查詢("SELECT 1 FROM 鞋型圖片資料庫 WHERE 客戶 = N'H5鞋客' AND 顏色 = N'H5綠'").Rows.Count, [Is].EqualTo(0))
        ' Both messages stay in the log, since 訊息 is cleared only in TearDown.
        Assert.That(對話框.訊息, Has.Member("資料重複，請從新輸入或檢查").And.Some.StartsWith("上傳文件並非常用圖片格式"))
    End Sub

    <Test>
    Public Sub 查詢顏色()
        對話框.回答("H5綠")
        畫面.查詢_bt.PerformClick()
        ' The color search lists only the matching color.
        Assert.That(畫面.顏色_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString), [Is].EqualTo({"H5綠"}))
    End Sub
End Class
