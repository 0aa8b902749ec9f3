''' <summary>楦頭規格表: list and search, add by the coding rule, edit (with the size list and pictures), delete, grading calculation, reference pictures, opening the picture tab, last abbreviation list.</summary>
<TestFixture>
Public Class 楦頭規格表測試
    ''' <summary>
    ''' Set by 開啟, and used by the tests after that call.
    ''' </summary>
    Private 畫面 As 楦頭規格表

    ''' <summary>
    ''' Runs once, so 客戶編碼_cb offers HA when a new last is coded.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備縮寫()
        測試環境.執行("INSERT INTO 楦頭縮寫管理 (縮寫) VALUES (N'HA')")
    End Sub

    Private Sub 開啟()
        登入.管理員().楦頭規格表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.楦頭規格表
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Builds a last with base size 9.0 and the measurements 250, 240, 90, 230, 235 and 245, marked
    ''' 0 in 男鞋女鞋. The grading test below derives its expected numbers from these values.
    ''' </summary>
    Private Sub 建立楦頭(流水號 As String, 楦頭 As String)
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號, 楦頭名, 級放基準碼數, 楦頭直量長度, 楦底長度, 著地點寬度, 著地奌圍度, 腰圍, 腳背圍, 男鞋女鞋) " &
                  "VALUES (@P1, @P2, N'結構A', N'9.0', N'250', N'240', N'90', N'230', N'235', N'245', 0)", 流水號, 楦頭)
    End Sub

    <Test>
    Public Sub 依編碼原則新增楦頭規格表()
        開啟()
        畫面.新增楦頭規格表_bt.PerformClick()
        ' The 新增 click opens the coding group, GroupBox2.
        Assert.That(畫面.GroupBox2.Visible, [Is].True)
        畫面.客戶編碼_cb.SelectedItem = "HA"
        畫面.楦頭後碼_cb.SelectedItem = "B"
        畫面.編碼完成_bt.PerformClick()
        ' 楦頭編號_tb holds the serial (資料流水號), while 楦頭_tb holds the built last number.
        Dim 流水號 = 畫面.楦頭編號_tb.Text
        ' The last number is the abbreviation, then the serial's last four characters, then the
        ' suffix. For example, a serial ending in 0123 with suffix B gives HA0123B.
        Assert.That(畫面.楦頭_tb.Text, [Is].EqualTo("HA" & Strings.Right(流水號, 4) & "B"))
        畫面.結構名_tb.Text = "新結構"
        模擬點按(畫面.男鞋_rb)
        畫面.儲存新增_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 楦頭編號, 楦頭名, 男鞋女鞋, 日期 FROM 楦頭規格控制表 WHERE 資料流水號 = @P1", 流水號).Rows.Cast(Of DataRow).Single
        Assert.That(列("楦頭編號"), [Is].EqualTo(畫面.楦頭_tb.Text))
        Assert.That(列("楦頭名"), [Is].EqualTo("新結構"))
        Assert.That(列("男鞋女鞋"), [Is].True)
        ' The date is stored as today's text in yyyy/MM/dd form.
        Assert.That(列("日期"), [Is].EqualTo(Format(Today, "yyyy/MM/dd")))
        ' Saving returns the screen to browsing: the grid and 新增 are enabled again and 儲存新增 is
        ' disabled.
        Assert.That(畫面.楦頭_dgv.Enabled And 畫面.新增楦頭規格表_bt.Enabled And Not 畫面.儲存新增_bt.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub 手動流水號須四碼且楦頭編號不可重複()
        建立楦頭("LA00000001", "HA0007")
        開啟()
        畫面.新增楦頭規格表_bt.PerformClick()
        畫面.客戶編碼_cb.SelectedItem = "HA"
        畫面.手動輸入_cb.Checked = True
        ' Checking 手動輸入 lets the serial be typed by hand.
        Assert.That(畫面.楦頭流水_tb.Enabled, [Is].True)
        畫面.楦頭流水_tb.Text = "07"
        畫面.編碼完成_bt.PerformClick()
        畫面.楦頭流水_tb.Text = "0007"
        畫面.楦頭後碼_cb.SelectedItem = " "
        畫面.編碼完成_bt.PerformClick()
        ' "07" is refused because it is not four digits. "0007" with the blank suffix " " builds
        ' HA0007, which 建立楦頭 already stored, so the message names it.
        Assert.That(對話框.訊息, [Is].EqualTo({"流水號一定要四碼數字", "楦頭編號 [HA0007] 已存在，請重新編碼"}))
        ' After both refusals the coding group stays open and saving stays disabled.
        Assert.That(畫面.GroupBox2.Visible And Not 畫面.儲存新增_bt.Enabled, [Is].True)
        畫面.編碼取消_bt.PerformClick()
        Assert.That(畫面.GroupBox2.Visible, [Is].False)
        ' 編碼取消 hides the group and re-enables browsing.
        Assert.That(畫面.新增楦頭規格表_bt.Enabled And 畫面.楦頭_dgv.Enabled, [Is].True)
    End Sub

    ''' <summary>The search word and the last number may hold an apostrophe.</summary>
    <TestCase("LA00000011", "QX-771", "QX-")>
    <TestCase("LA00000013", "QO'N-013", "O'N")>
    Public Sub 查詢楦頭規格清單(流水號 As String, 楦頭 As String, 關鍵字 As String)
        建立楦頭(流水號, 楦頭)
        建立楦頭("LA00000012", "QY-772")
        對話框.回答(關鍵字)
        開啟()
        畫面.楦頭規格清單_bt.PerformClick()
        ' Only the last that matches the keyword is listed. For example, "QX-" matches QX-771 but
        ' not QY-772. The keyword is given before 開啟, and the prompt from 楦頭規格清單_bt uses it.
        Dim 楦頭們 = 畫面.楦頭_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("楦頭編號").Value.ToString).ToList
        Assert.That(楦頭們, [Is].EqualTo({楦頭}))
    End Sub

    <Test>
    Public Sub 修改規格與尺寸清單並選用圖片()
        建立楦頭("LA00000021", "HM-021")
        測試環境.執行("INSERT INTO 楦頭規格表清單 (資料流水號, Size, 楦頭直量長度, 楦底板長度, 楦底掌寬度, 掌圍, 腰圍, 背圍) VALUES (N'LA00000021', N'9.0', 1, 1, 1, 1, 1, 1)")
        測試環境.執行("INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號, 楦頭圖片) VALUES (N'HM-PIC', N'SP95021000', @P1)", 圖檔(Color.Red))
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 圖片編號, 圖片) VALUES (N'H5客', N'HM-S1', N'鞋款', N'紅', N'彩圖', N'PN95021000', @P1)", 圖檔(Color.Blue))
        開啟()
        點選列(畫面.楦頭_dgv, "楦頭編號", "HM-021")
        ' Selecting the row loads its fields and its single size row.
        Assert.That(畫面.結構名_tb.Text, [Is].EqualTo("結構A"))
        Assert.That(畫面.尺寸_dgv.Rows.Count, [Is].EqualTo(1))
        畫面.修改楦頭規格表_bt.PerformClick()
        畫面.備註_tb.Text = "改過"
        畫面.尺寸_dgv.Rows(0).Cells("掌圍").Value = 231.5D
        對話框.回答("HM-PIC", "HM-S1")
        畫面.查詢_bt.PerformClick()
        畫面.ComboBox1.SelectedItem = "HM-PIC"
        畫面.查詢1_bt.PerformClick()
        畫面.ComboBox2.SelectedIndex = 0
        ' The two answers go in order to the two searches: HM-PIC to 查詢_bt, which fills ComboBox1,
        ' and HM-S1 to 查詢1_bt, which fills ComboBox2.
        Assert.That(畫面.PictureBox1.Image IsNot Nothing And 畫面.PictureBox2.Image IsNot Nothing, [Is].True)
        畫面.儲存修改_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 備註, 楦頭圖號碼, 鞋圖號碼 FROM 楦頭規格控制表 WHERE 資料流水號 = N'LA00000021'").Rows(0)
        ' The saved picture numbers are those of the chosen pictures: SP95021000 from 楦頭圖片庫 and
        ' PN95021000 from 鞋型圖片資料庫.
        Assert.That({列(0), 列(1), 列(2)}, [Is].EqualTo({"改過", "SP95021000", "PN95021000"}))
        ' The cell edited in 尺寸_dgv is written to 楦頭規格表清單 on save.
        Assert.That(測試環境.查詢("SELECT 掌圍 FROM 楦頭規格表清單 WHERE 資料流水號 = N'LA00000021'").Rows(0)(0), [Is].EqualTo(231.5D))
        Assert.That(畫面.儲存修改_bt.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub 備註與意見含撇號可存檔()
        建立楦頭("LA00000022", "HM-022")
        開啟()
        點選列(畫面.楦頭_dgv, "楦頭編號", "HM-022")
        畫面.修改楦頭規格表_bt.PerformClick()
        畫面.備註_tb.Text = "O'Neil's last"
        畫面.意見_tb.Text = "don't widen"
        畫面.儲存修改_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT 備註, 意見 FROM 楦頭規格控制表 WHERE 資料流水號 = N'LA00000022'").Rows(0)
        Assert.That({列(0), 列(1)}, [Is].EqualTo({"O'Neil's last", "don't widen"}))
    End Sub

    ''' <summary>The last number may hold an apostrophe.</summary>
    <TestCase("LA00000031", "HD-031", "SP95031000")>
    <TestCase("LA00000032", "HD'032", "SP95032000")>
    Public Sub 刪除楦頭規格表連同尺寸與圖片(流水號 As String, 楦頭 As String, 圖片編號 As String)
        建立楦頭(流水號, 楦頭)
        測試環境.執行("INSERT INTO 楦頭規格表清單 (資料流水號, Size) VALUES (@P1, N'8.0')", 流水號)
        測試環境.執行("INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號, 楦頭圖片) VALUES (@P1, @P2, @P3)", 楦頭, 圖片編號, 圖檔(Color.Red))
        開啟()
        點選列(畫面.楦頭_dgv, "楦頭編號", 楦頭)
        對話框.回答("OK")
        畫面.刪除楦頭規格表_bt.PerformClick()
        ' Each query gets both values. The first two compare 資料流水號, and the third compares 楦頭編號,
        ' because the picture rows are keyed by the last number.
        For Each 查詢 In {"SELECT 1 FROM 楦頭規格控制表 WHERE 資料流水號 = @P1", "SELECT 1 FROM 楦頭規格表清單 WHERE 資料流水號 = @P1", "SELECT 1 FROM 楦頭圖片庫 WHERE 楦頭編號 = @P2"}
            ' Passing the query text as the message identifies which table still holds a row.
            Assert.That(測試環境.查詢(查詢, 流水號, 楦頭).Rows.Count, [Is].EqualTo(0), 查詢)
        Next
        Assert.That(畫面.楦頭_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("楦頭編號").Value.ToString = 楦頭), [Is].False)
    End Sub

    <Test>
    Public Sub 級放計算範圍內各碼()
        建立楦頭("LA00000041", "HG-041")
        開啟()
        點選列(畫面.楦頭_dgv, "楦頭編號", "HG-041")
        畫面.修改楦頭規格表_bt.PerformClick()
        畫面.級放計算1_bt.PerformClick()
        ' The first grading button opens GroupBox1, where the step per half size is typed.
        Assert.That(畫面.GroupBox1.Visible, [Is].True)
        畫面.楦底板長度_tb.Text = "4"
        畫面.楦底掌寬度_tb.Text = "1"
        畫面.BallTreadGirth掌圍_tb.Text = "3"
        畫面.WaistGirth腰圍_tb.Text = "3"
        畫面.InstepGirth背圍_tb.Text = "2"
        模擬點按(畫面.十_ch)
        模擬點按(畫面.八_ch)
        ' Size 9 is the base size (級放基準碼數 9.0), so it is checked and locked. After 10 and 8 are
        ' clicked, 重新選擇 becomes available.
        Assert.That(畫面.九_ch.Checked And Not 畫面.九_ch.Enabled And 畫面.重新選擇_bt.Enabled, [Is].True)
        畫面.級放計算_bt.PerformClick()
        ' Ordering by length puts the rows from the smallest size to the largest.
        Dim 表 = 測試環境.查詢("SELECT Size, 楦頭直量長度, 楦底板長度, 楦底掌寬度, 掌圍, 腰圍, 背圍 FROM 楦頭規格表清單 WHERE 資料流水號 = N'LA00000041' ORDER BY 楦頭直量長度")
        Assert.That(表.Rows.Cast(Of DataRow).Select(Function(r) r("Size").ToString), [Is].EqualTo({"8.0", "8.5", "9.0", "9.5", "10.0"}))
        ' Each half size adds its typed step to the base value. Size 8.0 is two half sizes below
        ' 9.0, so ball girth is 230 − 2×3 = 224 and width is 90 − 2×1 = 88. The length columns
        ' move by 4 per half size (250 → 242, 240 → 232).
        Assert.That(表.Rows(0).ItemArray.Skip(1), [Is].EqualTo({242D, 232D, 88D, 224D, 229D, 241D}))
        ' Size 10.0 is two half sizes above the base: 250 + 8 = 258, 240 + 8 = 248, 90 + 2 = 92,
        ' 230 + 6 = 236, 235 + 6 = 241, 245 + 4 = 249.
        Assert.That(表.Rows(4).ItemArray.Skip(1), [Is].EqualTo({258D, 248D, 92D, 236D, 241D, 249D}))
        Assert.That(畫面.尺寸_dgv.Rows.Count, [Is].EqualTo(5))
    End Sub

    ''' <summary>
    ''' No last is selected here, so the first grading button is enabled by hand. Clicking 級放計算_bt
    ''' before any range is chosen gives the only recorded message.
    ''' </summary>
    <Test>
    Public Sub 級放範圍最多兩端且可重新選擇()
        開啟()
        畫面.級放計算1_bt.Enabled = True
        畫面.級放計算1_bt.PerformClick()
        畫面.級放計算_bt.PerformClick()
        模擬點按(畫面.五_ch)
        模擬點按(畫面.十三_ch)
        模擬點按(畫面.十五_ch)
        ' Once 5 and 13 are chosen as the two ends, a third end (15) is refused.
        Assert.That(畫面.十五_ch.Checked, [Is].False)
        ' The sizes between the ends, such as 6 and 12.5, are checked automatically.
        Assert.That(畫面.十二點五_ch.Checked And 畫面.六_ch.Checked, [Is].True)
        模擬點按(畫面.十三_ch)
        ' Unchecking the end 13 clears the sizes between the ends and re-enables them.
        Assert.That(畫面.十二點五_ch.Checked Or 畫面.六_ch.Checked Or Not 畫面.六_ch.Enabled, [Is].False)
        模擬點按(畫面.四點五_ch)
        ' 5 is still one end, so 4.5 becomes the other end.
        Assert.That(畫面.五_ch.Checked And 畫面.四點五_ch.Checked, [Is].True)
        畫面.重新選擇_bt.PerformClick()
        ' 重新選擇 clears every end and then disables itself.
        Assert.That(畫面.五_ch.Checked Or 畫面.四點五_ch.Checked Or 畫面.重新選擇_bt.Enabled, [Is].False)
        模擬點按(畫面.七_ch)
        Assert.That(畫面.七_ch.Checked, [Is].True)
        Assert.That(對話框.訊息, [Is].EqualTo({"級放範圍沒有選擇"}))
    End Sub

    <Test>
    Public Sub 選男鞋顯示三張參考楦頭圖()
        ' Adds three pictures with last numbers ML001 to ML003.
        For i = 1 To 3
            測試環境.執行("INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號, 楦頭圖片) VALUES (@P1, @P2, @P3)", "ML00" & i, "SP9000000" & i, 圖檔(Color.Green))
        Next
        建立楦頭("LA00000051", "HR-051")
        開啟()
        點選列(畫面.楦頭_dgv, "楦頭編號", "HR-051")
        畫面.修改楦頭規格表_bt.PerformClick()
        模擬點按(畫面.男鞋_rb)
        ' Choosing 男鞋 fills all three reference picture boxes.
        Assert.That({畫面.PictureBox3, 畫面.PictureBox4, 畫面.PictureBox5}.All(Function(p) p.Image IsNot Nothing), [Is].True)
        畫面.重新讀取_bt.PerformClick()
        ' After 重新讀取, ML001 is not among the pictures offered in ComboBox1.
        Assert.That(畫面.ComboBox1.Items.Contains("ML001"), [Is].False)
    End Sub

    ''' <summary>Each button opens its screen as a child of the main window: one window and one Load.</summary>
    <Test>
    Public Sub 開啟四個圖片分頁()
        開啟()
        Dim 按鈕們 = {畫面.開啟楦頭圖片導入分頁_bt, 畫面.開啟楦頭圖片資料庫_bt, 畫面.開啟鞋型圖片導入分頁1_bt, 畫面.開啟鞋型圖片資料庫_bt}
        Dim 表單 = Global.JALRORIA.My.MyProject.Forms
        Dim 分頁們 As Form() = {表單.楦頭圖片導入資料庫, 表單.楦頭圖片資料庫, 表單.鞋型圖片導入資料庫, 表單.鞋型圖片資料庫}
        Dim 次數 = 0
        For Each 分頁 In 分頁們
            ' The handlers are attached before any click, so the first Load and handle creation of
            ' each form are counted.
            AddHandler 分頁.Load, Sub() 次數 += 1
            AddHandler 分頁.HandleCreated, Sub() 次數 += 1
        Next
        For i = 0 To 3
            按鈕們(i).PerformClick()
            Assert.That(分頁們(i).Visible And 分頁們(i).MdiParent Is 登入.管理員(), [Is].True)
        Next
        ' 8 means each of the four forms was loaded once and created its window handle once.
        Assert.That(次數, [Is].EqualTo(8))
    End Sub

    <Test>
    Public Sub 編號新增修改楦頭縮寫清單()
        開啟()
        畫面.新增楦頭規格表_bt.PerformClick()
        清單新增(畫面.編號新增_bt, "HZ")
        Assert.That(測試環境.查詢("SELECT 縮寫 FROM 楦頭縮寫管理 WHERE 縮寫 = N'HZ'").Rows.Count, [Is].EqualTo(1))
        Assert.That(畫面.客戶編碼_cb.Items.Contains("HZ"), [Is].True)
        ' The flag reads False again after the abbreviation list edit.
        Assert.That(楦頭編碼修改, [Is].False)
    End Sub
End Class
