' A Windows Forms screen that links a shoe-style image file to customer, style and colour records
' in the database. Clicking a customer row loads that customer's style numbers, and clicking a
' style number loads its style names. The colour list can be reloaded by keyword, and each click
' copies the chosen value into a locked text box. Saving checks the required fields, rejects
' duplicates, assigns the next picture number and inserts the record. In both the image and
' non-image branches it then sends an FTP delete for the file under the server folder.
Imports System.Net
Public Class 鞋型圖片導入資料庫
    Public Property Credentials As ICredentials
    ''' <summary>
    ''' Each grid has its own DataSet. It is cleared before every refill, so rows from an earlier
    ''' query do not pile up in Tables(0).
    ''' </summary>
    Private ReadOnly ds As New DataSet()
    Private Sub Set_清單1()
        客戶_dgv.DataSource = Nothing
        ds.Clear()
        客戶_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        客戶_dgv.ColumnHeadersHeight = 25
        客戶_dgv.AllowUserToAddRows = False
        ' The SQL_圖片管理 call runs first, then the form fills from the shared da and closes conn
        ' itself.
        SQL_圖片管理.SQL_鞋型圖片導入資料庫表()
        da.Fill(ds)
        客戶_dgv.DataSource = ds.Tables(0)
        conn.Close()
        客戶_dgv.Columns(0).Width = 185
    End Sub
    Private ReadOnly ds3 As New DataSet()
    Private Sub Set_清單2()
        顏色_dgv.DataSource = Nothing
        ds3.Clear()
        顏色_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        顏色_dgv.ColumnHeadersHeight = 25
        顏色_dgv.AllowUserToAddRows = False
        SQL_圖片管理.SQL_鞋型圖片導入資料庫表1()
        da.Fill(ds3)
        顏色_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        顏色_dgv.Columns(0).Width = 285
    End Sub
    Private ReadOnly ds1 As New DataSet()
    Private ReadOnly ds2 As New DataSet()
    Private Sub 鞋型圖片導入資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The parent window is maximized first, then this form is attached to it as an MDI child
        ' and maximized inside it.
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = My.Forms.JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        Set_清單1()
        Set_清單2()
        圖片編號_tb.Visible = False
        TextBox7.Visible = False
        客戶_tb.Enabled = False
        形體號碼_tb.Enabled = False
        形體名稱_tb.Enabled = False
        Color_tb.Enabled = False
        ' Target1 is the server folder URL, with a trailing "/". WebBrowser1 shows it, and the
        ' save step later appends the file name to it to build the FTP path.
        Target1 = Target & AA(1) & "/"
        WebBrowser1.Url = New Uri(Target1)
        ' At load the user picks a local folder, which WebBrowser2 then displays. If the dialog is
        ' cancelled, WebBrowser2 is left as it is.
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 客戶_dgv.CellClick
        ' A RowIndex of -1 means the header row was clicked, which has no data to read.
        If e.RowIndex = -1 Then Exit Sub
        客戶_tb.Text = 客戶_dgv.Item(0, e.RowIndex).Value.ToString
        形體號碼_dgv.DataSource = Nothing
        ds1.Clear()
        形體號碼_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        形體號碼_dgv.ColumnHeadersHeight = 25
        形體號碼_dgv.AllowUserToAddRows = False
        ' PA carries the clicked customer's short name into the query call that follows. The query
        ' fills the style number grid.
        PA = 客戶_dgv.Rows(e.RowIndex).Cells("客戶簡稱").Value
        SQL_圖片管理.SQL_型體控制表5()
        da.Fill(ds1)
        形體號碼_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        形體號碼_dgv.Columns(0).Width = 185
    End Sub
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 形體號碼_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        形體號碼_tb.Text = 形體號碼_dgv.Item(0, e.RowIndex).Value.ToString
        形體名稱_dgv.DataSource = Nothing
        ds2.Clear()
        形體名稱_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        形體名稱_dgv.ColumnHeadersHeight = 25
        形體名稱_dgv.AllowUserToAddRows = False
        ' PA is overwritten here with the clicked style number before the style name query runs.
        PA = 形體號碼_dgv.Rows(e.RowIndex).Cells("型體號碼").Value
        SQL_圖片管理.SQL_型體控制表6()
        da.Fill(ds2)
        形體名稱_dgv.DataSource = ds2.Tables(0)
        conn.Close()
        形體名稱_dgv.Columns(0).Width = 285
    End Sub
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 形體名稱_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        形體名稱_tb.Text = 形體名稱_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 顏色_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' For the 設計圖 category a colour click is ignored, which keeps Color_tb empty. Colour is
        ' not among the fields that the save step requires.
        If Category_cb.Text = "設計圖" Then
        Else
            Color_tb.Text = 顏色_dgv.Item(0, e.RowIndex).Value.ToString
        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Category_cb.SelectedIndexChanged
        If Category_cb.Text = "設計圖" Then
            Color_tb.Text = ""
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' The typed keyword goes into PA for the colour query. PA is reset to "" once the list has
        ' been reloaded.
        PA = InputBox("請輸入要查詢的關鍵字", "", "")
        Set_清單2()
        PA = ""
        Exit Sub
    End Sub

    Private Sub TextBox4_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter

        Dim s As Integer
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim MyFiles() As String
            ' Assign the files to an array.
            Try
                MyFiles = e.Data.GetData(DataFormats.FileDrop)
                檔案名稱_tb.Text = MyFiles(MyFiles.Length - 1).Replace("/", "\")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        ' s counts how many characters have been stripped from the end of the path before a "\" is
        ' reached. Those s characters are the bare file name.
        s = 0
        TextBox7.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then Exit Sub
        ' Worked example: for "C:\img\a.png", five characters are trimmed before "\" is the last
        ' one, so s = 5 and Right(path, 5) gives "a.png". Setting i1 to 9999 ends the loop.
        For i1 As Integer = 0 To 9999
            Dim ABC As Integer = Len(TextBox7.Text)
            If Microsoft.VisualBasic.Right(TextBox7.Text, 1) = "\" Then
                TextBox7.Text = Microsoft.VisualBasic.Right(檔案名稱_tb.Text, s)
                檔案名稱_tb.Text = TextBox7.Text
                i1 = 9999
            Else
                ABC = ABC - 1
                s = s + 1
                ' If the text runs out with no "\" found, both boxes are cleared. The later save
                ' then stops at the empty-name check.
                If ABC = 0 Then
                    TextBox7.Text = ""
                    檔案名稱_tb.Text = ""
                    i1 = 9999
                Else
                    TextBox7.Text = Microsoft.VisualBasic.Left(TextBox7.Text, ABC)
                End If
            End If
        Next
    End Sub
    Private Sub TextBox4_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        Dim arr As Array = e.Data.GetData(DataFormats.FileDrop)
        For Each vItem As [String] In arr
            檔案名稱_tb.AppendText(vItem + Environment.NewLine)
        Next
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 確認儲存_bt.Click
        ' File name, category, style number and customer are required. Colour may be left blank.
        If 檔案名稱_tb.Text = "" Or Category_cb.Text = "" Or 形體號碼_tb.Text = "" Or 客戶_tb.Text = "" Then
            MsgBox("檔案名稱或資料不可空白")
            Exit Sub
        End If
        SQL_圖片管理.SQL_查詢鞋型圖片資料庫()
        ' A row returned by the lookup means the record already exists. conn is closed before
        ' leaving.
        If dr.Read Then
            MsgBox("資料重複，請從新輸入或檢查")
            conn.Close()
            Exit Sub
        End If
        Dim B1 As String = ""
        ' The name is reversed and read from its first character. Characters are collected until a
        ' "." turns up, and the result is then reversed back. For example, "a.png" gives "gnp.a",
        ' then "gnp", then "png". If there is no dot among the first ten reversed characters, B1
        ' is left in reversed order.
        Dim DN As String = StrReverse(檔案名稱_tb.Text)
        Dim kk As Integer
        For kk = 1 To 10
            If kk = 1 Then
                B1 = Microsoft.VisualBasic.Left(DN, kk)
            Else
                If Mid(DN, kk, 1) = "." Then
                    B1 = StrReverse(B1)
                    Exit For
                End If
                B1 = B1 & Mid(DN, kk, 1)
            End If
        Next kk
        ' The extension is lower-cased first, so any spelling such as "Jpg" counts as an image.
        B1 = B1.ToLowerInvariant()
        If B1 = "PNG" Or B1 = "png" Or B1 = "GIF" Or B1 = "gif" Or B1 = "BMP" Or B1 = "bmp" Or B1 = "JPG" Or B1 = "jpg" Or B1 = "JPEG" Or B1 = "jpeg" Then
            SQL_圖片管理.SQL_查詢最後一筆鞋型圖片資料庫()
            ' The last stored picture number is read. An empty table starts the sequence from
            ' "PN00000000".
            If dr.Read Then
                圖片編號_tb.Text = dr("圖片編號").ToString
            Else
                圖片編號_tb.Text = "PN00000000"
            End If
            conn.Close()
            ' The last eight characters are taken as the counter and increased by one. The
            ' branches below pad it to eight digits, so "PN00000041" becomes "PN00000042".
            Dim KA As Integer = CInt(Double.Parse(Microsoft.VisualBasic.Right(圖片編號_tb.Text, 8)) + 1)
            If KA < 10 Then
                圖片編號_tb.Text = "PN0000000" & KA
            ElseIf KA > 9 And KA < 100 Then
                圖片編號_tb.Text = "PN000000" & KA
            ElseIf KA > 99 And KA < 1000 Then
                圖片編號_tb.Text = "PN00000" & KA
            ElseIf KA > 999 And KA < 10000 Then
                圖片編號_tb.Text = "PN0000" & KA
            ElseIf KA > 9999 And KA < 100000 Then
                圖片編號_tb.Text = "PN000" & KA
            ElseIf KA > 99999 And KA < 1000000 Then
                圖片編號_tb.Text = "PN00" & KA
            ElseIf KA > 999999 And KA < 10000000 Then
                圖片編號_tb.Text = "PN0" & KA
            ElseIf KA > 9999999 Then
                圖片編號_tb.Text = "PN" & KA
            End If
            ' The record is inserted before any FTP work. A failing FTP call after this point does
            ' not undo the insert.
            SQL_圖片管理.SQL_新增鞋型圖片資料庫()
            conn.Close()
            MsgBox("新增完成")
            Dim ftpPath As String = Target1 + 檔案名稱_tb.Text
            ' An FTP DeleteFile request is sent for Target1 plus the file name, using FTP帳號 and
            ' FTP密碼. GetResponse throws a WebException if the server refuses the request.
            Dim request As FtpWebRequest = CType(WebRequest.Create(New Uri(ftpPath)), FtpWebRequest)
            Dim response As FtpWebResponse
            Dim credential As New NetworkCredential(FTP帳號, FTP密碼)
            request.Credentials = credential
            request.Method = WebRequestMethods.Ftp.DeleteFile
            request.UseBinary = True
            response = CType(request.GetResponse(), FtpWebResponse)
            response.Close()
            ' WebBrowser1 is refreshed so the server folder listing shows the change. The colour
            ' and file name boxes are then cleared for the next entry.
            Me.WebBrowser1.Refresh()
            Color_tb.Text = ""
            檔案名稱_tb.Text = ""
        Else
            '刪除檔案
            Dim ftpPath As String = Target1 + 檔案名稱_tb.Text
            Dim request As FtpWebRequest = CType(WebRequest.Create(New Uri(ftpPath)), FtpWebRequest)
            Dim response As FtpWebResponse
            Dim credential As New NetworkCredential(FTP帳號, FTP密碼)
            request.Credentials = credential
            request.Method = WebRequestMethods.Ftp.DeleteFile
            request.UseBinary = True
            response = CType(request.GetResponse(), FtpWebResponse)
            response.Close()
            Me.WebBrowser1.Refresh()
            Color_tb.Text = ""
            檔案名稱_tb.Text = ""
            ' Files whose extension is not one of png, gif, bmp, jpg or jpeg go through this
            ' branch. They are deleted without any database insert.
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If
    End Sub

End Class
