' Registers image files that have been placed in an FTP image folder against records listed in a
' grid, then removes each handled file from that folder. Loading the form fills the grid and
' points WebBrowser1 at the FTP folder and WebBrowser2 at a chosen local folder. Clicking a row or
' dropping a file fills the text boxes that the confirm handler reads. The SQL_ routines work
' through the shared conn, da, dr and PA, and the caller fills from da or reads dr and then closes
' conn and dr.
Imports System.Net
Public Class 楦頭圖片導入資料庫
    Public Property Credentials As ICredentials
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet
    ReadOnly ds2 As New DataSet
    ''' <summary>
    ''' Clears the grid and its data set before each reload, so a query's rows replace the old rows
    ''' instead of being added to them.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        表單_dgv.DataSource = Nothing
        ds.Clear()
        表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單_dgv.ColumnHeadersHeight = 25
        表單_dgv.AllowUserToAddRows = False
    End Sub
    Private Sub Set_DGV1載入後設定()
        ' This relies on the SQL_ routine that ran just before it having prepared da.
        da.Fill(ds)
        表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub Set_清單1()
        Set_DGV1載入前設定()
        SQL_楦頭圖片導入資料庫表單()
        Set_DGV1載入後設定()

        表單_dgv.Columns(0).Width = 120 '楦頭編號
        表單_dgv.Columns(1).Width = 100 '顏色
    End Sub

    Private Sub 楦頭圖片導入資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = My.Forms.JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True


        Set_清單1()
        楦頭編號_tb.Enabled = False
        楦頭圖片編號_tb.Enabled = False
        檔案名稱1_tb.Visible = False

        ' The trailing slash lets a bare file name be appended directly to build the FTP URI for
        ' the delete request in the confirm handler.
        Target1 = Target + AA(13) + "/" '選擇顯示到楦頭圖片庫的那個文件夾
        WebBrowser1.Url = New System.Uri(Target1)

        ' If the user cancels the dialog, WebBrowser2 is left without a page.
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 表單_dgv.CellClick
        ' Clicking a header gives row index -1, and indexing with it would throw.
        If e.RowIndex = -1 Then
            Return
        End If
        楦頭編號_tb.Text = 表單_dgv((0), e.RowIndex).Value.ToString()
        楦頭圖片編號_tb.Text = 表單_dgv(1, e.RowIndex).Value.ToString()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' PA is shared with the search query and is cleared afterwards so that later queries do
        ' not pick it up.
        PA = InputBox("請輸入要查詢的資料")
        Set_DGV1載入前設定()
        SQL_楦頭圖片導入資料庫查詢()
        Set_DGV1載入後設定()
        表單_dgv.Columns(0).Width = 120 '楦頭編號
        表單_dgv.Columns(1).Width = 100 '顏色
        PA = ""
    End Sub


    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 確認儲存_bt.Click

        If 楦頭編號_tb.Text = "" Then
            MsgBox("楦頭編號沒有選擇")
            Return
        End If

        SQL_查詢楦頭圖片庫()
        ' Any returned row means a matching record already exists, so nothing is inserted.
        If dr.Read Then
            MsgBox("資料重複，請從新輸入或檢查")
            conn.Close()
            dr.Close()
            Return
        End If

        ' Extracts the extension by reading the reversed name up to the first dot. For
        ' "photo.JPG", QE is "GPJ.otohp" and QW grows through "G", "GP" and "GPJ". The dot stops
        ' the loop, and the reversal gives "JPG". If positions 2 to 10 hold no dot, QW keeps the
        ' reversed characters, matches no extension and takes the delete branch.
        Dim QW As String = ""
        Dim QE As String = StrReverse(檔案名稱_tb.Text)

        For i As Integer = 1 To 10 Step 1
            If i = 1 Then
                QW = Strings.Left(QE, i)
            Else
                If Mid(QE, i, 1) = "." Then
                    QW = StrReverse(QW)
                    Exit For
                End If

                QW = QW + Mid(QE, i, 1)
            End If

        Next

        ' The match ignores case: any spelling of the listed extensions counts as an image, so a
        ' file such as "a.Jpg" is accepted.
        QW = QW.ToLowerInvariant()
        If QW = "png" Or QW = "gif" Or QW = "bmp" Or QW = "jpg" Or QW = "jpeg" Then
            ' Reads the latest stored picture ID. With no row, "0" is used, so numbering starts at
            ' 1.
            SQL_最後一筆楦頭圖片編號()
            '---------------------------
            If dr.Read Then
                楦頭圖片編號_tb.Text = dr("楦頭圖片編號").ToString
            Else
                楦頭圖片編號_tb.Text = "0"
            End If
            conn.Close()
            dr.Close()


            '----------------------------
            Dim C As Integer = CInt(Double.Parse(Strings.Right(楦頭圖片編號_tb.Text, 8)) + 1)
            If C < 10 Then
                楦頭圖片編號_tb.Text = "SP0000000" & C
            ElseIf C > 9 And C < 100 Then
                楦頭圖片編號_tb.Text = "SP000000" & C
            ElseIf C > 99 And C < 1000 Then
                楦頭圖片編號_tb.Text = "SP00000" & C
            ElseIf C > 999 And C < 10000 Then
                楦頭圖片編號_tb.Text = "SP0000" & C
            ElseIf C > 9999 And C < 100000 Then
                楦頭圖片編號_tb.Text = "SP000" & C
            ElseIf C > 99999 And C < 1000000 Then
                楦頭圖片編號_tb.Text = "SP00" & C
            ElseIf C > 999999 And C < 10000000 Then
                楦頭圖片編號_tb.Text = "SP0" & C
            ElseIf C > 9999999 Then
                楦頭圖片編號_tb.Text = "SP" & C
            End If

            SQL_新增楦頭圖片庫()
            conn.Close()
            dr.Close()
            MsgBox("新增完成")

            ' Runs only after the insert, so the update refers to the ID that has just been
            ' generated.
            SQL_更改楦頭規格控制表1()

            conn.Close()
            dr.Close()
            Set_清單1()

            MsgBox("修改完成")
            ' Deletes the uploaded file from the FTP folder once it is registered. GetResponse
            ' throws a WebException if the server refuses the delete.
            Dim request1 As FtpWebRequest = CType(WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text)), FtpWebRequest)
            Dim Forcredentials1 As NetworkCredential = New NetworkCredential(FTP帳號, FTP密碼)
            request1.Credentials = Forcredentials1
            request1.Method = "DELE"
            request1.UseBinary = True
            Dim response1 As FtpWebResponse = CType(request1.GetResponse(), FtpWebResponse)
            response1.Close()
            WebBrowser1.Refresh()

            楦頭編號_tb.Text = ""
            楦頭圖片編號_tb.Text = ""
            檔案名稱_tb.Text = ""
        Else
            ' A file that is not a listed image type is deleted without any database change.
            Dim request1 As FtpWebRequest = CType(WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text)), FtpWebRequest)
            Dim Forcredentials1 As NetworkCredential = New NetworkCredential(FTP帳號, FTP密碼)
            request1.Credentials = Forcredentials1
            request1.Method = "DELE"
            request1.UseBinary = True
            Dim response1 As FtpWebResponse = CType(request1.GetResponse(), FtpWebResponse)
            response1.Close()
            WebBrowser1.Refresh()

            楦頭編號_tb.Text = ""
            楦頭圖片編號_tb.Text = ""
            檔案名稱_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If
    End Sub


    ''' <summary>
    ''' Only while the box is checked can the user type a key directly, instead of taking it from a
    ''' grid row.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles 特殊模式_ch.Click
        If 特殊模式_ch.Checked Then
            楦頭編號_tb.Enabled = True
        Else
            楦頭編號_tb.Enabled = False
        End If
    End Sub

    Private Sub TextBox4_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                Dim Files As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
                檔案名稱_tb.Text = Files(Files.Length - 1).Replace("/", "\")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Return
            End Try
        End If
        ' Reduces the dropped path to its file name. Characters are counted from the right until a
        ' backslash is met, and then that many characters are kept: "D:\img\a.png" gives Howlong 5
        ' and "a.png". A path with no backslash clears both boxes.
        Dim Howlong As Integer = 0
        檔案名稱1_tb.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then
            Return
        End If
        For j = 0 To 9999 Step 1

            Dim LEN1 As Integer = Strings.Len(檔案名稱1_tb.Text)
            If Strings.Right(檔案名稱1_tb.Text, 1) <> "\" Then
                LEN1 = LEN1 - 1
                Howlong = Howlong + 1
                If LEN1 = 0 Then
                    檔案名稱1_tb.Text = ""
                    檔案名稱_tb.Text = ""
                    ' Setting j to 9999 ends the loop after this pass.
                    j = 9999
                Else
                    檔案名稱1_tb.Text = Strings.Left(檔案名稱1_tb.Text, LEN1)
                End If
            Else
                檔案名稱1_tb.Text = Strings.Right(檔案名稱_tb.Text, Howlong)
                檔案名稱_tb.Text = 檔案名稱1_tb.Text
                j = 9999
            End If
        Next
    End Sub
    Private Sub TextBox4_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' Appends every dropped path on its own line.
        Dim fileList As Array = e.Data.GetData(DataFormats.FileDrop)
        For Each ChileFileName As String In fileList
            檔案名稱_tb.AppendText(ChileFileName & Environment.NewLine)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub


End Class
