Imports System.Net
''' <summary>
''' Lists signature records, offers user names as owners, shows the stored picture of a clicked row,
''' adds a record for a file dropped from the FTP folder, and deletes records.
''' </summary>
Public Class 簽名檔管理
    ReadOnly ds As New DataSet

    Private Sub Set_清單()
        簽名檔_dgv.DataSource = Nothing
        ds.Clear()
        簽名檔_dgv.AllowUserToAddRows = False
        ' The SQL_ call must run before Fill. It prepares the shared da that Fill uses.
        SQL_基本資料管理.SQL_簽名檔管理清單()
        da.Fill(ds)
        簽名檔_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub 簽名檔管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        ' The folder address that 新增 joins with the dropped file name to build the FTP file URI.
        Target1 = Target & AA(1) & "/"
        SQL_基本資料管理.SQL_下拉使用者權限管理表()
        簽名檔持有人_cb.Items.Clear()
        Do While dr.Read
            簽名檔持有人_cb.Items.Add(dr("姓名"))
        Loop
        conn.Close()
        Set_清單()
    End Sub

    Private Sub 簽名檔_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 簽名檔_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        圖檔編號_tb.Text = 簽名檔_dgv.Item(0, e.RowIndex).Value.ToString
        簽名檔持有人_cb.Text = 簽名檔_dgv.Item(1, e.RowIndex).Value.ToString
        PictureBox1.Image = Nothing
        SQL_基本資料管理.SQL_讀取簽名檔圖片()
        ' The picture is decoded from the byte column. If several rows come back, the last one is
        ' shown.
        Do While dr.Read
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(CType(dr("簽名檔圖片"), Byte())))
        Loop
        conn.Close()
    End Sub

    Private Sub 檔案名稱_tb_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        ' Only file drops set the Copy effect. Anything else keeps the default effect, so no drop
        ' happens.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>Keeps only the file name; paths split by "\" or "/" both work.</summary>
    Private Sub 檔案名稱_tb_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' With several files dropped, only the last is used. For "C:\a\b.png", InStrRev returns 5
        ' and Mid from 6 gives "b.png". A name with no separator is kept whole.
        Dim 檔案() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim x = 檔案(檔案.Length - 1)
        檔案名稱_tb.Text = Mid(x, InStrRev(x.Replace("/", "\"), "\") + 1)
    End Sub

    ''' <summary>Reads the signature picture files in the FTP folder with OPENROWSET, the new number being the last plus 1 (SG+8 digits); after saving, deletes the file on the FTP.</summary>
    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 檔案名稱_tb.Text = "" Or 簽名檔持有人_cb.Text = "" Then
            MsgBox("檔案名稱或簽名檔持有人不可空白")
            Exit Sub
        End If
        Dim 編號 As Integer = 0
        SQL_基本資料管理.SQL_最後一筆圖片流水號()
        ' The last 8 characters are the serial. "SG00000041" gives 41, and the new number becomes
        ' "SG00000042". With no row, 編號 stays 0 and the number is "SG00000001".
        If dr.Read Then 編號 = Val(Microsoft.VisualBasic.Right(dr("圖片流水號").ToString, 8))
        conn.Close()
        圖檔編號_tb.Text = "SG" & Format(編號 + 1, "00000000")
        ' The new number is already in 圖檔編號_tb when the insert runs.
        SQL_基本資料管理.SQL_新增簽名檔管理()
        conn.Close()
        ' The FTP file is deleted only after the insert call returns. The response is closed at
        ' once because nothing is read from it.
        Dim request As FtpWebRequest = CType(WebRequest.Create(New Uri(Target1 + 檔案名稱_tb.Text)), FtpWebRequest)
        request.Credentials = New NetworkCredential(FTP帳號, FTP密碼)
        request.Method = WebRequestMethods.Ftp.DeleteFile
        CType(request.GetResponse(), FtpWebResponse).Close()
        檔案名稱_tb.Text = ""
        Set_清單()
        MsgBox("新增完成")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 圖檔編號_tb.Text = "" Then
            MsgBox("請先選擇簽名檔")
            Exit Sub
        End If
        If MsgBox("確定要刪除該簽名檔?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        SQL_基本資料管理.SQL_刪除簽名檔管理()
        conn.Close()
        圖檔編號_tb.Text = ""
        PictureBox1.Image = Nothing
        Set_清單()
        MsgBox("刪除完成")
    End Sub
End Class
