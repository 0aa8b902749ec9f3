''' <summary>試穿_訂料授權書: search advance orders, show details (material notes) and the shoe picture, save the authorization fields, print the authorization with pictures.</summary>
<TestFixture>
Public Class 試穿_訂料授權書測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Set by 開啟 so that the tests and the Excel check can find this order and customer.
    ''' </summary>
    Private PAO, 客戶 As String

    ''' <summary>An advance order: two color lines (black with a shoe picture, white without); the black line has two A-part materials.</summary>
    Private Function 開啟() As 試穿_訂料授權書
        ' Unique values keep this order and customer apart from rows that earlier runs left
        ' behind.
        PAO = 唯一("PA") : 客戶 = 唯一("客")
        測試環境.執行("INSERT INTO 預告訂單控制表 (PAO, SO, 季節, 客戶, 型體號碼, 型體名稱, ETD, 版次) VALUES (@P1, N'SO-1', N'24FW', @P2, N'ST-1', N'跑鞋', N'2024/09/01', N'V01')", PAO, 客戶)
        測試環境.執行("INSERT INTO 預告訂單清單 (PAO, 項次, 顏色, 流水號, 版次) VALUES (@P1, N'01', N'黑', @P2, N'V01'), (@P1, N'02', N'白', @P3, N'V01')", PAO, PAO & "-1", PAO & "-2")
        測試環境.執行("INSERT INTO 預告訂單部件表 (PAO, 項次, 部件, 材料名稱, 材料說明, 版次, 流水號) VALUES (@P1, N'01', N'A1', N'皮', N'牛皮', N'V01', @P2), (@P1, N'02', N'A2', N'布', N'網布', N'V01', @P2), (@P1, N'03', N'B1', N'底', N'橡膠', N'V01', @P2)", PAO, PAO & "-1")
        測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 圖片) VALUES (@P1, N'ST-1', N'跑鞋', N'黑', @P2)", 客戶, 圖檔(Color.Blue))
        登入.管理員().試穿訂料授權書ToolStripMenuItem1.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.試穿_訂料授權書
        對話框.回答(客戶)
        f.搜尋_bt.PerformClick()
        點選列(f.主表單_dgv, "PAO", PAO)
        Return f
    End Function

    ''' <summary>
    ''' Single throws if no detail row, or more than one, has the given color.
    ''' </summary>
    Private Function 明細(f As 試穿_訂料授權書, 顏色 As String) As DataGridViewRow
        Return f.明細1_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("COLOR").Value.ToString = 顏色)
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.試穿_訂料授權書.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 搜尋後顯示訂單明細材料說明與鞋圖()
        Dim f = 開啟()
        Assert.AreEqual(1, f.主表單_dgv.Rows.Count)
        Assert.AreEqual(客戶, f.客戶_tb.Text)
        ' Width 4 matches the picture that 圖檔 builds and that was stored for the black color.
        Assert.AreEqual(4, f.PictureBox2.Image.Width)
        ' Each material reads as name-description, numbered with 、, and the entries are separated
        ' by a space and two line breaks.
        Assert.AreEqual("1、皮-牛皮 " & vbCrLf & vbCrLf & "2、布-網布", 明細(f, "黑").Cells("MATERIAL_DESCRIPTION").Value)
        點選列(f.明細1_dgv, "COLOR", "白")
        Assert.AreEqual(4, f.PictureBox1.Image.Width)
    End Sub

    <Test>
    Public Sub 存檔授權欄位()
        Dim f = 開啟()
        ' The three authorization cells are edited in the black line's row and reach 預告訂單清單 only
        ' through 存檔_bt.
        With 明細(f, "黑")
            .Cells("FITTING COMMENTS").Value = "OK"
            .Cells("FITTING回簽確認").Value = "Y"
            .Cells("MATERAIL回簽日期").Value = "2024/06/01"
        End With
        f.存檔_bt.PerformClick()
        ' The black line is the row whose serial is PAO & "-1".
        Dim 列 = 測試環境.查詢("SELECT FITTING_COMMENTS, FITTING回簽確認, MATERAIL回簽日期 FROM 預告訂單清單 WHERE 流水號 = @P1", PAO & "-1").Rows(0)
        Assert.AreEqual({"OK", "Y", "2024/06/01"}, 列.ItemArray)
        Assert.That(對話框.訊息, Has.Member("存檔完成。"))
    End Sub

    <Test>
    Public Sub 列印授權書到Excel並貼上鞋圖()
        Dim f = 開啟()
        f.列印_bt.PerformClick()
        ' Printing leaves Excel open, so the sheet is read from the last Excel instance's first
        ' workbook.
        Dim 表 = Microsoft.Office.Interop.Excel.Application.Instances.Last.Workbooks(1).ActiveSheet
        Assert.AreEqual(客戶, 表.Cells(2, 1).Value)
        ' The color rows are not in a fixed order on the sheet, so the black row is found by
        ' checking column 4 of row 5.
        Dim 黑列 = If(表.Cells(5, 4).Value.ToString = "黑", 5, 6)
        Assert.AreEqual("1、皮-牛皮 " & vbCrLf & vbCrLf & "2、布-網布", 表.Cells(黑列, 5).Value)
        ' Two pictures are pasted on the sheet, each the width-4 picture.
        Assert.AreEqual({4, 4}, {表.Pictures(1).Image.Width, 表.Pictures(2).Image.Width})
        Assert.That(對話框.訊息, Has.Member("列印完成"))
    End Sub
End Class
