Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>樣品進度表 (DEVELOPMENT): pick season and customer to see the progress and A-F parts of each SO's latest version, reload, history versions, select all/none, print to Excel, close.</summary>
<TestFixture>
Public Class 樣品進度表測試
    Private 畫面 As 樣品進度表
    ''' <summary>
    ''' 流水號 is V02's list-row serial, the version the screen should treat as latest.
    ''' </summary>
    Private 季節, 客戶, SO, 型體, 流水號 As String

    <SetUp>
    Public Sub 開啟()
        季節 = 唯一("S") : 客戶 = 唯一("C") : SO = 唯一("SO") : 型體 = 唯一("ST")
        ' V01 carries an old part and V02 the current ones, so the screen must pick each SO's
        ' latest version. A.2 has no material name, and F.1 exists to fill OTHER.
        Dim 舊 = 樣品測試.樣品單(SO, "V01", 季節, 客戶, "DEVELOPMENT", 型體)
        樣品測試.部件(SO, "V01", 舊, "A.1", "舊皮")
        流水號 = 樣品測試.樣品單(SO, "V02", 季節, 客戶, "DEVELOPMENT", 型體)
        樣品測試.部件(SO, "V02", 流水號, "A.1", "牛皮", "黑")
        樣品測試.部件(SO, "V02", 流水號, "A.2", "")
        樣品測試.部件(SO, "V02", 流水號, "A.3", "PU", "", "X廠")
        樣品測試.部件(SO, "V02", 流水號, "F.1", "棉繩")
        登入.管理員().樣品進度表DEVELOPMENTToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.樣品進度表
        點選列(畫面.季節客戶_dgv, "季節", 季節)
    End Sub

    <TearDown>
    Public Sub 關閉()
        畫面.關閉_bt.PerformClick()
        樣品測試.關閉(畫面)
    End Sub

    <Test>
    Public Sub 選季節客戶列出各SO最新版次與部件()
        ' Versions are listed newest first, while the progress grid keeps only V02.
        Assert.That(欄值(畫面.版本_dgv, "版次"), [Is].EqualTo({"V02", "V01"}))
        Assert.That(欄值(畫面.進度表_dgv, "版次"), [Is].EqualTo({"V02"}))
        Dim 列 = 畫面.進度表_dgv.Rows(0)
        ' A parts are numbered by their item suffix and show material name, description and
        ' supplier joined by "-". A.2, which has no material, is left out, so the numbers go 1
        ' then 3.
        Assert.That(列.Cells("UPPER").Value, [Is].EqualTo("1、A.1 - 牛皮-黑 " & vbCrLf & " 3、A.3 - PU-X廠"))
        Assert.That(列.Cells("OTHER").Value, [Is].EqualTo("1、F.1 - 棉繩"))
        ' There are no B parts, so LINING is empty text rather than Nothing.
        Assert.That(列.Cells("LINING").Value, [Is].EqualTo(""))
        ' STYLE starts with the style and a space and ends with the SO.
        Assert.That(列.Cells("STYLE").Value.ToString, Does.StartWith(型體 & " ").And.EndsWith(SO))
        Assert.That(欄值(畫面.部件F_dgv, "材料名稱"), [Is].EqualTo({"棉繩"}))
    End Sub

    <Test>
    Public Sub 重新讀取與查看歷史版次()
        ' This SO has only V01 and is added after the screen loaded, so it appears only after
        ' reload.
        Dim SO2 = 唯一("SO")
        樣品測試.部件(SO2, "V01", 樣品測試.樣品單(SO2, "V01", 季節, 客戶, "DEVELOPMENT", 型體 & "Z"), "A.1", "布")
        畫面.重新讀取_bt.PerformClick()
        Assert.That(欄值(畫面.進度表_dgv, "SO"), [Is].EqualTo({SO, SO2}))
        Assert.That(欄值(畫面.進度表_dgv, "序號"), [Is].EqualTo({"1", "2"}))
        畫面.查看歷史進度表資料_bt.PerformClick()
        ' History lists every version: SO's V02 and V01, then SO2's V01. Row 1 is the old V01 with
        ' its old leather.
        Assert.That(欄值(畫面.進度表_dgv, "版次"), [Is].EqualTo({"V02", "V01", "V01"}))
        Assert.That(畫面.進度表_dgv.Rows(1).Cells("UPPER").Value, [Is].EqualTo("1、A.1 - 舊皮"))
    End Sub

    <Test>
    Public Sub 全部選擇後列印並加框線()
        測試環境.執行("INSERT INTO 鞋樣素描圖控制表 (型體編號, 型體名稱, 圖片) VALUES (@P1, @P2, @P3)", 型體, 型體 & "名", 圖檔())
        畫面.全部選擇_bt.PerformClick()
        畫面.全部列印自動框線_cb.Checked = True
        畫面.列印_bt.PerformClick()
        ' Row 2 holds the headers (UPPER in column 10), and the first order starts at row 3.
        Dim 表 As Excel.Worksheet = 最新活頁簿().Worksheets(1)
        Assert.That(表.Cells(2, 10).Value, [Is].EqualTo("UPPER"))
        Assert.That(表.Cells(3, 3).Value.ToString, Does.EndWith(SO))
        Assert.That(表.Cells(3, 10).Value, [Is].EqualTo(畫面.進度表_dgv.Rows(0).Cells("UPPER").Value))
        ' The single picture comes from the sketch row inserted for this style.
        Assert.That(表.Pictures.Count, [Is].EqualTo(1))
        ' With auto-border ticked, the header and data rows get continuous inside horizontal
        ' borders.
        Assert.That(表.Range("A2:O3").Borders(Excel.XlBordersIndex.xlInsideHorizontal).LineStyle, [Is].EqualTo(Excel.XlLineStyle.xlContinuous))
        Assert.That(對話框.訊息.Last, [Is].EqualTo("列印完成"))
    End Sub

    <Test>
    Public Sub 全部取消後不可列印()
        畫面.全部選擇_bt.PerformClick()
        畫面.全部取消_bt.PerformClick()
        ' Counted after the clicks, so an unchanged count proves the print started no Excel
        ' instance.
        Dim 數 = Excel.Application.Instances.Count
        畫面.列印_bt.PerformClick()
        Assert.That(對話框.訊息, [Is].EqualTo({"沒有選擇要列印的資料"}))
        Assert.That(Excel.Application.Instances.Count, [Is].EqualTo(數))
    End Sub
End Class
