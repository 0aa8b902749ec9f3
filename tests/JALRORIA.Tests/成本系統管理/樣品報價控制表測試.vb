''' <summary>樣品報價控制表: list unquoted samples, parts and shoe picture, create/edit/delete quotes, search, print the selected quotes.</summary>
<TestFixture>
Public Class 樣品報價控制表測試
    ''' <summary>
    ''' Opens the form through the administrator's menu item, then returns the project's default
    ''' instance of the form, which is the one every test drives.
    ''' </summary>
    Private Function 開啟() As 樣品報價控制表
        登入.管理員().樣品報價控制表ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.樣品報價控制表
    End Function

    ''' <summary>A sample order (V01 line 01) with two parts, A upper and E outsole; returns the SO and the sample line's serial.</summary>
    Private Function 樣品單(ByRef 流水號 As String) As String
        Dim SO = 唯一("SO")
        流水號 = 唯一("SL")
        測試環境.執行("INSERT INTO 樣品訂單控制表 (SO, 版次, 季節, 客戶, 工廠, 型體號碼, 型體名稱) VALUES (@P1, N'V01', N'SS24', @P2, N'廠A', N'ST-1', N'跑鞋')", SO, SO & "C")
        測試環境.執行("INSERT INTO 樣品訂單清單 (SO, 版次, 項次, 顏色, 數量, 流水號) VALUES (@P1, N'V01', N'01', N'黑', 2, @P2)", SO, 流水號)
        測試環境.執行("INSERT INTO 樣品訂單部件表 (SO, 版次, 項次, 部件, 材料名稱, 材料說明, 流水號) VALUES (@P1, N'V01', N'1', N'A.鞋面', N'牛皮', N'黑', @P2), (@P1, N'V01', N'2', N'E.大底', N'橡膠', N'白', @P2)", SO, 流水號)
        Return SO
    End Function

    ''' <summary>
    ''' Writes a quote row straight to the table with the same season, customer, factory, style and
    ''' color as 樣品單, plus FC 0 and an empty remark. 項次 lets one SO hold several quote lines, as the
    ''' print tests do with "01" and "02".
    ''' </summary>
    Private Sub 報價(SO As String, 項次 As String)
        測試環境.執行("INSERT INTO 樣品單價控制表 (SEASON, CUST, FCTY, STYLE, STYLENAME, COLOR, SO, 版次, 項次, MATERIALS, MATERIAL_CLASS, OUTSOLE, INSOLE, FC, REMARK) VALUES (N'SS24', @P2, N'廠A', N'ST-1', N'跑鞋', N'黑', @P1, N'V01', @P3, N'牛皮', N'', N'橡膠', N'', 0, N'')", SO, SO & "C", 項次)
    End Sub

    ''' <summary>
    ''' Ordered by 項次, so Rows(0) is the lowest quote line.
    ''' </summary>
    Private Function 報價列(SO As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 樣品單價控制表 WHERE SO = @P1 ORDER BY 項次", SO)
    End Function

    ''' <summary>
    ''' The tests compare 對話框.訊息 exactly, so each one expects it to hold only its own messages after
    ''' this teardown.
    ''' </summary>
    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 選樣品行後建立報價並標記已報價()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 類別, 圖片) VALUES (@P1, N'ST-1', N'跑鞋', N'設計圖', @P2)", SO & "C", 圖檔())
        Dim f = 開啟()
        點選列(f.樣品清單_dgv, "流水號", 流水號)
        ' Selecting the line loads both parts and builds each text as 材料名稱 and 材料說明 joined by a
        ' space. Part A gives 牛皮 + 黑 = "牛皮 黑", and the E outsole gives 橡膠 + 白 = "橡膠 白".
        Assert.AreEqual(2, f.部件清單_dgv.Rows.Count)
        Assert.AreEqual("牛皮 黑", f.Materials_tb.Text)
        Assert.AreEqual("橡膠 白", f.Outsole_tb.Text)
        ' The picture row matches this order on customer SO & "C" and style ST-1.
        Assert.IsNotNull(f.PictureBox1.Image)
        f.新增_bt.PerformClick()
        Dim 列 = 報價列(SO).Rows(0)
        Assert.AreEqual({"V01", "01", "牛皮 黑", "橡膠 白", "廠A"}, {列("版次"), 列("項次"), 列("MATERIALS"), 列("OUTSOLE"), 列("FCTY")})
        ' Creating the quote also sets the line's 已報價 flag, and the next assertion checks that the
        ' line leaves the unquoted list.
        Assert.AreEqual(True, 測試環境.查詢("SELECT 已報價 FROM 樣品訂單清單 WHERE 流水號 = @P1", 流水號).Rows(0)(0))
        Assert.IsFalse(f.樣品清單_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("流水號").Value.ToString = 流水號))
    End Sub

    <Test>
    Public Sub 已報價的樣品不能再建立報價()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        報價(SO, "01")
        測試環境.執行("UPDATE 樣品訂單清單 SET 已報價 = 1 WHERE 流水號 = @P1", 流水號)
        Dim f = 開啟()
        ' The first press has no line selected and must give the prompt. 含已報價_ch is then checked
        ' so the already-quoted line shows up and can be selected. The second press is refused, so
        ' exactly these two messages appear in this order.
        f.新增_bt.PerformClick()
        f.含已報價_ch.Checked = True
        點選列(f.樣品清單_dgv, "流水號", 流水號)
        f.新增_bt.PerformClick()
        Assert.AreEqual({"請先從樣品單清單選擇一筆樣品", "此樣品已建立報價"}, 對話框.訊息.ToArray)
        Assert.AreEqual(1, 報價列(SO).Rows.Count)
    End Sub

    <Test>
    Public Sub 修改報價欄位後存檔()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        報價(SO, "01")
        Dim f = 開啟()
        ' The edits go into grid cells, and 修改_bt writes the changed row back to 樣品單價控制表.
        Dim 列 = f.報價清單_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("SO").Value.ToString = SO)
        列.Cells("FC").Value = 12.5D
        列.Cells("REMARK").Value = "含包裝"
        f.修改_bt.PerformClick()
        Dim 存 = 報價列(SO).Rows(0)
        Assert.AreEqual(12.5D, 存("FC"))
        Assert.AreEqual("含包裝", 存("REMARK"))
    End Sub

    <Test>
    Public Sub 刪除報價並取消已報價標記()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        報價(SO, "01")
        測試環境.執行("UPDATE 樣品訂單清單 SET 已報價 = 1 WHERE 流水號 = @P1", 流水號)
        Dim f = 開啟()
        點選列(f.報價清單_dgv, "SO", SO)
        對話框.回答("OK")
        ' Once OK confirms, deleting removes the quote, clears 已報價, and puts the line back into
        ' the unquoted list.
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 報價列(SO).Rows.Count)
        Assert.AreEqual(False, 測試環境.查詢("SELECT 已報價 FROM 樣品訂單清單 WHERE 流水號 = @P1", 流水號).Rows(0)(0))
        Assert.IsTrue(f.樣品清單_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("流水號").Value.ToString = 流水號))
    End Sub

    <Test>
    Public Sub 搜尋報價()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        報價(SO, "01")
        Dim f = 開啟()
        對話框.回答(SO)
        f.搜尋_bt.PerformClick()
        Assert.AreEqual({SO}, f.報價清單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("SO").Value.ToString).ToArray)
    End Sub

    ''' <summary>Selects the quotation lines of SO on the screen and prints them (列印_樣品報價單 › Button11); returns the printed sheet.</summary>
    Private Function 列印報價(SO As String) As Object
        Dim f = 開啟()
        ' Clearing the selection first means only this SO's rows are selected when printing.
        f.報價清單_dgv.ClearSelection()
        For Each 列 In f.報價清單_dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("SO").Value.ToString = SO)
            列.Cells(0).Selected = True
        Next
        在對話中(Of 列印_樣品報價單)(Sub() f.列印_bt.PerformClick(), Sub(p) p.Button11.PerformClick())
        ' 在對話中 presses the print button and then Button11 on the 列印_樣品報價單 dialog. The sheet that
        ' is read is the first worksheet of the newest workbook.
        Return 最新活頁簿().Worksheets(1)
    End Function

    <Test>
    Public Sub 列印選取的報價到Excel()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        報價(SO, "01")
        報價(SO, "02")
        Dim 表 = 列印報價(SO)
        ' Quotes start at row 4 with one row each: SO in column 8, 項次 in column 10 and materials
        ' in column 11. With two quotes, row 6 stays empty.
        Assert.AreEqual({SO, "01", "02", "牛皮"}, {表.Cells(4, 8).Value, 表.Cells(4, 10).Value, 表.Cells(5, 10).Value, 表.Cells(4, 11).Value})
        Assert.IsNull(表.Cells(6, 8).Value)
    End Sub

    <Test>
    Public Sub 列印有鞋圖的報價貼上圖片後印完()
        Dim 流水號 As String = Nothing
        Dim SO = 樣品單(流水號)
        報價(SO, "01")
        報價(SO, "02")
        ' The style has a design picture, so the print pastes it and then bolds the selection.
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 類別, 圖片) VALUES (@P1, N'ST-1', N'跑鞋', N'設計圖', @P2)", SO & "C", 圖檔())
        Dim 表 = 列印報價(SO)
        ' The single stored design picture is pasted once, the quote lines still print, and the
        ' run ends with 列印完成.
        Assert.AreEqual(1, 表.Pictures.Count)
        Assert.AreEqual({"01", "02"}, {表.Cells(4, 10).Value, 表.Cells(5, 10).Value})
        Assert.Contains("列印完成", 對話框.訊息)
    End Sub
End Class
