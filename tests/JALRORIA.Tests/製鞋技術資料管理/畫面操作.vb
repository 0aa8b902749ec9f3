Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' 圖片資料庫管理與製鞋技術資料管理測試共用的操作：取消資料夾／檔案對話框、在 ShowDialog 開出的畫面內執行步驟、
''' 點選表格列、點按控制項、把檔案拖到文字框，以及 FTP 資料夾裡的測試圖檔。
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

    ''' <summary>執行 開啟（其中以 ShowDialog 開出 T），在對話中執行 步驟 後關閉並釋放 T；步驟的例外在返回後擲出。</summary>
    Public Sub 於對話視窗執行(Of T As Form)(開啟 As Action, 步驟 As Action(Of T))
        Dim 錯誤 As ExceptionDispatchInfo = Nothing
        Dim 計時 As New Timer With {.Interval = 100}
        AddHandler 計時.Tick, Sub()
                                Dim 畫面 = Application.OpenForms.OfType(Of T).FirstOrDefault
                                If 畫面 Is Nothing OrElse Not 畫面.Modal OrElse Not 畫面.Visible Then Exit Sub
                                計時.Stop()
                                Try
                                    步驟(畫面)
                                Catch ex As Exception
                                    錯誤 = ExceptionDispatchInfo.Capture(ex)
                                End Try
                                畫面.Close()
                                畫面.Dispose()
                            End Sub
        計時.Start()
        開啟()
        計時.Dispose()
        錯誤?.Throw()
    End Sub

    ''' <summary>點選表格中 欄 等於 值 的第一列。</summary>
    Public Sub 點選表格列(表格 As DataGridView, 欄 As String, 值 As String)
        Dim 列 = 表格.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(欄).Value.ToString = 值)
        表格.CurrentCell = 列.Cells(欄)
        呼叫(表格, "OnCellClick", New DataGridViewCellEventArgs(列.Cells(欄).ColumnIndex, 列.Index))
    End Sub

    ''' <summary>像使用者一樣點按（核取方塊、選項按鈕會先切換）。</summary>
    Public Sub 模擬點按(控制項 As Control)
        呼叫(控制項, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>把 路徑 的檔案拖到文字框上（DragEnter）。</summary>
    Public Sub 拖入檔案(框 As TextBox, 路徑 As String)
        Dim 資料 As New DataObject(DataFormats.FileDrop, New String() {路徑})
        呼叫(框, "OnDragEnter", New DragEventArgs(資料, 0, 0, 0, DragDropEffects.All, DragDropEffects.None))
    End Sub

    Private Sub 呼叫(控制項 As Control, 方法 As String, 參數 As EventArgs)
        Try
            控制項.GetType.GetMethod(方法, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {參數.GetType}, Nothing).Invoke(控制項, {參數})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>一張 2×2 的單色 PNG。</summary>
    Public Function 單色圖檔(顏色 As Color) As Byte()
        Using 圖 As New Bitmap(2, 2), 串流 As New MemoryStream
            圖.SetPixel(0, 0, 顏色)
            圖.Save(串流, Imaging.ImageFormat.Png)
            Return 串流.ToArray
        End Using
    End Function

    ''' <summary>把檔案放進 FTP 的 AA(編號) 資料夾（如同使用者上傳），回傳本機路徑。</summary>
    Public Function 放入FTP資料夾(編號 As Integer, 檔名 As String, 內容 As Byte()) As String
        Dim 路徑 = Path.Combine(測試環境.FTP資料夾, AA(編號), 檔名)
        File.WriteAllBytes(路徑, 內容)
        Return 路徑
    End Function
End Module
