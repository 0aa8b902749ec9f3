Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>Operations shared by the screen tests: unique codes, clicking grid rows, calling controls' event methods, dropping files, steps inside a ShowDialog window, downloads through the save dialog, test pictures, the Excel stand-in's workbook, errors that reach the message loop.</summary>
Public Module 畫面操作
    ''' <summary>The prefix and 8 random digits: the screens number by Val of the digits after a prefix, and hex letters (D, E) read as an exponent there.</summary>
    Public Function 唯一(前綴 As String) As String
        Return 前綴 & (BitConverter.ToUInt32(Guid.NewGuid.ToByteArray, 0) Mod 100000000UI).ToString("00000000")
    End Function

    ''' <summary>Clicks, as a user would, the grid row where 欄 equals 值; returns the row index.</summary>
    Public Function 點選列(表格 As DataGridView, 欄 As String, 值 As String) As Integer
        Dim 列 = 表格.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(欄).Value IsNot Nothing AndAlso r.Cells(欄).Value.ToString = 值)
        表格.CurrentCell = 列.Cells(欄)
        呼叫(表格, "OnCellClick", New DataGridViewCellEventArgs(列.Cells(欄).ColumnIndex, 列.Index))
        Return 列.Index
    End Function

    ''' <summary>The value (text) of 欄 in every row of the grid.</summary>
    Public Function 欄值(表格 As DataGridView, 欄 As String) As List(Of String)
        Return 表格.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(欄).Value.ToString).ToList
    End Function

    ''' <summary>Runs a control's protected event method (such as OnCellClick, OnDragDrop); exceptions are thrown as they are.</summary>
    Public Sub 呼叫(控制項 As Control, 方法 As String, 參數 As EventArgs)
        Try
            控制項.GetType.GetMethod(方法, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {參數.GetType}, Nothing).Invoke(控制項, {參數})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>Drags a file onto 框: DragEnter first; DragDrop only when the screen accepts the drop (Effect not None).</summary>
    Public Sub 拖放(框 As Control, 路徑 As String)
        Dim 拖入 As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {路徑}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        呼叫(框, "OnDragEnter", 拖入)
        If 拖入.Effect <> DragDropEffects.None Then 呼叫(框, "OnDragDrop", New DragEventArgs(拖入.Data, 0, 0, 0, DragDropEffects.All, 拖入.Effect))
    End Sub

    ''' <summary>Runs 開啟 (whose ShowDialog opens T), runs 步驟 inside T's message loop, then closes T; an exception from 步驟 is thrown after returning.</summary>
    Public Sub 在對話中(Of T As Form)(開啟 As Action, 步驟 As Action(Of T))
        Dim 錯誤 As ExceptionDispatchInfo = Nothing
        Dim 計時 As New Timer With {.Interval = 100}
        AddHandler 計時.Tick, Sub()
                                Dim 畫面 = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                If 畫面 Is Nothing Then Exit Sub
                                計時.Stop()
                                Try
                                    步驟(畫面)
                                Catch ex As Exception
                                    錯誤 = ExceptionDispatchInfo.Capture(ex)
                                End Try
                                If 畫面.Visible Then 畫面.Close()
                            End Sub
        計時.Start()
        Try
            開啟()
        Finally
            計時.Dispose()
        End Try
        錯誤?.Throw()
    End Sub

    ''' <summary>Adds 項目 to a list through the 清單修改 box that 按鈕 opens (TextBox1, then Button2).</summary>
    Public Sub 清單新增(按鈕 As Button, 項目 As String)
        在對話中(Of 清單修改)(Sub() 按鈕.PerformClick(), Sub(清單)
                                                   清單.TextBox1.Text = 項目
                                                   清單.Button2.PerformClick()
                                               End Sub)
    End Sub

    ''' <summary>Presses a download button with the save dialog cancelled, which must write nothing (檔名 in the working folder), then again with OK; returns the path the dialog gave, whose file name is 檔名.</summary>
    Public Function 下載存檔(按鈕 As Button, 對話 As SaveFileDialog, 檔名 As String) As String
        按鈕.PerformClick()
        Assert.That(File.Exists(Path.Combine(Environment.CurrentDirectory, 檔名)), [Is].False)
        對話框.回答("OK")
        按鈕.PerformClick()
        Assert.That(Path.GetFileName(對話.FileName), [Is].EqualTo(檔名))
        Return 對話.FileName
    End Function

    ''' <summary>The bytes of a small PNG picture.</summary>
    Public Function 圖檔(Optional 顏色 As Color = Nothing) As Byte()
        Using 圖 As New Bitmap(4, 2), 串流 As New MemoryStream
            圖.SetPixel(0, 0, If(顏色.IsEmpty, Color.Red, 顏色))
            圖.Save(串流, Imaging.ImageFormat.Png)
            Return 串流.ToArray
        End Using
    End Function

    ''' <summary>The workbook the last print created in the Excel stand-in.</summary>
    Public Function 最新活頁簿() As Microsoft.Office.Interop.Excel.Workbook
        Return Microsoft.Office.Interop.Excel.Application.Instances.Last.Workbooks(1)
    End Function

    ''' <summary>Runs 步驟 and lets the message loop run a while; returns the errors that reached Application.ThreadException.</summary>
    Public Function 訊息迴圈例外(步驟 As Action) As List(Of Exception)
        Dim 例外 As New List(Of Exception)
        Dim 記錄 As Threading.ThreadExceptionEventHandler = Sub(s, e) 例外.Add(e.Exception)
        AddHandler Application.ThreadException, 記錄
        Try
            步驟()
            For i = 1 To 20
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
        Finally
            RemoveHandler Application.ThreadException, 記錄
        End Try
        Return 例外
    End Function
End Module
