''' <summary>楦頭圖片導入資料庫: list lasts without pictures, search, import a last picture and mark it in the spec table then delete the FTP file, enter another last number in special mode.</summary>
<TestFixture>
Public Class 楦頭圖片導入資料庫測試
    ''' <summary>
    ''' This fixture has no base class; SetUp opens the screen before every test and TearDown only
    ''' clears dialogs.
    ''' </summary>
    Private 畫面 As 楦頭圖片導入資料庫
    Private 楦頭 As String

    ''' <summary>
    ''' Each test gets a new last that has a spec row but no picture, so it appears in the list of
    ''' lasts without pictures.
    ''' </summary>
    <SetUp>
    Public Sub 開啟()
        楦頭 = 唯一("H5I-")
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號) VALUES (@P1, @P1)", 楦頭)
        登入.管理員().楦頭圖片導入資料庫ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.楦頭圖片導入資料庫
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    Private Function 清單() As List(Of String)
        ' Reads the first column of every row, which holds the last number.
        Return 畫面.表單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToList
    End Function

    <Test>
    Public Sub 匯入楦頭圖片並標記規格表()
        點選列(畫面.表單_dgv, "楦頭編號", 楦頭)
        Dim 內容 = 圖檔(Color.Red)
        ' The file is named after the last and placed in FTP folder 13, where the import looks for
        ' it.
        Dim 路徑 = 放入FTP資料夾(13, 楦頭 & ".png", 內容)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.確認儲存_bt.PerformClick()
        Dim 圖 = 測試環境.查詢("SELECT 楦頭圖片編號, 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭編號 = @P1", 楦頭).Rows.Cast(Of DataRow).Single
        Assert.That(圖(1), [Is].EqualTo(內容))
        ' The spec row is marked with the same picture number that the picture library row
        ' received.
        Assert.That(測試環境.查詢("SELECT 楦頭圖號碼 FROM 楦頭規格控制表 WHERE 楦頭編號 = @P1", 楦頭).Rows(0)(0), [Is].EqualTo(圖(0)))
        Assert.That(File.Exists(路徑), [Is].False)
        ' Once it has a picture, the last drops out of the list of lasts without pictures.
        Assert.That(清單.Contains(楦頭), [Is].False)
    End Sub

    ''' <summary>
    ''' The extension check ignores case: a file ending in .Png is imported like one ending in .png.
    ''' </summary>
    <Test>
    Public Sub 副檔名大小寫混合的楦頭圖片也匯入()
        點選列(畫面.表單_dgv, "楦頭編號", 楦頭)
        Dim 內容 = 圖檔(Color.Green)
        拖放(畫面.檔案名稱_tb, 放入FTP資料夾(13, 楦頭 & ".Png", 內容))
        畫面.確認儲存_bt.PerformClick()
        Dim 圖 = 測試環境.查詢("SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭編號 = @P1", 楦頭).Rows.Cast(Of DataRow).Single
        Assert.That(圖(0), [Is].EqualTo(內容))
    End Sub

    ''' <summary>
    ''' A picture row already exists for the last, so the import is refused even though that row's
    ''' picture number is empty.
    ''' </summary>
    <Test>
    Public Sub 已有圖片的楦頭不可重複匯入()
        測試環境.執行("INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號) VALUES (@P1, N'')", 楦頭)
        點選列(畫面.表單_dgv, "楦頭編號", 楦頭)
        拖放(畫面.檔案名稱_tb, 放入FTP資料夾(13, "h5重複.png", 圖檔(Color.Red)))
        畫面.確認儲存_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("資料重複，請從新輸入或檢查"))
        ' The refused import adds nothing, so the existing row is still the only one.
        Assert.That(測試環境.查詢("SELECT 1 FROM 楦頭圖片庫 WHERE 楦頭編號 = @P1", 楦頭).Rows.Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub 查詢與特殊模式()
        對話框.回答(楦頭)
        畫面.查詢_bt.PerformClick()
        ' The search answer narrows the list to just this last.
        Assert.That(清單, [Is].EqualTo({楦頭}))
        ' The last-number box is locked until special mode is turned on.
        Assert.That(畫面.楦頭編號_tb.Enabled, [Is].False)
        模擬點按(畫面.特殊模式_ch)
        Assert.That(畫面.楦頭編號_tb.Enabled, [Is].True)
        畫面.楦頭編號_tb.Text = "WL003"
        拖放(畫面.檔案名稱_tb, 放入FTP資料夾(13, "h5參考.png", 圖檔(Color.Blue)))
        畫面.確認儲存_bt.PerformClick()
        ' In special mode the picture is stored under the typed number WL003, not under the
        ' selected last.
        Assert.That(測試環境.查詢("SELECT 楦頭圖片編號 FROM 楦頭圖片庫 WHERE 楦頭編號 = N'WL003'").Rows.Count, [Is].EqualTo(1))
    End Sub

    ''' <summary>A file name that is not in the FTP folder: the database error reaches the application's handler from
    ''' the message loop (a click posted to the button), its message is shown and the program goes on.</summary>
    <Test>
    Public Sub 檔案不在FTP資料夾時顯示錯誤並繼續執行()
        Dim 程式 = Global.JALRORIA.My.MyProject.Application
        點選列(畫面.表單_dgv, "楦頭編號", 楦頭)
        畫面.檔案名稱_tb.Text = 唯一("不存在") & ".png"
        ' The message is posted through the internal XplatUI class of the Windows Forms assembly,
        ' so the click is handled inside the message loop; PerformClick would raise the error
        ' straight into the test instead of into the application's handler.
        Dim 視窗系統 = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        ' The overload is picked by its parameter types, and the internal Msg enum is looked up by
        ' name because it is not public.
        Dim 送出 = 視窗系統.GetMethod("PostMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static, Nothing,
                                      {GetType(IntPtr), 視窗系統.Assembly.GetType("System.Windows.Forms.Msg"), GetType(IntPtr), GetType(IntPtr)}, Nothing)
        ' wParam 1 marks the left button as down, and lParam packs y into the high word and x into
        ' the low word, so (5 << 16) Or 5 = 327685 means (5, 5).
        For Each 訊息碼 In {&H201, &H202}  ' WM_LBUTTONDOWN, WM_LBUTTONUP at (5, 5) of the button
            送出.Invoke(Nothing, {畫面.確認儲存_bt.Handle, [Enum].ToObject(送出.GetParameters(1).ParameterType, 訊息碼), New IntPtr(1), New IntPtr(5 << 16 Or 5)})
        Next
        ' Pumping messages for about a second (50 × 20 ms) lets the posted clicks run and lets the
        ' dialog timer record the error box.
        For i = 1 To 50
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
        ' The bulk-load text comes from the database, which cannot read the missing file.
        Assert.That(對話框.訊息, Has.Some.Contains("Cannot bulk load"))
        ' Both the main window and the screen are still shown after the error, so the program went
        ' on running.
        Assert.That(登入.管理員().Visible And 畫面.Visible, [Is].True)
    End Sub
End Class
