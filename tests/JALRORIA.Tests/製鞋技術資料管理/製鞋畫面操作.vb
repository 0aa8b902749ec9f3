''' <summary>Operations the 圖片資料庫管理 and 製鞋技術資料管理 tests also need: clicking controls, putting picture files into the FTP folder.</summary>
Public Module 製鞋畫面操作
    ''' <summary>Clicks as a user would (check boxes and radio buttons toggle first).</summary>
    Public Sub 模擬點按(控制項 As Control)
        呼叫(控制項, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Puts a file into the FTP folder AA(編號) (as a user upload would); returns the local path.</summary>
    Public Function 放入FTP資料夾(編號 As Integer, 檔名 As String, 內容 As Byte()) As String
        Dim 路徑 = Path.Combine(測試環境.FTP資料夾, AA(編號), 檔名)
        File.WriteAllBytes(路徑, 內容)
        Return 路徑
    End Function
End Module
