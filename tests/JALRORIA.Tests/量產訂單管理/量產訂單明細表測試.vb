''' <summary>量產訂單明細表: load an order, change sizes to recompute quantities and totals, REMARK brings the delivery address, save, print to Excel, import attachments from the FTP then delete the FTP file, click attachments and view pictures, BUYER applied to all rows.</summary>
<TestFixture>
Public Class 量產訂單明細表測試
    Private 畫面 As 量產訂單明細表
    Private 訂單 As String

    <SetUp>
    Public Sub 開啟()
        台灣地區()
        訂單 = 建立訂單(唯一("F"), "紅", "黑")
        登入.管理員()
        打開()
    End Sub

    Private Sub 重開()
        關閉畫面(畫面)
        打開()
    End Sub

    Private Sub 打開()
        Global.JALRORIA.My.MyProject.Forms.量產訂單明細表 = Nothing
        PA = 訂單
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產訂單明細表
        畫面.MdiParent = 登入.管理員()
        畫面.Show()
    End Sub

    <TearDown>
    Public Sub 關閉()
        關閉畫面(畫面)
        對話框.清除()
    End Sub

    Private Sub 改尺碼(列 As Integer, 尺碼 As String, 數量 As Integer)
        畫面.表單3_dgv.Rows(列).Cells(尺碼).Value = 數量
        呼叫(畫面.表單3_dgv, "OnCellEndEdit", New DataGridViewCellEventArgs(畫面.表單3_dgv.Columns(尺碼).Index, 列))
    End Sub

    <Test>
    Public Sub 載入抬頭各筆與尺碼合計()
        Assert.That(畫面.Number_tb.Text, [Is].EqualTo(訂單 & "PO"))
        Assert.That(畫面.Vendor_tb.Text, [Is].EqualTo("測試供應商"))
        Assert.That(畫面.Delivery_cb.Text, [Is].EqualTo("OCEAN"))
        Assert.That(畫面.DeliveryAddress_tb.Text, [Is].EqualTo(訂單 & " 送貨地址"))
        Assert.That(畫面.日期_dtp.Value.Date, [Is].EqualTo(#1/2/2024#))
        Assert.That(畫面.日期5_dtp.Text, [Is].EqualTo(" "))
        Assert.That(畫面.TotalNumber_tb.Text, [Is].EqualTo("200"))
        Assert.That({畫面.合計6_tb.Text, 畫面.合計8_tb.Text, 畫面.合計20_tb.Text, 畫面.合計_tb.Text}, [Is].EqualTo({"80", "120", "200", "0"}))
        Assert.That(畫面.訂單屬性_tb.Text, [Is].EqualTo("LANDED BRANDED"))
        Assert.That(畫面.表單2_dgv.Rows.Count, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub 改尺碼數量重算訂單數量與合計()
        改尺碼(0, "7", 50)
        Assert.That(畫面.表單2_dgv.Rows(0).Cells("訂單數量").Value, [Is].EqualTo(110))
        Assert.That(畫面.表單3_dgv.Rows(0).Cells("TOTAL").Value, [Is].EqualTo(110))
        Assert.That(畫面.TotalNumber_tb.Text, [Is].EqualTo("210"))
        Assert.That(畫面.合計6_tb.Text, [Is].EqualTo("90"))
    End Sub

    <Test>
    Public Sub REMARK帶出送貨地址()
        測試環境.執行("INSERT INTO DELIVERYADDRESS (REMARK, DELIVERYADDRESS) VALUES (@P1, N'台北市新地址')", 訂單 & "B")
        重開()
        畫面.Remark_cb.Text = 訂單 & "B"
        Assert.That(畫面.DeliveryAddress_tb.Text, [Is].EqualTo("台北市新地址"))
    End Sub

    <Test>
    Public Sub 存檔寫回抬頭各筆與尺碼()
        畫面.Delivery_cb.Text = "AIR"
        畫面.日期5_dtp.Value = #6/7/2024#
        改尺碼(1, "8", 10)
        畫面.表單2_dgv.Rows(1).Cells("交期開始").Value = "2024/4/1"
        呼叫(畫面.表單2_dgv, "OnCellEndEdit", New DataGridViewCellEventArgs(畫面.表單2_dgv.Columns("交期開始").Index, 1))
        畫面.資料存檔_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT ModeOfDelivery, ETADate, CreatedDate FROM 訂單明細表抬頭 WHERE 訂單流水號 = @P1", 訂單).Rows(0).ItemArray, [Is].EqualTo({"AIR", "2024/06/07", "2024/01/02"}))
        Assert.That(測試環境.查詢("SELECT 訂單數量, 客戶交期 FROM 訂單控制表 WHERE 資料流水號 = @P1", 訂單 & "-1").Rows(0).ItemArray, [Is].EqualTo({50, "2024/04/01"}))
        Assert.That(測試環境.查詢("SELECT [7], [8] FROM 訂單明細表 WHERE 資料流水號 = @P1", 訂單 & "-1").Rows(0).ItemArray, [Is].EqualTo({40, 10}))
        Assert.That(對話框.訊息.Last, [Is].EqualTo("存檔完成。"))
    End Sub

    <Test>
    Public Sub 列印訂單明細到Excel含附件()
        測試環境.執行("INSERT INTO 訂單附件資料 (訂單流水號, 附件數, 圖片) VALUES (@P1, N'V01', @P2)", 訂單, 圖檔())
        畫面.列印_bt.PerformClick()
        Global.JALRORIA.My.MyProject.Forms.列印_訂單明細.Button11.PerformClick()
        Dim 表 = 最新活頁簿().Worksheets("訂單")
        Assert.That(CStr(表.Cells(2, 3).Value), [Is].EqualTo(訂單 & "PO"))
        Assert.That({CStr(表.Cells(16, 5).Value), CStr(表.Cells(16, 6).Value), CStr(表.Cells(16, 7).Value)}, [Is].EqualTo({"7", "8", "TOTAL"}))
        Assert.That({CStr(表.Cells(17, 1).Value), CStr(表.Cells(17, 5).Value), CStr(表.Cells(17, 6).Value)}, [Is].EqualTo({訂單 & "S", "40", "60"}))
        Assert.That(最新活頁簿().Worksheets("附件_1").Pictures.Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub 由FTP匯入附件圖片後刪除FTP檔()
        Dim 內容 = 圖檔(Color.Blue)
        Dim 路徑 = Path.Combine(測試環境.FTP資料夾, AA(1), 訂單 & ".png")
        File.WriteAllBytes(路徑, 內容)
        在對話中(Of Form)(Sub() 畫面.訂單附件導入_bt.PerformClick(), Sub(資料夾) Return)
        Assert.That(畫面.TextBox3.Text, [Is].EqualTo("V01"))
        Assert.That(畫面.Controls.GetChildIndex(畫面.GroupBox1), [Is].LessThan(畫面.Controls.GetChildIndex(畫面.表單2_dgv)), "the import box is in front of the grids")
        拖放(畫面.TextBox4, 路徑)
        Assert.That(畫面.TextBox4.Text, [Is].EqualTo(訂單 & ".png"))
        畫面.Button9.PerformClick()
        Assert.That(測試環境.查詢("SELECT 圖片 FROM 訂單附件資料 WHERE 訂單流水號 = @P1 AND 附件數 = N'V01'", 訂單).Rows(0)(0), [Is].EqualTo(內容))
        Assert.That(File.Exists(路徑), [Is].False)
        Assert.That(畫面.PictureBox2.Image, [Is].Not.Null)
        Assert.That(欄值(畫面.表單1_dgv, "附件數"), [Is].EqualTo({"V01"}))
    End Sub

    <Test>
    Public Sub 附件過百後序號接在最大號之後()
        For Each 附件數 In {"V99", "V100"}
            測試環境.執行("INSERT INTO 訂單附件資料 (訂單流水號, 附件數, 圖片) VALUES (@P1, @P2, @P3)", 訂單, 附件數, 圖檔())
        Next
        在對話中(Of Form)(Sub() 畫面.訂單附件導入_bt.PerformClick(), Sub(資料夾) Return)
        Assert.That(畫面.TextBox3.Text, [Is].EqualTo("V101"))
    End Sub

    <Test>
    Public Sub 點選附件顯示並旋轉翻轉()
        測試環境.執行("INSERT INTO 訂單附件資料 (訂單流水號, 附件數, 圖片) VALUES (@P1, N'V01', @P2)", 訂單, 圖檔())
        重開()
        點選列(畫面.表單1_dgv, "附件數", "V01")
        Assert.That(畫面.PictureBox2.Image.Size, [Is].EqualTo(New Size(4, 2)))
        畫面.順時鐘90度旋轉_bt.PerformClick()
        Assert.That(畫面.PictureBox2.Image.Size, [Is].EqualTo(New Size(2, 4)))
        畫面.水平翻轉_bt.PerformClick()
        Assert.That(CType(畫面.PictureBox2.Image, Bitmap).GetPixel(0, 0).ToArgb, [Is].EqualTo(Color.Red.ToArgb))
    End Sub

    <Test>
    Public Sub 更新BUYER到各筆()
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (@P1)", 訂單 & "B")
        重開()
        畫面.Brand_cb.Text = 訂單 & "B"
        畫面.更新BUYER_bt.PerformClick()
        Assert.That(欄值(畫面.表單2_dgv, "BUYER"), [Is].EqualTo({訂單 & "B", 訂單 & "B"}))
        Assert.That(對話框.訊息, [Is].EqualTo({"注意還未存檔喔"}))
    End Sub
End Class
