''' <summary>形體總表MINI_WALL: create a theme, add the checked lasts and sketches, save the choices, delete theme/last/sketch, print the MINI WALL, edit the season list.</summary>
<TestFixture>
Public Class 形體總表MINI_WALL測試
    ''' <summary>
    ''' Set by 開啟. Every test calls 開啟 or 建立牆 before it touches the screen.
    ''' </summary>
    Private 畫面 As 形體總表MINI_WALL

    ''' <summary>
    ''' Creates one last, H5W-LAST, with a red picture and two sketches of that last. The sketches
    ''' differ in 型體編號 (H5W-S and H5W-S2), so a printout or grid can tell them apart.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備資料()
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5牆客', N'H5W-S', N'牆鞋')")
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號, 楦頭名) VALUES (N'LE00000001', N'H5W-LAST', N'牆楦')")
        測試環境.執行("INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號, 楦頭圖片) VALUES (N'H5W-LAST', N'SP92000001', @P1)", 圖檔(Color.Red))
        測試環境.執行("INSERT INTO 鞋樣素描圖控制表 (鞋樣素描圖編號, 品牌, 楦頭編號, 模具編號, 型體編號, 型體名稱, 圖片) VALUES " &
                  "(N'SS92000001', N'H5牆客', N'H5W-LAST', N'H5W-M', N'H5W-S', N'牆鞋', @P1), (N'SS92000002', N'H5牆客', N'H5W-LAST', N'H5W-M', N'H5W-S2', N'牆鞋二', @P1)", 圖檔(Color.Blue))
    End Sub

    ''' <summary>
    ''' Clicks the menu item, then takes the My.Forms default instance that the click showed.
    ''' </summary>
    Private Sub 開啟()
        登入.管理員().形體總表MINIWALLToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.形體總表MINI_WALL
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>Builds a wall (last H5W-LAST, made by H5廠, sketches SS92000001 and SS92000002; 選 is the 選擇 of the last and the first sketch), opens the screen and picks it.</summary>
    Private Sub 建立牆(編號 As String, Optional 選 As Integer = 0)
        測試環境.執行("INSERT INTO MINI_WALL_控制表 (MW編號, 季節, 品牌) VALUES (@P1, N'FW25', N'H5牆客')", 編號)
        測試環境.執行("INSERT INTO MINI_WALL_明細表 (MW編號, 楦頭編號, 製造, 選擇) VALUES (@P1, N'H5W-LAST', N'H5廠', @P2)", 編號, 選)
        測試環境.執行("INSERT INTO MINI_WALL_草圖明細 (MW編號, 楦頭編號, 鞋樣素描圖編號, 選擇) VALUES (@P1, N'H5W-LAST', N'SS92000001', @P2), (@P1, N'H5W-LAST', N'SS92000002', 0)", 編號, 選)
        開啟()
        點選列(畫面.清單_dgv, "MW編號", 編號)
        點選列(畫面.楦頭清單_dgv, "楦頭編號", "H5W-LAST")
    End Sub

    Private Function 筆數(SQL As String, 編號 As String) As Integer
        Return 測試環境.查詢(SQL, 編號).Rows.Count
    End Function

    ''' <summary>A last and sketches just added (no 製造 or 選擇 given) can be saved at once, as the schema's defaults.</summary>
    <Test>
    Public Sub 建立MINIWALL並加入勾選的楦頭與素描後存檔()
        開啟()
        畫面.季節_cb.SelectedItem = "FW25"
        畫面.品牌_cb.SelectedItem = "H5牆客"
        畫面.新增MINIWALL主題_bt.PerformClick()
        ' The number of the newly created theme is read back from the text box and used in every
        ' query that follows.
        Dim 編號 = 畫面.MiniWall編號_tb.Text
        Assert.That(測試環境.查詢("SELECT 季節, 品牌 FROM MINI_WALL_控制表 WHERE MW編號 = @P1", 編號).Rows(0).ItemArray, [Is].EqualTo({"FW25", "H5牆客"}))
        點選列(畫面.資料完備的楦頭清單_dgv, "楦頭編號", "H5W-LAST")
        ' Selecting the last shows its stored picture, the red one inserted in setup.
        Assert.That(畫面.PictureBox1.Image, [Is].Not.Null)
        畫面.全部選擇2_bt.PerformClick()
        畫面.新增楦頭_bt.PerformClick()
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_明細表 WHERE MW編號 = @P1 AND 楦頭編號 = N'H5W-LAST'", 編號), [Is].EqualTo(1))
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_草圖明細 WHERE MW編號 = @P1", 編號), [Is].EqualTo(2))
        Assert.That(畫面.楦頭清單_dgv.Rows.Count, [Is].EqualTo(1))
        畫面.楦頭存檔_bt.PerformClick()
        畫面.鞋樣素描存檔_bt.PerformClick()
        ' The 製造 and 選擇 values that were never entered read back as "" and False.
        Assert.That(測試環境.查詢("SELECT 製造, 選擇 FROM MINI_WALL_明細表 WHERE MW編號 = @P1", 編號).Rows(0).ItemArray, [Is].EqualTo({"", False}))
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_草圖明細 WHERE MW編號 = @P1 AND 選擇 = 0", 編號), [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub 未選楦頭或素描不加入()
        ' Cleared before the form opens, so a value set by another test cannot carry into this
        ' one.
        AASS = ""
        開啟()
        畫面.新增楦頭_bt.PerformClick()
        畫面.品牌_cb.SelectedItem = "H5牆客"
        點選列(畫面.資料完備的楦頭清單_dgv, "楦頭編號", "H5W-LAST")
        畫面.新增楦頭_bt.PerformClick()
        ' The first click, with no last selected, gives 沒有選擇楦頭. The second, made after a last is
        ' selected but with no sketch checked, gives 沒有選擇鞋樣素描.
        Assert.That(對話框.訊息, [Is].EqualTo({"沒有選擇楦頭", "沒有選擇鞋樣素描"}))
    End Sub

    <Test>
    Public Sub 儲存楦頭與素描的選擇()
        建立牆("MW92000001")
        畫面.全部選擇_bt.PerformClick()
        畫面.楦頭清單_dgv.Rows(0).Cells("製造").Value = "H5新廠"
        畫面.楦頭存檔_bt.PerformClick()
        畫面.全部選擇1_bt.PerformClick()
        畫面.鞋樣素描存檔_bt.PerformClick()
        ' 全部選擇_bt checks the last, and the 製造 edited in the grid cell is saved with it. 全部選擇1_bt
        ' then checks both sketches before their save.
        Assert.That(測試環境.查詢("SELECT 製造, 選擇 FROM MINI_WALL_明細表 WHERE MW編號 = N'MW92000001'").Rows(0).ItemArray, [Is].EqualTo({"H5新廠", True}))
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_草圖明細 WHERE MW編號 = @P1 AND 選擇 = 1", "MW92000001"), [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub 刪除素描楦頭與主題()
        建立牆("MW92000002")
        點選列(畫面.鞋樣素描圖清單_dgv, "鞋樣素描圖編號", "SS92000002")
        對話框.回答("OK")
        畫面.刪除素描資料_bt.PerformClick()
        ' Deleting SS92000002 leaves only SS92000001 in the wall.
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_草圖明細 WHERE MW編號 = @P1", "MW92000002"), [Is].EqualTo(1))
        點選列(畫面.楦頭清單_dgv, "楦頭編號", "H5W-LAST")
        對話框.回答("OK")
        畫面.刪除楦頭_bt.PerformClick()
        ' Deleting the last also removes its remaining sketch row, so the two counts add up to 0.
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_明細表 WHERE MW編號 = @P1", "MW92000002") + 筆數("SELECT 1 FROM MINI_WALL_草圖明細 WHERE MW編號 = @P1", "MW92000002"), [Is].EqualTo(0))
        對話框.回答("OK")
        畫面.刪除選中Minwall主題_bt.PerformClick()
        Assert.That(筆數("SELECT 1 FROM MINI_WALL_控制表 WHERE MW編號 = @P1", "MW92000002"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub 列印MINIWALL()
        建立牆("MW92000003", 1)
        畫面.列印_cb.Checked = True
        畫面.列印_bt.PerformClick()
        Dim 表 = 最新活頁簿().Worksheets(1)
        ' With 選 = 1 the last and the first sketch are chosen. The title cell joins the brand and
        ' season of the 控制表 row as "H5牆客 - FW25 - MINI WALL". Rows 3, 8, 11 and 14 hold 製造, the
        ' last's name, the style and the mold.
        Assert.That({表.Cells(1, 1).Value, 表.Cells(3, 2).Value, 表.Cells(8, 2).Value, 表.Cells(11, 2).Value, 表.Cells(14, 2).Value},
                    [Is].EqualTo({"H5牆客 - FW25 - MINI WALL", "H5廠", "牆楦", "H5W-S", "H5W-M"}))
    End Sub

    ''' <summary>A last of the wall with no picture (NULL 楦頭圖片) paints as an empty picture cell in 楦頭清單_dgv.</summary>
    <Test>
    Public Sub 無圖片的楦頭照常顯示()
        測試環境.執行("INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號, 楦頭名) VALUES (N'LE00000002', N'H5W-NOPIC', N'無圖楦')")
        測試環境.執行("INSERT INTO MINI_WALL_控制表 (MW編號, 季節, 品牌) VALUES (N'MW92000009', N'FW25', N'H5牆客')")
        測試環境.執行("INSERT INTO MINI_WALL_明細表 (MW編號, 楦頭編號, 製造, 選擇) VALUES (N'MW92000009', N'H5W-NOPIC', N'H5廠', 0)")
        開啟()
        ' Refresh makes the grid repaint inside the checked action, so the row whose 楦頭圖片 is NULL
        ' is painted there.
        Assert.IsEmpty(訊息迴圈例外(Sub()
                                  點選列(畫面.清單_dgv, "MW編號", "MW92000009")
                                  畫面.楦頭清單_dgv.Refresh()
                              End Sub))
        Assert.That(欄值(畫面.楦頭清單_dgv, "楦頭編號"), [Is].EqualTo({"H5W-NOPIC"}))
    End Sub

    <Test>
    Public Sub 編輯季節清單()
        開啟()
        清單新增(畫面.新增季節清單_bt, "H5季")
        Assert.That(畫面.季節_cb.Items.Contains("H5季"), [Is].True)
        ' The flag reads False again after the list edit finishes.
        Assert.That(季節清單修改, [Is].False)
    End Sub
End Class
