' Windows form that lists image records in a grid and shows the clicked row's stored image bytes
' in a picture box. It can also save a record's image to a local file and check a dropped file's
' extension before deleting that file over FTP. Grid loads go through Set_DGV1載入前設定, one of the
' SQL_ routines, Set_DGV1載入後設定 and then Set_grid. That path shares the form-level ds with the da
' and conn objects defined outside this class. The file-name box is filled by drag-and-drop, and
' the save button reads it.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Net

Public Class 楦頭圖片資料庫
    ReadOnly ds1 As New DataSet()

    ReadOnly ds As New DataSet()

    Dim TT As String

    Public Property Credentials As ICredentials

    Private Sub Set_DGV1載入前設定()
        主表單_dgv.DataSource = vbNullString
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25

        主表單_dgv.AllowUserToAddRows = False
    End Sub

    Private Sub Set_DGV1載入後設定()
        ' Always called right after one of the SQL_ routines, which set up the shared da it fills
        ' from; the earlier ds.Clear keeps rows from piling up across reloads.
        da.Fill(ds)

        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()

    End Sub


    Private Sub Set_圖片清單()
        Set_DGV1載入前設定()

        SQL_楦頭圖片資料庫表單()
        Set_DGV1載入後設定()

        Set_grid()

    End Sub

    Private Sub Set_grid()

        主表單_dgv.Columns(0).Width = 120
        主表單_dgv.Columns(1).Width = 100

    End Sub
    Private Sub 楦頭圖片資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        Set_圖片清單()
        楦頭編號_tb.Enabled = False
        楦頭圖片編號_tb.Enabled = False
        檔案名稱1_tb.Visible = False
        ' The same base address, Target1, is later combined with a file name to build each FTP
        ' delete request.
        Target1 = Target + AA(13) + "/"

        WebBrowser1.Url = New Uri(Target1)

        ' The folder picker opens on every load; cancelling it just leaves WebBrowser2 empty.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)

        End If
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' RowIndex -1 is the header row, so header clicks do nothing.
        If e.RowIndex = -1 Then

        Else

            楦頭編號_tb.Text = 主表單_dgv.Item(0, e.RowIndex).Value.ToString
            楦頭圖片編號_tb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString

            SQL_讀取楦頭圖片庫()

            ' Each row read replaces the picture, so if several rows come back, the last one is
            ' shown.
            While dr.Read

                Dim Bytes() As Byte = {}

                Bytes = dr.Item("楦頭圖片") '轉成Byte ()

                Dim ms As New MemoryStream(Bytes)

                PictureBox1.Image = Image.FromStream(ms)

            End While
            conn.Close()

            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' InputBox returns an empty string on Cancel, and that value still goes into PA and the
        ' search still runs.
        PA = InputBox("請輸入關鍵字")

        Set_DGV1載入前設定()

        SQL_查詢楦頭圖片資料庫()
        Set_DGV1載入後設定()

        Set_grid()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 下載圖片_bt.Click

        If 楦頭編號_tb.Text = "" Then

            MsgBox("選擇要下載的圖片")

        Else
            SaveFileDialog1.Filter = "所有文件(*.*)|*.*"

            TT = 楦頭圖片編號_tb.Text

            SaveFileDialog1.FileName = TT & "-" & 楦頭編號_tb.Text & ".jpg"

            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            檔案名稱_tb.Text = SaveFileDialog1.FileName

            ' Clearing ds1 first makes Rows(0) the freshly read record rather than one left from
            ' an earlier download.
            ds1.Clear()
            SQL_讀取楦頭圖片庫1()
            da.Fill(ds1)

            conn.Close()

            If ds1.Tables(0).Rows.Count > 0 Then
                Dim RD1 As Byte() = ds1.Tables(0).Rows(0)("楦頭圖片")
                Dim FS As FileStream = File.Create(檔案名稱_tb.Text, RD1.Length - 1)
                ' Writes the whole stored byte array unchanged, so the file keeps whatever format
                ' was stored despite the .jpg name.
                FS.Write(RD1, 0, RD1.Length)
                FS.Close()

            End If
            檔案名稱_tb.Text = ""
            MsgBox("下載完成")
        End If


    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 圖片修改存檔_bt.Click

        If 檔案名稱_tb.Text = "" Then
            MsgBox("請確定圖片資料已準備完畢")

        Else

            Dim OO As String = ""

            Dim KK As String

            KK = StrReverse(檔案名稱_tb.Text)


            ' Scans the reversed name for at most 10 characters to pull out the extension. For
            ' "a\shoe.jpg", KK is "gpj.eohs\a" and OO grows to "gpj". At L=4 a "." is found, so OO
            ' is reversed to "jpg". With no dot in those 10 characters, OO stays a reversed
            ' fragment and falls to the Else branch.
            For L = 1 To 10

                If L = 1 Then
                    OO = Strings.Left(KK, L)
                Else
                    If Mid(KK, L, 1) = "." Then
                        OO = StrReverse(OO)
                        Exit For
                    Else
                        OO = OO & Mid(KK, L, 1)
                    End If

                End If

            Next


            ' Case-sensitive match on these exact spellings only, so "Jpg" or "Png" is treated as
            ' not an image.
            If OO = "PNG" Or OO = "png" Or OO = "GIF" Or OO = "gif" Or OO = "BMP" Or OO = "bmp" Or OO = "JPG" Or OO = "jpg" Or OO = "JPEG" Or OO = "jpeg" Then

                SQL_更改楦頭圖片庫()

                conn.Close()
                MsgBox("修改完成")

                ' In both branches the file named in the box is deleted from the FTP folder, and
                ' an FTP error is only shown in a message box.
                Dim request As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))

                Dim response As FtpWebResponse

                Dim credential As New NetworkCredential(FTP帳號, FTP密碼)
                request.Credentials = credential
                request.Method = "DELE"
                request.UseBinary = True
                Try
                    response = request.GetResponse()
                    response.Close()
                Catch ex As WebException
                    MsgBox(ex.Message)
                End Try

                WebBrowser1.Refresh()

                檔案名稱_tb.Text = ""


            Else
                Dim request As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))

                Dim response As FtpWebResponse

                Dim credential As New NetworkCredential(FTP帳號, FTP密碼)
                request.Credentials = credential
                request.Method = "DELE"
                request.UseBinary = True
                Try
                    response = request.GetResponse()
                    response.Close()
                Catch ex As WebException
                    MsgBox(ex.Message)
                End Try

                WebBrowser1.Refresh()

                檔案名稱_tb.Text = ""
                MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
            End If

            ' Reload the grid so the update made by SQL_更改楦頭圖片庫 is shown.
            Set_圖片清單()

        End If
    End Sub

    Private Sub TextBox3_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        Dim C As Integer
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                Dim file As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                檔案名稱_tb.Text = file(file.Length - 1).Replace("/", "\")

            Catch ee As Exception
                MessageBox.Show(ee.Message)
                Return
            End Try
        End If

        C = 0
        檔案名稱1_tb.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then

        Else
            For I = 0 To 9999
                Dim J As Integer = Len(檔案名稱1_tb.Text)
                If Strings.Right(檔案名稱1_tb.Text, 1) <> "\" Then
                    J = J - 1
                    C = C + 1
                    If J = 0 Then
                        檔案名稱1_tb.Text = ""
                        檔案名稱_tb.Text = ""
                        I = 9999
                    Else
                        檔案名稱1_tb.Text = Strings.Left(檔案名稱1_tb.Text, J)
                    End If
                Else
                    檔案名稱1_tb.Text = Strings.Right(檔案名稱_tb.Text, C)
                    檔案名稱_tb.Text = 檔案名稱1_tb.Text
                    I = 9999
                End If
            Next
        End If
    End Sub

    Private Sub TextBox3_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' This runs after DragEnter has already put the file name in the box, so each dropped path
        ' is added after it on its own line.
        Dim aryFiles As Array = e.Data.GetData(DataFormats.FileDrop)

        For Each strFile As String In aryFiles

            檔案名稱_tb.AppendText(strFile & Environment.NewLine)

        Next
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)

        End If

    End Sub
End Class
