''' <summary>圖片資料庫管理與製鞋技術資料管理測試另需的操作：點按控制項、把圖檔放進 FTP 資料夾。</summary>
Public Module 製鞋畫面操作
    ''' <summary>像使用者一樣點按（核取方塊、選項按鈕會先切換）。</summary>
    Public Sub 模擬點按(控制項 As Control)
        呼叫(控制項, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>把檔案放進 FTP 的 AA(編號) 資料夾（如同使用者上傳），回傳本機路徑。</summary>
    Public Function 放入FTP資料夾(編號 As Integer, 檔名 As String, 內容 As Byte()) As String
        Dim 路徑 = Path.Combine(測試環境.FTP資料夾, AA(編號), 檔名)
        File.WriteAllBytes(路徑, 內容)
        Return 路徑
    End Function
End Module
