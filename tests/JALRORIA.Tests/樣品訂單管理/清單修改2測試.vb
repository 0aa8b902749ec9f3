''' <summary>清單修改2 (opened by 新增清單_bt of 樣品INVOICE): add, edit, delete INVOICE用客戶資料; blanks and duplicates cannot be added.</summary>
<TestFixture>
Public Class 清單修改2測試
    ''' <summary>
    ''' Opened in setup. Its 新增清單_bt opens 清單修改2 modally.
    ''' </summary>
    Private 發票 As 樣品INVOICE
    Private ATTN As String

    <SetUp>
    Public Sub 開啟()
        ' A seeded contact with TEL 1 that the tests find in the list, rename, or try to add
        ' again.
        ATTN = 唯一("ATTN")
        測試環境.執行("INSERT INTO INVOICE用客戶資料 (ATTN, TEL) VALUES (@P1, N'1')", ATTN)
        登入.管理員().樣品INVOICESALESToolStripMenuItem.PerformClick()
        發票 = Global.JALRORIA.My.MyProject.Forms.樣品INVOICE
    End Sub

    <TearDown>
    Public Sub 關閉()
        樣品測試.關閉(發票)
    End Sub

    Private Sub 編輯(步驟 As Action(Of 清單修改2))
        在對話中(Of 清單修改2)(Sub() 發票.新增清單_bt.PerformClick(), 步驟)
    End Sub

    ''' <summary>
    ''' Returns every TEL stored for a name, or an empty array when no row matches.
    ''' </summary>
    Private Function 電話(名稱 As String) As String()
        Return 測試環境.查詢("SELECT TEL FROM INVOICE用客戶資料 WHERE ATTN = @P1", 名稱).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray
    End Function

    <Test>
    Public Sub 新增後可在INVOICE選用()
        Dim 新 = 唯一("ATTN")
        編輯(Sub(清單)
               Assert.That(欄值(清單.清單_dgv, "ATTN"), Has.Member(ATTN))
               清單.ATTN_tb.Text = 新
               清單.TEL_tb.Text = "03-555"
               清單.新增_bt.PerformClick()
               Assert.That(欄值(清單.清單_dgv, "ATTN"), Has.Member(新))
           End Sub)
        Assert.That(電話(新), [Is].EqualTo({"03-555"}))
        ' Right after the dialog closes, the INVOICE screen's combo already offers the new name.
        Assert.That(發票.ATTN_cb.Items, Has.Member(新))
    End Sub

    <Test>
    Public Sub 修改與刪除()
        Dim 新 = 唯一("ATTN")
        對話框.回答("OK", "OK", "OK", "OK")
        編輯(Sub(清單)
               點選列(清單.清單_dgv, "ATTN", ATTN)
               清單.ATTN_tb.Text = 新
               清單.TEL_tb.Text = "2"
               清單.修改_bt.PerformClick()
               ' These checks run while the dialog is still open: the edit renamed the seeded row
               ' instead of adding one.
               Assert.That(電話(ATTN), [Is].Empty)
               Assert.That(電話(新), [Is].EqualTo({"2"}))
               點選列(清單.清單_dgv, "ATTN", 新)
               清單.刪除_bt.PerformClick()
           End Sub)
        Assert.That(電話(新), [Is].Empty)
        ' Only the completion messages are compared. The queued OKs answer the confirmation
        ' prompts before them.
        Assert.That(對話框.訊息.Where(Function(m) m.EndsWith("完成")), [Is].EqualTo({"修改完成", "刪除完成"}))
    End Sub

    <Test>
    Public Sub 空白與重複不可新增()
        編輯(Sub(清單)
               清單.新增_bt.PerformClick()
               清單.ATTN_tb.Text = ATTN
               清單.新增_bt.PerformClick()
           End Sub)
        ' The empty form is refused as incomplete, and the seeded ATTN is refused as a duplicate.
        ' The seeded TEL stays unchanged.
        Assert.That(對話框.訊息, [Is].EqualTo({"資料有缺或有誤，請重新檢查", "資料重複，請從新輸入或檢查"}))
        Assert.That(電話(ATTN), [Is].EqualTo({"1"}))
    End Sub
End Class
