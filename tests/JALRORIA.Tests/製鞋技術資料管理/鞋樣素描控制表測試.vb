''' <summary>鞋樣素描控制表: last, mold, style and sketch lists, search, new number, add with an FTP picture (duplicate check), edit, replace picture.</summary>
<TestFixture>
Public Class 鞋樣素描控制表測試
    ''' <summary>
    ''' Set before each test by 開啟 from the form's default instance. Every test works on the screen
    ''' that the menu click opened.
    ''' </summary>
    Private 畫面 As 鞋樣素描控制表

    ''' <summary>
    ''' Seeds one last, one mold on that last and two styles, once for the whole fixture. The
    ''' helpers below pick these rows by their codes.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備資料()
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號, 楦頭名) VALUES (N'LD00000001', N'H5S-LAST', N'素描楦')")
        測試環境.執行("INSERT INTO 模具開發控制表 (模具開發單號, 楦頭編號, 模具編號, 結構, 材質) VALUES (N'MD91000001', N'H5S-LAST', N'H5S-MOLD', N'大底', N'EVA')")
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5素客', N'H5S-LAST-01', N'素描一'), (N'H5素客', N'H5S-LAST-02', N'素描二')")
    End Sub

    <SetUp>
    Public Sub 開啟()
        登入.管理員().鞋樣素描控制表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.鞋樣素描控制表
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Clicks the three lists in the order a user would: last, then mold, then style.
    ''' </summary>
    Private Sub 選擇楦頭模具型體(型體 As String)
        點選列(畫面.清單1_dgv, "楦頭編號", "H5S-LAST")
        點選列(畫面.清單2_dgv, "模具編號", "H5S-MOLD")
        點選列(畫面.清單3_dgv, "型體號碼", 型體)
    End Sub

    ''' <summary>
    ''' Inserts a sketch directly with a gray picture, answers the search prompt with its number and
    ''' clicks its row in 清單4_dgv so the form shows that sketch.
    ''' </summary>
    Private Sub 建立素描(編號 As String, 型體 As String)
        測試環境.執行("INSERT INTO 鞋樣素描圖控制表 (鞋樣素描圖編號, 品牌, 楦頭編號, 模具編號, 型體編號, 型體名稱, 圖片) VALUES (@P1, N'H5素客', N'H5S-LAST', N'H5S-MOLD', @P2, N'素描', @P3)",
                  編號, 型體, 圖檔(Color.Gray))
        對話框.回答(編號)
        畫面.查詢1_bt.PerformClick()
        點選列(畫面.清單4_dgv, "鞋樣素描圖編號", 編號)
    End Sub

    <Test>
    Public Sub 新增素描並匯入FTP圖片()
        畫面.新增_bt.PerformClick()
        Dim 編號 = 畫面.鞋樣素描圖編號_tb.Text
        ' VB Like pattern: SS followed by exactly eight digits.
        Assert.That(編號 Like "SS########", [Is].True)
        畫面.品牌_cb.SelectedItem = "H5素客"
        選擇楦頭模具型體("H5S-LAST-01")
        Dim 內容 = 圖檔(Color.Red)
        ' The picture is written into the folder given by AA(13). Saving must read it into the
        ' record and then remove the file, which the last assertion checks.
        Dim 路徑 = 放入FTP資料夾(13, "h5素描.png", 內容)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.儲存新增_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 品牌, 楦頭編號, 模具編號, 型體名稱, 圖片 FROM 鞋樣素描圖控制表 WHERE 鞋樣素描圖編號 = @P1", 編號).Rows.Cast(Of DataRow).Single
        ' 型體名稱 is never typed here. It must come from the selected style H5S-LAST-01, whose seeded
        ' name is 素描一.
        Assert.That({列(0), 列(1), 列(2), 列(3)}, [Is].EqualTo({"H5素客", "H5S-LAST", "H5S-MOLD", "素描一"}))
        Assert.That(列("圖片"), [Is].EqualTo(內容))
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub

    ''' <summary>
    ''' The existing sketch already uses this last, mold and style, so saving a second one with the
    ''' same combination must be refused.
    ''' </summary>
    <Test>
    Public Sub 相同楦頭模具型體不可新增()
        建立素描("SS91000001", "H5S-LAST-02")
        畫面.新增_bt.PerformClick()
        畫面.品牌_cb.SelectedItem = "H5素客"
        選擇楦頭模具型體("H5S-LAST-02")
        畫面.型體名稱_tb.Text = "素描"
        拖放(畫面.檔案名稱_tb, 放入FTP資料夾(13, "h5素描重複.png", 圖檔(Color.Red)))
        畫面.儲存新增_bt.PerformClick()
        Assert.That(對話框.訊息.Last, [Is].EqualTo("資料重複，無法新增。"))
    End Sub

    <Test>
    Public Sub 查詢楦頭並修改素描()
        對話框.回答("H5S-")
        畫面.查詢_bt.PerformClick()
        ' The search prompt is answered with H5S-, and only the seeded last matches it.
        Assert.That(畫面.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("楦頭編號").Value.ToString), [Is].EqualTo({"H5S-LAST"}))
        建立素描("SS91000002", "H5S-LAST-01")
        Assert.That(畫面.PictureBox1.Image, [Is].Not.Null)
        畫面.修改_bt.PerformClick()
        點選列(畫面.清單3_dgv, "型體號碼", "H5S-LAST-02")
        畫面.儲存修改_bt.PerformClick()
        ' Choosing another style also replaces the stored style name with that style's seeded
        ' name, 素描二.
        Assert.That(測試環境.查詢("SELECT 型體編號, 型體名稱 FROM 鞋樣素描圖控制表 WHERE 鞋樣素描圖編號 = N'SS91000002'").Rows(0).ItemArray, [Is].EqualTo({"H5S-LAST-02", "素描二"}))
    End Sub

    <Test>
    Public Sub 以FTP檔案替換圖片()
        建立素描("SS91000003", "H5S-LAST-01")
        Dim 新圖 = 圖檔(Color.Yellow)
        Dim 路徑 = 放入FTP資料夾(13, "h5素描替換.png", 新圖)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.圖片修改存檔_bt.PerformClick()
        ' Only the picture changes: the record keeps its number and now holds the yellow image's
        ' bytes.
        Assert.That(測試環境.查詢("SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 鞋樣素描圖編號 = N'SS91000003'").Rows(0)(0), [Is].EqualTo(新圖))
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub
End Class
