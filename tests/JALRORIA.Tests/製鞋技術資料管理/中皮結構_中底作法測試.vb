''' <summary>中皮結構_中底作法 (dialog): add (duplicate check), edit and delete in each of the two lists.</summary>
<TestFixture>
Public Class 中皮結構_中底作法測試
    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' The steps run inside the dialog opened from the admin menu. Clearing the My.Forms default
    ''' instance afterwards makes the next test build a new form instead of reusing this one.
    ''' </summary>
    Private Sub 在畫面中(步驟 As Action(Of 中皮結構_中底作法))
        在對話中(Of 中皮結構_中底作法)(Sub() 登入.管理員().底台中皮結構ToolStripMenuItem.PerformClick(), 步驟)
        Global.JALRORIA.My.MyProject.Forms.中皮結構_中底作法 = Nothing
    End Sub

    <Test>
    Public Sub 中皮新增修改刪除()
        在畫面中(Sub(畫面)
                 畫面.中皮_tb.Text = "H5中皮"
                 畫面.結構_tb.Text = "三層"
                 畫面.作法1_tb.Text = "貼合"
                 畫面.新增_bt.PerformClick()
                 畫面.新增_bt.PerformClick()
                 點選列(畫面.中皮_dgv, "中皮", "H5中皮")
                 畫面.作法1_tb.Text = "車縫"
                 畫面.修改_bt.PerformClick()
                 ' The table keeps the fields under shifted column names: 中皮_tb goes to 底台, 結構_tb
                 ' to 中皮 and 作法1_tb to 結構. That is why the edited row reads back as ("三層", "車縫").
                 Assert.That(測試環境.查詢("SELECT 中皮, 結構 FROM 中皮結構 WHERE 底台 = N'H5中皮'").Rows(0).ItemArray, [Is].EqualTo({"三層", "車縫"}))
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
             End Sub)
        Assert.That(測試環境.查詢("SELECT 1 FROM 中皮結構 WHERE 底台 = N'H5中皮'").Rows.Count, [Is].EqualTo(0))
        ' The second identical 新增 click is refused as a duplicate. Take(2) limits the check to
        ' those two messages, so the later delete prompt does not affect it.
        Assert.That(對話框.訊息.Take(2), [Is].EqualTo({"新增完成", "資料重複，請從新輸入或檢查"}))
    End Sub

    <Test>
    Public Sub 中底新增修改刪除()
        在畫面中(Sub(畫面)
                 畫面.中底_tb.Text = "H5中底"
                 畫面.作法_tb.Text = "射出"
                 畫面.新增1_bt.PerformClick()
                 點選列(畫面.中底_dgv, "中底", "H5中底")
                 畫面.作法_tb.Text = "冷黏"
                 畫面.修改1_bt.PerformClick()
                 ' The column is spelled 做法, while the text box is 作法_tb.
                 Assert.That(測試環境.查詢("SELECT 做法 FROM 中底做法 WHERE 中底 = N'H5中底'").Rows(0)(0), [Is].EqualTo("冷黏"))
                 對話框.回答("OK")
                 畫面.刪除1_bt.PerformClick()
             End Sub)
        Assert.That(測試環境.查詢("SELECT 1 FROM 中底做法 WHERE 中底 = N'H5中底'").Rows.Count, [Is].EqualTo(0))
    End Sub
End Class
