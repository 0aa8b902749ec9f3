''' <summary>
''' 圖片資料庫管理與製鞋技術資料管理測試另需的操作：取消資料夾／檔案對話框、關閉畫面後處理訊息、點按控制項、
''' 只觸發 DragEnter 的拖入（這些畫面的 DragEnter 未設 Effect，放下時不會有 DragDrop）、把圖檔放進 FTP 資料夾。
''' </summary>
Public Module 製鞋畫面操作
    Private WithEvents 對話框計時器 As New Timer With {.Interval = 50}

    ''' <summary>之後開出的資料夾與檔案對話框一律按取消。</summary>
    Public Sub 自動取消檔案對話框()
        對話框計時器.Start()
    End Sub

    Private Sub 對話框計時器_Tick(sender As Object, e As EventArgs) Handles 對話框計時器.Tick
        For Each 視窗 In Application.OpenForms.Cast(Of Form).ToList
            If 視窗.Modal AndAlso 視窗.GetType.Name = "DialogForm" Then 視窗.DialogResult = DialogResult.Cancel
        Next
    End Sub

    ''' <summary>關閉畫面；Mono 關閉視窗後留下的訊息會讓下一個對話框立即返回，先以一個自行關閉的空對話框把它消耗掉。</summary>
    Public Sub 關閉並等待(畫面 As Form)
        For i = 1 To 20
            If 畫面.IsDisposed Then Exit For
            畫面.Close()
            Application.DoEvents()
        Next
        Dim 到 = Now.AddMilliseconds(300)
        Do While Now < 到
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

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
