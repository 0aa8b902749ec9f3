Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>METOO專用PAGE導入: imports the workbook's PAGE sheets into three tables and lists them, the same file cannot be imported again, season and customer required, shows the workbook, and finish.</summary>
<TestFixture>
Public Class METOO專用PAGE導入測試
    ''' <summary>
    ''' The import screen, opened fresh in SetUp after a new customer short name is inserted.
    ''' </summary>
    Private 畫面 As METOO專用PAGE導入
    Private 客戶 As String

    <SetUp>
    Public Sub 開啟()
        客戶 = 唯一("C")
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (@P1)", 客戶)
        登入.管理員().METOO專用PAGE導入ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.METOO專用PAGE導入
    End Sub

    <TearDown>
    Public Sub 關閉()
        樣品測試.關閉(畫面)
    End Sub

    ''' <summary>PAGE1 has two colors (row 29), with UPPER, Article, Color, OUTSOLE, LOTS below; the NOTE sheet is not imported.</summary>
    Private Function 頁面() As String
        ' Maps each sheet name to its cell values; a color's column in row 29 sets its number, so
        ' RED in C becomes C01 and BLUE in D becomes C02, and the rows below are read from the
        ' same column.
        Return 樣品測試.活頁簿(New Dictionary(Of String, Dictionary(Of String, String)) From {
            {"PAGE1", New Dictionary(Of String, String) From {{"C2", "STYLE-A"}, {"C3", "CN-A"}, {"C29", "RED"}, {"D29", "BLUE"},
                {"B30", "UPPER 1"}, {"C30", "Leather"}, {"D30", "Suede"}, {"B31", "Article"}, {"C31", "ART-1"}, {"D31", "ART-2"},
                {"B32", "Color"}, {"C32", "Red"}, {"D32", "Navy"}, {"B33", "OUTSOLE"}, {"C33", "Rubber"}, {"D33", "EVA"},
                {"B34", "LOTS"}, {"C34", "12"}, {"D34", "6"}}},
            {"NOTE", New Dictionary(Of String, String) From {{"C29", "GREEN"}, {"B34", "LOTS"}}}})
    End Function

    ''' <summary>
    ''' Fills in season and customer, picks the file and then imports; both fields are required.
    ''' </summary>
    Private Sub 導入(檔案 As String)
        畫面.SEASON_cb.Text = "SS24"
        畫面.CUST_cb.Text = 客戶
        樣品測試.選檔(檔案)
        畫面.EXCEL導入_bt.PerformClick()
    End Sub

    <Test>
    Public Sub 導入PAGE工作表並列出()
        Dim 檔案 = 頁面()
        導入(檔案)
        Dim 主 = 測試環境.查詢("SELECT 流水號, 季節, 客戶, S_N, C_N, COLOR_NO, COLOR, LOTS FROM 樣品進度控制表METOO專用 WHERE 檔案名稱 = @P1 ORDER BY COLOR_NO", 檔案)
        ' Skip(1) leaves out 流水號; the LOTS values 12 and 6 come from C34 and D34 of PAGE1.
        Assert.That(主.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Skip(1))),
                    [Is].EqualTo({"SS24|" & 客戶 & "|STYLE-A|CN-A|C01|RED|12", "SS24|" & 客戶 & "|STYLE-A|CN-A|C02|BLUE|6"}))
        ' Rows(1) is BLUE, so its UPPER row holds the D-column values Suede, ART-2 and Navy.
        Dim 面料 = 測試環境.查詢("SELECT UPPER_NO, UPPER, ARTIDE, COLOR FROM 樣品進度表UPPER資料METOO專用 WHERE 流水號 = @P1", 主.Rows(1)(0)).Rows
        Assert.That(面料.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)), [Is].EqualTo({"UP01|Suede|ART-2|Navy"}))
        ' Rows(0) is RED, whose OUTSOLE comes from C33.
        Dim 其他 = 測試環境.查詢("SELECT Descriptin_N, Description FROM 樣品進度表其他部件資料METOO專用 WHERE 流水號 = @P1", 主.Rows(0)(0)).Rows
        Assert.That(其他.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)), [Is].EqualTo({"OUTSOLE|Rubber"}))
        Assert.That({畫面.表單1_dgv.Rows.Count, 畫面.表單2_dgv.Rows.Count, 畫面.表單3_dgv.Rows.Count}, [Is].EqualTo({2, 2, 2}))
        ' Only two colors are counted, so the NOTE sheet's GREEN adds nothing.
        Assert.That(對話框.訊息, [Is].EqualTo({"導入顏色數量為 2 筆"}))
    End Sub

    <Test>
    Public Sub 季節客戶必填且同一檔案不可再導入()
        畫面.EXCEL導入_bt.PerformClick()
        Dim 檔案 = 頁面()
        導入(檔案)
        導入(檔案)
        ' Importing before season and customer are set gives the blank prompt; importing the same
        ' file a second time reports it as already imported and counts 0 colors, and the table
        ' still holds only the first two rows.
        Assert.That(對話框.訊息, [Is].EqualTo({"季節與客戶不可空白", "導入顏色數量為 2 筆", "該檔案已入過系統", "導入顏色數量為 0 筆"}))
        Assert.That(測試環境.查詢("SELECT 1 FROM 樣品進度控制表METOO專用 WHERE 檔案名稱 = @P1", 檔案).Rows.Count, [Is].EqualTo(2))
    End Sub

    <Test>
    Public Sub 顯示活頁簿與完成()
        導入(頁面())
        Dim 應用 = Excel.Application.Instances.Last
        ' The workbook's Excel stays hidden after the import until EXCEL顯示_bt; 存檔_bt hides it
        ' again and empties all three grids.
        Assert.That(應用.Visible, [Is].False)
        畫面.EXCEL顯示_bt.PerformClick()
        Assert.That(應用.Visible, [Is].True)
        畫面.存檔_bt.PerformClick()
        Assert.That(應用.Visible, [Is].False)
        Assert.That(畫面.表單1_dgv.Rows.Count + 畫面.表單2_dgv.Rows.Count + 畫面.表單3_dgv.Rows.Count, [Is].EqualTo(0))
    End Sub
End Class
