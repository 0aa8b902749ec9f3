''' <summary>驗貨報告圖片導入資料庫: search orders not yet inspected, pick one, import the inspection report pictures of the FTP folder into the picture database and mark the order, then delete the FTP files.</summary>
Public Class 驗貨報告圖片導入資料庫
    Private 資料流水號 As String = ""

    Private Sub Set_訂單清單()
        Dim 表 As New DataTable
        If PA = "" Then SQL_品保系統.SQL_訂單控制表單() Else SQL_品保系統.SQL_訂單控制表查詢()
        da.Fill(表)
        主表單_dgv.DataSource = 表
        conn.Close()
    End Sub

    Private Sub 驗貨報告圖片導入資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        客戶訂單號_tb.Enabled = False
        型體名稱_tb.Enabled = False
        TextBox3.Enabled = False
        Call Set_訂單清單()
        Target1 = Target & AA(13) & "/"
        WebBrowser1.Url = New Uri(Target1)
    End Sub

    Private Sub 主表單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        客戶訂單號_tb.Text = 主表單_dgv.Item("客戶訂單號", e.RowIndex).Value.ToString
        型體名稱_tb.Text = 主表單_dgv.Item("型體名稱", e.RowIndex).Value.ToString
        資料流水號 = 主表單_dgv.Item("資料流水號", e.RowIndex).Value.ToString
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        Call Set_訂單清單()
        PA = ""
    End Sub

    ''' <summary>A dropped path keeps only the file name (after "\" or "/").</summary>
    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim 檔案() As String = e.Data.GetData(DataFormats.FileDrop)
            Dim 路徑 As String = 檔案(檔案.Length - 1).Replace("/", "\")
            檔案名稱_tb.Text = Mid(路徑, InStrRev(路徑, "\") + 1)
        End If
    End Sub

    ''' <summary>Each picture file in turn: added to the inspection-report picture store, the order's inspection report marked; picture or not, the file on the FTP is deleted at the end.</summary>
    Private Sub 確認儲存_bt_Click(sender As Object, e As EventArgs) Handles 確認儲存_bt.Click
        If 檔案名稱_tb.Text = "" Or 客戶訂單號_tb.Text = "" Then
            MsgBox("檔案名稱或資料不可空白")
            Exit Sub
        End If
        Call SQL_品保系統.SQL_資料庫選擇()
        PA1 = If(dr.Read, dr("圖片資料庫").ToString, "")
        conn.Close()
        Call SQL_品保系統.SQL_驗貨報告圖庫()
        Dim 重複 As Boolean = dr.Read
        conn.Close()
        If 重複 Then
            MsgBox("資料重複，請從新輸入或檢查")
            Exit Sub
        End If
        Dim 是圖片 As Boolean = {"png", "gif", "bmp", "jpg", "jpeg"}.Contains(LCase(Mid(檔案名稱_tb.Text, InStrRev(檔案名稱_tb.Text, ".") + 1)))
        If 是圖片 Then
            Call SQL_品保系統.SQL_驗貨報告最後一筆編碼()
            TextBox3.Text = 下一個編號("QC", If(dr.Read, dr("驗貨報告編號").ToString, ""), 8)
            conn.Close()
            DTP = Format(Today, "yyyy/MM/dd")
            Call SQL_品保系統.SQL_新增驗貨報告圖庫()
            conn.Close()
            Call SQL_品保系統.SQL_修改訂單控制表2()
            conn.Close()
            PA = 資料流水號
            Call SQL_品保系統.SQL_修改訂單控制表3()
            conn.Close()
            PA = ""
        End If
        Dim 刪除 = CType(Net.WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text)), Net.FtpWebRequest)
        刪除.Credentials = New Net.NetworkCredential(FTP帳號, FTP密碼)
        刪除.Method = Net.WebRequestMethods.Ftp.DeleteFile
        刪除.GetResponse().Close()
        WebBrowser1.Refresh()
        檔案名稱_tb.Text = ""
        If 是圖片 Then
            客戶訂單號_tb.Text = ""
            型體名稱_tb.Text = ""
            Call Set_訂單清單()
            MsgBox("新增完成")
        Else
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If
    End Sub
End Class
