' Lets a user browse inspection-report images stored in a database. Clicking a row in the
' picture-database grid loads its report list into the main grid, and clicking a report row fills
' the read-only boxes and shows its image. The image can be rotated, flipped, drawn slightly
' larger, dragged, or saved to a local file. A file dropped on the file-name box is cut down to
' its bare name. The save button checks that name's extension, may run an update query, and then
' deletes that name from the FTP folder shown in WebBrowser1. Every load calls an SQL_品保系統 or
' SQL_資料庫系統管理 routine first, then reads its results and closes conn, so that call order must be
' kept.
Imports System.IO
Imports System.Net

Public Class 驗貨報告資料庫
    ''' <summary>
    ''' Shared by Set_DGV1載入前設定 and Set_DGV1載入後設定: it is cleared before each query and refilled
    ''' after it, so the main grid shows only the latest results.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Dim TT As String
    ''' <summary>
    ''' Starts at 152 because Picturemove subtracts 152 when drawing, so the first drag begins at
    ''' offset zero. For example, a 30-pixel drag to the right makes m_Leftx 182, and the image is
    ''' drawn at x = 30.
    ''' </summary>
    Dim m_Leftx As Integer = 152
    Dim m_Lefty As Integer = 0
    ''' <summary>
    ''' Mouse-down position, kept until mouse-up so the drag distance can be computed.
    ''' </summary>
    Dim m_MousePosX As Integer
    Dim m_MousePosY As Integer
    Dim m_DeltaX As Integer
    Dim m_DeltaY As Integer
    Public Property Credentials As ICredentials
    Private Sub Set_工程圖片資料庫狀態()
        ' This local DataSet hides the field, so clearing the main grid's DataSet never empties
        ' this grid's table.
        Dim ds As New DataSet
        圖片資料庫管理_dgv.DataSource = Nothing
        ds.Clear()
        圖片資料庫管理_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        圖片資料庫管理_dgv.ColumnHeadersHeight = 25
        圖片資料庫管理_dgv.AllowUserToAddRows = False
        ' The query must run before the fill. Only column 0 stays visible afterwards.
        Call SQL_資料庫系統管理.SQL_圖片資料庫管理查詢()
        da.Fill(ds)
        圖片資料庫管理_dgv.DataSource = ds.Tables(0)
        conn.Close()
        圖片資料庫管理_dgv.Columns(0).FillWeight = 100
        圖片資料庫管理_dgv.Columns(1).Visible = False
    End Sub
    ''' <summary>
    ''' Unbinds the grid before clearing the DataSet, so the grid is never bound to a table that is
    ''' being emptied.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        主表單_dgv.DataSource = Nothing
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False
    End Sub
    ''' <summary>
    ''' Second half of the pair; a query routine must run between the two calls.
    ''' </summary>
    Private Sub Set_DGV1載入後設定()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Reloads the main grid after a caller has set PA20, as the picture-database CellClick does.
    ''' </summary>
    Private Sub Set_圖片清單()
        Call Set_DGV1載入前設定()
        Call SQL_品保系統.SQL_驗貨報告圖庫表單()
        Call Set_DGV1載入後設定()
    End Sub
    ''' <summary>
    ''' Assumes the bound result has at least six columns, and must run after binding, otherwise
    ''' Columns(n) throws.
    ''' </summary>
    Private Sub Set_grid()
        主表單_dgv.Columns(0).Width = 140
        主表單_dgv.Columns(1).Width = 80
        主表單_dgv.Columns(2).Width = 100
        主表單_dgv.Columns(3).Width = 100
        主表單_dgv.Columns(4).Width = 70
        主表單_dgv.Columns(5).Width = 100
    End Sub
    ''' <summary>
    ''' Makes the form a maximized MDI child of a maximized JALRORIA.
    ''' </summary>
    Private Sub 驗貨報告資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        驗貨報告編號_tb.Enabled = False
        年份季度_tb.Enabled = False
        客戶訂單號_tb.Enabled = False
        型體名稱_tb.Enabled = False
        文件夾_tb.Visible = False
        伺服器FTP文件夾_tb.Visible = False
        圖片修改存檔_bt.Enabled = True
        Call Set_工程圖片資料庫狀態()
        ' Target1 is the base URL for WebBrowser1 and for the FTP delete requests in the save
        ' button.
        Target1 = Target & AA(13) & "/"
        Me.WebBrowser1.Url = New System.Uri(Target1)
        ' The folder dialog opens on every load; if it is cancelled, WebBrowser2 stays empty.
        If Me.FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Me.WebBrowser2.Navigate(Me.FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub 圖片資料庫管理_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 圖片資料庫管理_dgv.CellClick
        ' Header clicks report row -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub
        ' Column 0 of the clicked row goes to PA20 before the list reload that follows.
        PA20 = 圖片資料庫管理_dgv.Item(0, e.RowIndex).Value.ToString
        Call Set_圖片清單()
        Call Set_grid()
        Panel1.Visible = False
    End Sub

    Private Sub 主表單_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        驗貨報告編號_tb.Text = 主表單_dgv.Item(5, e.RowIndex).Value.ToString
        年份季度_tb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString
        客戶訂單號_tb.Text = 主表單_dgv.Item(2, e.RowIndex).Value.ToString
        型體名稱_tb.Text = 主表單_dgv.Item(3, e.RowIndex).Value.ToString
        ' The 圖片資料庫 field is copied into PA1 and PA20 before SQL_驗貨報告圖庫3 runs.
        SQL_品保系統.SQL_資料庫選擇()
        If dr.Read Then
            PA1 = dr("圖片資料庫").ToString
            PA20 = PA1
        End If
        SQL_品保系統.SQL_驗貨報告圖庫3()
        ' The box is cleared first, so it stays empty when no rows come back. When several rows
        ' come back, the last one's image remains.
        Me.PictureBox1.Image = Nothing
        While dr.Read = True
            Dim imgz() As Byte = {}
            ' The 驗貨報告 column holds raw image bytes. Image.FromStream needs its stream open for
            ' the image's lifetime, so stream1 is left undisposed.
            imgz = dr("驗貨報告")

            '宣告一個stream型態的變數，所取出的資料放到byte匯流排內
            Dim stream1 As New IO.MemoryStream(imgz)

            'PictureBox1的Image屬性要設定image型態的變數
            Me.PictureBox1.Image = Image.FromStream(stream1)

        End While
        conn.Close()
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Draws a 2-pixel blue line under each row whose order number (column 2) differs from the next
    ''' row's, so rows are grouped visually by order. The last row has no next row and is skipped.
    ''' </summary>
    Private Sub 主表單_dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 主表單_dgv.RowPostPaint
        Using linePen As New Pen(Color.Blue, 2)
        Dim current, nextC As String
        '取得目前資料列/下一列的客戶訂單號欄位值，做為資料分組的依據
        If e.RowIndex = Me.主表單_dgv.Rows.Count - 1 Then Exit Sub
        current = Me.主表單_dgv.Item(2, e.RowIndex).Value.ToString()
        nextC = Me.主表單_dgv.Item(2, e.RowIndex + 1).Value.ToString()
        If current <> nextC Then
            ' The line starts after the row header when the header is shown.
            Dim starts As Integer = IIf(Me.主表單_dgv.RowHeadersVisible, Me.主表單_dgv.RowHeadersWidth, 0)
            Dim y As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            ' Subtracting the horizontal scroll offset keeps the line's end aligned with the
            ' scrolled columns.
            Dim ends As Integer = starts + Me.主表單_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - Me.主表單_dgv.HorizontalScrollingOffset()
            e.Graphics.DrawLine(linePen, starts, y, ends, y)
        Else
        End If
        End Using

    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' The keyword is stored in PA before the search query runs.
        PA = InputBox("請輸入關鍵字")
        Call Set_DGV1載入前設定()
        Call SQL_品保系統.SQL_驗貨報告圖庫查詢()
        Call Set_DGV1載入後設定()
        Call Set_grid()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 下載圖片_bt.Click

        ' A report row must be selected first, because the download query follows that selection.
        If 驗貨報告編號_tb.Text = "" Then
            MsgBox("選擇要下載的圖片")
            Exit Sub
        End If

        ' Same database lookup as the row click: PA1 and PA20 are refreshed before the download
        ' query.
        SQL_品保系統.SQL_資料庫選擇()
        If dr.Read Then
            PA1 = dr("圖片資料庫").ToString
            PA20 = PA1
        End If

        With SaveFileDialog1
            .Filter = "所有文件(*.*)|*.*"
        End With
        TT = "驗貨報告"

        ' Suggests a name such as 驗貨報告-year-order-model.jpg. The extension is always .jpg,
        ' whatever format is stored.
        SaveFileDialog1.FileName = TT & "-" & 年份季度_tb.Text & "-" & 客戶訂單號_tb.Text & "-" & 型體名稱_tb.Text & ".jpg"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        文件夾_tb.Text = SaveFileDialog1.FileName
        Dim ds As New DataSet
        ' Only the first returned row is written. When there are no rows, no file is written, but
        ' the completion message still shows.
        SQL_品保系統.SQL_驗貨報告圖庫1()
        Call da.Fill(ds)
        conn.Close()
        If ds.Tables(0).Rows.Count > 0 Then
            Dim imgz() As Byte
            imgz = ds.Tables(0).Rows(0)("驗貨報告")
            Dim f As System.IO.FileStream
            ' The second argument of File.Create is only a buffer size. The file receives exactly
            ' the stored bytes.
            f = System.IO.File.Create(文件夾_tb.Text, imgz.Length - 1)
            f.Write(imgz, 0, imgz.Length)
            f.Close()
        End If

        文件夾_tb.Text = ""
        MsgBox("下載完成")
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉_bt.Click
        If Me.PictureBox1.Image Is Nothing Then Exit Sub

        ' RotateFlip changes the displayed Image itself, so later saves and drags see the rotated
        ' picture. Refresh repaints it.
        Me.PictureBox1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Me.PictureBox1.Refresh()
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 逆時鐘90度旋轉_bt.Click
        If Me.PictureBox1.Image Is Nothing Then Exit Sub

        ' Rotate270FlipNone turns the image 90 degrees anticlockwise.
        Me.PictureBox1.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        Me.PictureBox1.Refresh()
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 水平翻轉_bt.Click
        If Me.PictureBox1.Image Is Nothing Then Exit Sub

        Me.PictureBox1.Image.RotateFlip(RotateFlipType.RotateNoneFlipX)
        Me.PictureBox1.Refresh()
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 垂直翻轉_bt.Click
        If Me.PictureBox1.Image Is Nothing Then Exit Sub

        ' Rotate180FlipX gives the same result as a vertical flip.
        Me.PictureBox1.Image.RotateFlip(RotateFlipType.Rotate180FlipX)
        Me.PictureBox1.Refresh()
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 放大_bt.Click
        If Me.PictureBox1.Image Is Nothing Then Exit Sub

        Dim img As Image = Me.PictureBox1.Image
        ' Draws on the control surface and leaves Image unchanged. Each click draws the same 1%
        ' enlargement, and the next repaint erases it.
        Dim g As Graphics = Me.PictureBox1.CreateGraphics()
        g.DrawImage(img, New Rectangle(0, 0, CInt(img.Width * 1.01), CInt(img.Height * 1.01)))

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 復原_bt.Click

        ' Refresh repaints from Image, which wipes out any enlargement or drag drawn directly on
        ' the control.
        Me.PictureBox1.Refresh()

    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        ' Delta is down minus up, so m_Leftx grows when the mouse moves right. Offsets add up
        ' across successive drags.
        m_DeltaX = m_MousePosX - e.X
        m_DeltaY = m_MousePosY - e.Y
        m_Leftx -= m_DeltaX
        m_Lefty -= m_DeltaY
        Picturemove(sender, e)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        Me.Cursor = Cursors.Hand
        m_MousePosX = e.X
        m_MousePosY = e.Y
    End Sub

    Private Sub Picturemove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If Me.PictureBox1.Image Is Nothing Then Exit Sub
        ' Draws a copy unscaled at the drag offset, ignoring Zoom. The drawing lasts only until
        ' the next repaint.
        Dim image As New Bitmap(Me.PictureBox1.Image)
        Dim g As Graphics = Me.PictureBox1.CreateGraphics
        g.Clear(Me.PictureBox1.BackColor)
        g.DrawImageUnscaled(image, m_Leftx - 152, m_Lefty)
        image.Dispose()
        g.Dispose()

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If Me.FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Me.WebBrowser2.Navigate(Me.FolderBrowserDialog1.SelectedPath)
        End If

    End Sub

    ''' <summary>
    ''' Takes the last dropped path and turns forward slashes into backslashes. The loop then trims
    ''' characters off the end until a backslash is last, counting them in PCB14. For example,
    ''' D:\a\b.jpg gives PCB14 = 5 and the name b.jpg. With no backslash, both boxes are cleared.
    ''' Setting C to 9999 ends the loop.
    ''' </summary>
    Private Sub TextBox6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 檔案名稱_tb.DragEnter

        Dim filenames() As String
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                filenames = e.Data.GetData(DataFormats.FileDrop)
                檔案名稱_tb.Text = filenames(filenames.Length - 1).Replace("/", "\")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If

        Dim PCB14 As Integer = 0
        伺服器FTP文件夾_tb.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then Exit Sub
        For C As Integer = 0 To 9999
            Dim PCB11 As Integer = Len(伺服器FTP文件夾_tb.Text)
            If Microsoft.VisualBasic.Right(伺服器FTP文件夾_tb.Text, 1) <> "\" Then
                PCB11 -= 1
                PCB14 += 1
                If PCB11 = 0 Then
                    伺服器FTP文件夾_tb.Text = ""
                    檔案名稱_tb.Text = ""
                    C = 9999
                Else
                    伺服器FTP文件夾_tb.Text = Microsoft.VisualBasic.Left(伺服器FTP文件夾_tb.Text, PCB11)
                End If
            Else
                伺服器FTP文件夾_tb.Text = Microsoft.VisualBasic.Right(檔案名稱_tb.Text, PCB14)
                檔案名稱_tb.Text = 伺服器FTP文件夾_tb.Text
                C = 9999
            End If
        Next
    End Sub

    Private Sub TextBox6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' Appends each dropped path on its own line.
        Dim s As Array = e.Data.GetData(DataFormats.FileDrop)
        For Each path As String In s
            檔案名稱_tb.AppendText(path + Environment.NewLine)
        Next
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 圖片修改存檔_bt.Click

        ' Closes conn first in case an earlier call left it open.
        conn.Close()
        If 驗貨報告編號_tb.Text = "" Then
            MsgBox("請先選擇需要修改的圖片")
            Exit Sub
        End If
        If 檔案名稱_tb.Text = "" Then
            MsgBox("請確認圖片已準備完畢")
            Exit Sub
        End If

        SQL_品保系統.SQL_資料庫選擇()
        If dr.Read Then
            PA1 = dr("圖片資料庫").ToString
            PA20 = PA1
        End If

        Dim DRM1 As String = ""
        ' The name is reversed, and characters are collected up to the first dot, then reversed
        ' back. For example, b.jpg reverses to gpj.b, the dot is found at C = 4, and DRM1 becomes
        ' jpg. Only the last ten characters are scanned.
        Dim JH As String = StrReverse(檔案名稱_tb.Text)
        For C As Integer = 1 To 10
            If C = 1 Then
                DRM1 = Microsoft.VisualBasic.Left(JH, C)
            Else
                If Mid(JH, C, 1) = "." Then
                    DRM1 = StrReverse(DRM1)
                    Exit For
                Else
                    DRM1 = DRM1 & Mid(JH, C, 1)
                End If
            End If
        Next

        ' The extension is lower-cased first, so any spelling such as Jpg matches. A name with no
        ' dot close enough to the end falls to the delete branch.
        DRM1 = DRM1.ToLowerInvariant()
        If DRM1 = "PNG" Or DRM1 = "png" _
                    Or DRM1 = "GIF" Or DRM1 = "gif" _
                    Or DRM1 = "BMP" Or DRM1 = "bmp" _
                    Or DRM1 = "JPG" Or DRM1 = "jpg" _
                    Or DRM1 = "JPEG" Or DRM1 = "jpeg" Then

            ' The update query runs first. Then the same file name under Target1 is deleted over
            ' FTP.
            Call SQL_品保系統.SQL_修改驗貨報告圖庫()
            conn.Close()

            MsgBox("修改完成")
            Dim strUrl As Uri = New Uri(Target1 & 檔案名稱_tb.Text)
            Dim objRequest As FtpWebRequest = CType(FtpWebRequest.Create(strUrl), FtpWebRequest)
            Dim objResponse As FtpWebResponse
            Dim objCredential As NetworkCredential = New System.Net.NetworkCredential(FTP帳號, FTP密碼)
            objRequest.Credentials = objCredential
            objRequest.Method = WebRequestMethods.Ftp.DeleteFile
            objRequest.UseBinary = True
            ' GetResponse throws a WebException if the FTP server refuses the delete.
            objResponse = objRequest.GetResponse
            objResponse.Close()
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""


        Else
            ' For a file that is not an image, no update runs, but the file is still deleted.
            Dim strUrl As Uri = New Uri(Target1 & 檔案名稱_tb.Text)
            Dim objRequest As FtpWebRequest = CType(FtpWebRequest.Create(strUrl), FtpWebRequest)
            Dim objResponse As FtpWebResponse
            Dim objCredential As NetworkCredential = New System.Net.NetworkCredential(FTP帳號, FTP密碼)
            objRequest.Credentials = objCredential
            objRequest.Method = WebRequestMethods.Ftp.DeleteFile
            objRequest.UseBinary = True
            objResponse = objRequest.GetResponse
            objResponse.Close()
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If
        ' Both branches reload the list and reset the column widths.
        Call Set_圖片清單()
        Call Set_grid()

    End Sub

End Class
