''' <summary>模具開發控制表: list and menus, search, new number, add with an FTP picture, edit, replace picture, print the mold sheet, open suppliers and 楦頭規格表, edit structure and material lists.</summary>
<TestFixture>
Public Class 模具開發控制表測試
    Private 畫面 As 模具開發控制表

    ''' <summary>
    ''' Each supplier is tagged in 公司傳真3 with 模具廠 or 大底廠. The tests pick H5模具廠 in 模具廠_cb and H5大底廠
    ''' in 大底廠_cb. The brand and the last supply 品牌_cb and 楦頭編號_cb.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備選單()
        測試環境.執行("INSERT INTO 供應商清單 (廠商, 公司傳真3) VALUES (N'H5模具廠', N'模具廠'), (N'H5大底廠', N'大底廠')")
        測試環境.執行("INSERT INTO MTTOOCUST清單 (CUST) VALUES (N'H5品牌')")
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號) VALUES (N'LC00000001', N'H5M-LAST')")
    End Sub

    Private Sub 開啟()
        登入.管理員().模具開發控制表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.模具開發控制表
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Stores a complete mold row with a gray picture, opens the form and selects that row, which
    ''' is the starting point for the edit, replace and print tests.
    ''' </summary>
    Private Sub 建立模具(單號 As String, 模具編號 As String)
        測試環境.執行("INSERT INTO 模具開發控制表 (模具開發單號, 模具廠, 結構, 材質, 楦頭編號, 模具編號, 參考原樣鞋編號, 品牌, 大底廠, 尺寸, 季節, 備註1, 制表, 制表日期, CN, 圖片) " &
                  "VALUES (@P1, N'H5模具廠', N'大底', N'EVA', N'H5M-LAST', @P2, N'REF', N'H5品牌', N'H5大底廠', N'9', N'SS25', N'備', N'x', N'2020/01/01', N'', @P3)", 單號, 模具編號, 圖檔(Color.Gray))
        開啟()
        點選列(畫面.清單_dgv, "模具開發單號", 單號)
    End Sub

    <Test>
    Public Sub 新增模具並匯入FTP圖片()
        開啟()
        Assert.That(畫面.楦頭編號_cb.Items.Contains("H5M-LAST") And 畫面.結構_cb.Items.Count > 0 And 畫面.季節_cb.Items.Count > 0, [Is].True)
        畫面.新增_bt.PerformClick()
        ' The new number is MD followed by eight digits.
        Assert.That(畫面.模具開發單編碼_tb.Text Like "MD########", [Is].True)
        畫面.模具廠_cb.SelectedItem = "H5模具廠"
        畫面.結構_cb.SelectedItem = "大底"
        畫面.材質_cb.SelectedItem = "EVA"
        畫面.楦頭編號_cb.SelectedItem = "H5M-LAST"
        畫面.品牌_cb.SelectedItem = "H5品牌"
        畫面.大底廠_cb.SelectedItem = "H5大底廠"
        畫面.季節_cb.SelectedItem = "SS25"
        畫面.模具編號_tb.Text = "H5MOLD-1"
        畫面.參考漾鞋編號_tb.Text = "REF-1"
        畫面.尺寸_tb.Text = "9"
        Dim 內容 = 圖檔(Color.Red)
        Dim 路徑 = 放入FTP資料夾(13, "h5模具.png", 內容)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.儲存新增_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 模具開發單號, 模具廠, 大底廠, 制表, 制表日期, 圖片 FROM 模具開發控制表 WHERE 模具編號 = N'H5MOLD-1'").Rows.Cast(Of DataRow).Single
        ' 制表 is the logged-in user's name and 制表日期 is today's date as yyyy/MM/dd.
        Assert.That({列(0), 列(1), 列(2), 列(3), 列(4)}, [Is].EqualTo({畫面.模具開發單編碼_tb.Text, "H5模具廠", "H5大底廠", "系統管理員", Format(Today, "yyyy/MM/dd")}))
        ' The stored picture is byte-for-byte the dropped file.
        Assert.That(列("圖片"), [Is].EqualTo(內容))
        ' The imported file no longer exists in the FTP folder.
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub

    <Test>
    Public Sub 同楦頭同模具編號不可新增()
        建立模具("MD90000001", "H5MOLD-D")
        畫面.新增_bt.PerformClick()
        畫面.模具廠_cb.SelectedItem = "H5模具廠"
        畫面.結構_cb.SelectedItem = "大底"
        畫面.材質_cb.SelectedItem = "EVA"
        畫面.楦頭編號_cb.SelectedItem = "H5M-LAST"
        畫面.品牌_cb.SelectedItem = "H5品牌"
        畫面.大底廠_cb.SelectedItem = "H5大底廠"
        畫面.季節_cb.SelectedItem = "SS25"
        畫面.模具編號_tb.Text = "H5MOLD-D"
        畫面.參考漾鞋編號_tb.Text = "R"
        畫面.尺寸_tb.Text = "9"
        拖放(畫面.檔案名稱_tb, 放入FTP資料夾(13, "h5重複模具.png", 圖檔(Color.Red)))
        畫面.儲存新增_bt.PerformClick()
        ' The same last and mold number as an existing row is refused, so the row count stays at
        ' 1.
        Assert.That(對話框.訊息.Last, [Is].EqualTo("資料重複，不予許新建"))
        Assert.That(測試環境.查詢("SELECT 1 FROM 模具開發控制表 WHERE 模具編號 = N'H5MOLD-D'").Rows.Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub 查詢並修改模具()
        建立模具("MD90000002", "H5MOLD-E")
        對話框.回答("H5MOLD-E")
        畫面.查詢_bt.PerformClick()
        ' The search word H5MOLD-E narrows the list to one row.
        Assert.That(畫面.清單_dgv.Rows.Count, [Is].EqualTo(1))
        點選列(畫面.清單_dgv, "模具開發單號", "MD90000002")
        Assert.That(畫面.PictureBox1.Image, [Is].Not.Null)
        畫面.修改_bt.PerformClick()
        畫面.尺寸_tb.Text = "10.5"
        畫面.儲存修改_bt.PerformClick()
        ' 尺寸 is stored as text, so it reads back as "10.5".
        Assert.That(測試環境.查詢("SELECT 尺寸 FROM 模具開發控制表 WHERE 模具開發單號 = N'MD90000002'").Rows(0)(0), [Is].EqualTo("10.5"))
        Assert.That(畫面.儲存修改_bt.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub 修改含撇號備註()
        建立模具("MD90000005", "H5MOLD-G")
        畫面.修改_bt.PerformClick()
        畫面.備註_tb.Text = "O'Neil's mold"
        畫面.儲存修改_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT 備註1 FROM 模具開發控制表 WHERE 模具開發單號 = N'MD90000005'").Rows(0)(0), [Is].EqualTo("O'Neil's mold"))
    End Sub

    <Test>
    Public Sub 以FTP檔案替換圖片()
        建立模具("MD90000003", "H5MOLD-F")
        Dim 新圖 = 圖檔(Color.Yellow)
        Dim 路徑 = 放入FTP資料夾(13, "h5模具替換.png", 新圖)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.圖片修改存檔_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT 圖片 FROM 模具開發控制表 WHERE 模具開發單號 = N'MD90000003'").Rows(0)(0), [Is].EqualTo(新圖))
        ' Replacing the picture also removes the dropped file.
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub

    <Test>
    Public Sub 列印模具開發表()
        建立模具("MD90000004", "H5MOLD-P")
        畫面.列印_bt.PerformClick()
        Dim 表 = 最新活頁簿().Worksheets(1)
        ' The sheet cells checked hold 模具廠 at (2,2), 模具編號 at (6,2), 品牌 at (3,4) and 備註1 at (8,4).
        Assert.That({表.Cells(2, 2).Value, 表.Cells(6, 2).Value, 表.Cells(3, 4).Value, 表.Cells(8, 4).Value}, [Is].EqualTo({"H5模具廠", "H5MOLD-P", "H5品牌", "備"}))
    End Sub

    <Test>
    Public Sub 開啟供應商與楦頭規格表()
        Dim 表單 = Global.JALRORIA.My.MyProject.Forms
        開啟()
        畫面.新增模具廠_bt.PerformClick()
        Assert.That(表單.供應商管理_製鞋樣品.Visible, [Is].True)
        畫面.新增楦頭編號_bt.PerformClick()
        Assert.That(表單.楦頭規格表.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub 編輯結構與材質清單()
        開啟()
        清單新增(畫面.新增結構清單_bt, "H5結構")
        清單新增(畫面.新增材質清單_bt, "H5材質")
        Assert.That(畫面.結構_cb.Items.Contains("H5結構") And 畫面.材質_cb.Items.Contains("H5材質"), [Is].True)
        ' Both list flags read False again after the edits.
        Assert.That(模具用結構 Or 模具用材質, [Is].False)
    End Sub
End Class
