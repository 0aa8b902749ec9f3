''' <summary>人員行政物料領用記錄表: add an issue then change quantity and unit, list only the chosen material, delete, maintain office supplies through 清單修改.</summary>
<TestFixture>
Public Class 人員行政物料領用記錄表測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Set by 開啟 and read by 紀錄, so 紀錄 only gives the right rows after 開啟 has run.
    ''' </summary>
    Private 姓名 As String

    Private Function 開啟() As 人員行政物料領用記錄表
        姓名 = 唯一("領用")
        新員工(姓名)
        登入.管理員().人員行政物料領用記錄表ToolStripMenuItem.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.人員行政物料領用記錄表
        點選列(f.人員_dgv, "系統登入姓名", 姓名)
        Return f
    End Function

    ''' <summary>
    ''' Ordering by 流水號 keeps the rows in the order the records were added, which lets the tests
    ''' compare against arrays.
    ''' </summary>
    Private Function 紀錄() As DataTable
        Return 測試環境.查詢("SELECT 流水號, 物料, 數量, 單位 FROM 人員行政物料領用紀錄表 WHERE 人員 = @P1 ORDER BY 流水號", 姓名)
    End Function

    ''' <summary>
    ''' The material row is inserted before the screen opens, so the material is already in
    ''' 選擇行政物料_cb when it loads.
    ''' </summary>
    Private Function 行政物料() As String
        Dim 物料 = 唯一("物")
        測試環境.執行("INSERT INTO 人員行政物料表 (行政物料) VALUES (@P1)", 物料)
        Return 物料
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.人員行政物料領用記錄表.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 新增領用後修改數量與單位()
        Dim 物料 = 行政物料()
        Dim f = 開啟()
        ' No material is chosen yet, so the add is refused with a prompt and no record is written.
        f.新增_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("請選擇人員與行政物料"))
        f.選擇行政物料_cb.SelectedItem = 物料
        f.新增_bt.PerformClick()
        Dim 列 = 紀錄().Rows.Cast(Of DataRow).Single
        ' A new issue number is AM followed by eight digits.
        Assert.That(列("流水號").ToString, Does.Match("^AM\d{8}$"))
        ' A new issue starts with quantity 0 until it is edited.
        Assert.AreEqual({物料, 0}, {列("物料"), 列("數量")})
        ' Cell edits change only the grid; the database changes only when 存檔_bt is clicked.
        f.紀錄_dgv.Rows(0).Cells("數量").Value = 5
        f.紀錄_dgv.Rows(0).Cells("單位").Value = "盒"
        f.存檔_bt.PerformClick()
        Assert.AreEqual({5, "盒"}, {紀錄().Rows(0)("數量"), 紀錄().Rows(0)("單位")})
    End Sub

    <Test>
    Public Sub 只列所選物料並刪除一筆()
        Dim 甲 = 行政物料(), 乙 = 行政物料()
        Dim f = 開啟()
        For Each 物料 In {甲, 乙}
            f.選擇行政物料_cb.SelectedItem = 物料
            f.新增_bt.PerformClick()
        Next
        ' With the filter on, only the currently selected material is listed; after the loop that
        ' is 乙, so 甲's record is hidden.
        f.篩選_ch.Checked = True
        Assert.AreEqual({乙}, 欄值(f.紀錄_dgv, "物料"))
        ' Clicking delete with no row picked must only warn and remove nothing.
        f.刪除_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("未選擇需要刪除的資料"))
        點選列(f.紀錄_dgv, "物料", 乙)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual({甲}, 紀錄().Rows.Cast(Of DataRow).Select(Function(r) r("物料")))
        ' The filtered grid listed only 乙's record, so it is empty once that record is deleted,
        ' while 甲's record is still in the table.
        Assert.AreEqual(0, f.紀錄_dgv.Rows.Count)
    End Sub

    <Test>
    Public Sub 經清單修改新增行政物料()
        Dim 物料 = 唯一("新物")
        Dim f = 開啟()
        清單新增(f.清單修改_bt, 物料)
        Assert.That(f.選擇行政物料_cb.Items.Cast(Of Object).Select(Function(x) x.ToString), Has.Member(物料))
    End Sub
End Class
