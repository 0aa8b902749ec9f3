' A Windows Forms screen for browsing shoe-style pictures stored in a database. A grid lists the
' records. Clicking a row copies its fields into text boxes and decodes its image bytes into a
' picture box, and a download button writes the stored bytes to a file the user picks. Set_圖片清單
' rebuilds the grid and is run again after a search, a filter check box or a delete, each of which
' sets PA only around that call. Database work goes through SQL_圖片管理 and the shared conn, which
' handlers close after use, while the save button checks an entered file name's extension before
' sending an FTP delete for Target1 plus that name.
Imports System.Data.OleDb
Imports System.Net
Imports System.IO

#Disable Warning
Partial Public Class 鞋型圖片資料庫
    Public Property Credentials As System.Net.ICredentials

    ''' <summary>
    ''' ds is reused for every refresh, so Set_圖片清單 empties it before each fill instead of creating
    ''' a new one.
    ''' </summary>
    Dim ds As New DataSet
    Private Sub Set_圖片清單()
        主表單_dgv.DataSource = Nothing '清空DataGirdView的所有數據
        ds.Clear()  '清空DataSet的所有表格
        '設定標題文字對齊模式
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False
        ' The SQL_圖片管理 call comes before da.Fill, and the fill lands in table 0 of ds, which is
        ' the table bound to the grid.
        SQL_圖片管理.SQL_鞋型圖片資料庫表單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        ' The layout below needs at least seven result columns: columns 0 to 5 get fixed widths,
        ' and column 6, the picture number that CellClick copies into 圖片編號_tb, is hidden.
        SQL_Module.conn.Close()  '關閉資料庫
        '↓調整欄位寬度
        主表單_dgv.Columns(0).Width = 90
        主表單_dgv.Columns(1).Width = 110
        主表單_dgv.Columns(2).Width = 110
        主表單_dgv.Columns(3).Width = 90
        主表單_dgv.Columns(4).Width = 50
        主表單_dgv.Columns(5).Width = 50
        '↓隱藏GRID欄位
        主表單_dgv.Columns(6).Visible = False
    End Sub


    Private Sub 鞋型圖片資料庫_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        圖片編號_tb.Visible = False
        全部資料_ch.Checked = True
        檔案名稱1_tb.Visible = False
        客戶_tb.Enabled = False
        形體號碼_tb.Enabled = False
        形體名稱_tb.Enabled = False
        Color_tb.Enabled = False
        ' The grid is filled before the folder dialog opens; cancelling the dialog just leaves
        ' WebBrowser2 blank.
        Set_圖片清單()

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If

        ' Target1 ends with a slash so a bare file name can be appended to it, as the FTP delete
        ' requests in the save handler do.
        Target1 = Target & AA(1) & "/"
        '↓前往指定網址
        WebBrowser1.Url = New Uri(Target1)
        ' When CC(12) is False the delete button is disabled, and nothing in this form enables it
        ' again.
        If CC(12) = False Then
            刪除_bt.Enabled = False
        End If

    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' Clicks on the column header report RowIndex -1 and are ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            客戶_tb.Text = 主表單_dgv.Item(0, e.RowIndex).Value.ToString
            形體號碼_tb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString
            形體名稱_tb.Text = 主表單_dgv.Item(2, e.RowIndex).Value.ToString
            Color_tb.Text = 主表單_dgv.Item(3, e.RowIndex).Value.ToString
            Category_cb.Text = 主表單_dgv.Item(4, e.RowIndex).Value.ToString
            圖片編號_tb.Text = 主表單_dgv.Item(6, e.RowIndex).Value.ToString


            SQL_圖片管理.SQL_鞋型圖片資料庫6()
            ' The picture is reset first, so if no row is read the box stays empty; if several
            ' rows are read, each one replaces the image and the last one stays.
            PictureBox1.Image = Nothing
            Do While dr.Read()
                Dim myBytes() As Byte = {}
                Dim TheBytes() As Byte = dr("圖片")
                ' The MemoryStream is not disposed, because a Bitmap made by FromStream reads from
                ' its stream for as long as the image is in use.
                Dim Stream = New MemoryStream(TheBytes)
                PictureBox1.Image = Bitmap.FromStream(Stream)
            Loop
            conn.Close() '關閉資料庫
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom  '調整圖片尺寸
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 更新清單_bt.Click
        Set_圖片清單()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        ' Cancelling the InputBox returns an empty string; PA is reset afterwards so it holds the
        ' keyword only during Set_圖片清單.
        PA = InputBox("請輸入要查詢的關鍵字")
        Set_圖片清單()
        PA = ""
    End Sub

    ''' <summary>
    ''' These three handlers make the check boxes act as one choice group. They run on Click, so
    ''' setting Checked in code, as Load does, does not refresh the list.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles 全部資料_ch.Click
        全部資料_ch.Checked = True
        彩圖_ch.Checked = False
        設計圖_ch.Checked = False
        PA = ""
        Set_圖片清單()
        PA = ""
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles 彩圖_ch.Click
        全部資料_ch.Checked = False
        彩圖_ch.Checked = True
        設計圖_ch.Checked = False
        PA = "彩圖"
        Set_圖片清單()
        PA = ""
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles 設計圖_ch.Click
        全部資料_ch.Checked = False
        彩圖_ch.Checked = False
        設計圖_ch.Checked = True
        PA = "設計圖"
        Set_圖片清單()
        PA = ""
    End Sub

    ''' <summary>
    ''' ds1 is kept apart from ds so a download does not touch the grid's binding.
    ''' </summary>
    Dim ds1 As New DataSet
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 下載圖片_bt.Click
        ' 圖片編號_tb is filled only by a grid click and is cleared after each download, so another
        ' download needs a new click.
        If 圖片編號_tb.Text = "" Then
            MsgBox("選擇要下載的圖片")
            Exit Sub
        End If
        SaveFileDialog1.Filter = "所有文件(*.*)|*.*"

        TT = Category_cb.Text
        ' Example: customer A, category 彩圖, name N, number 1 and colour Red give "A - 彩圖 - N - 1 -
        ' Red.jpg". The suggested name ends in .jpg whatever the stored bytes are.
        SaveFileDialog1.FileName = 客戶_tb.Text & " - " & TT & " - " & 形體名稱_tb.Text & " - " & 形體號碼_tb.Text & " - " & Color_tb.Text & ".jpg"

        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        檔案名稱_tb.Text = SaveFileDialog1.FileName
        ds1.Clear()

        SQL_圖片管理.SQL_鞋型圖片資料庫7()
        da.Fill(ds1)
        conn.Close()

        ' Only the first returned row is written. With no rows no file is created, and the
        ' completion message still appears.
        If ds1.Tables(0).Rows.Count > 0 Then
            Dim strArr() As Byte = CType(ds1.Tables(0).Rows(0).Item("圖片"), Byte())
            Dim fsStream As FileStream = File.Create(檔案名稱_tb.Text, strArr.Length - 1)
            fsStream.Write(strArr, 0, strArr.Length)
            fsStream.Close()
        End If

        檔案名稱_tb.Text = ""
        圖片編號_tb.Text = ""
        MsgBox("下載完成")
    End Sub
    Dim aa1 As MsgBoxResult
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        aa1 = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If aa1 = MsgBoxResult.Ok Then
            SQL_圖片管理.SQL_刪除鞋型圖片資料庫()
            conn.Close()
            MsgBox("刪除完成")
        End If
        ' The list is rebuilt whether or not the user confirmed the delete.
        Set_圖片清單()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' Keeps only the file-name part of the last dropped path. The loop trims one character at a
    ''' time until the copy ends in a backslash, counting trimmed characters in i1, then takes that
    ''' many characters from the right of the full path.
    ''' </summary>
    Private Sub TextBox4_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Try
                Dim ss() As String
                ' Slashes are turned into backslashes so the backslash search below can find the
                ' name.
                ss = e.Data.GetData(DataFormats.FileDrop)
                檔案名稱_tb.Text = ss(ss.Length - 1).Replace("/", "\")
            Catch eee As Exception
                MessageBox.Show(eee.Message)
                Exit Sub
            End Try
        End If

        Dim i1 As Integer = 0
        Dim i As Integer = 0
        檔案名稱1_tb.Text = 檔案名稱_tb.Text

        If 檔案名稱_tb.Text = "" Then
            Exit Sub
        End If

        ' Example: C:\img\a.jpg is trimmed five times to C:\img\, so i1 = 5 and both boxes become
        ' a.jpg. With no backslash jj reaches 0 and both boxes are cleared. Setting i to 9999 ends
        ' the loop at Next.
        For i = 0 To 9999
            Dim jj As Integer = Len(檔案名稱1_tb.Text)

            If Microsoft.VisualBasic.Right(檔案名稱1_tb.Text, 1) <> "\" Then
                jj = jj - 1
                i1 = i1 + 1
                If jj = 0 Then
                    檔案名稱1_tb.Text = ""
                    檔案名稱_tb.Text = ""
                    i = 9999
                Else
                    Dim SS = Microsoft.VisualBasic.Left(檔案名稱1_tb.Text, jj)
                    檔案名稱1_tb.Text = SS
                End If
            Else
                Dim SS = Microsoft.VisualBasic.Right(檔案名稱_tb.Text, i1)
                檔案名稱1_tb.Text = SS
                檔案名稱_tb.Text = SS
                i = 9999
            End If
        Next


    End Sub

    ''' <summary>
    ''' Each dropped path is appended on its own line to whatever 檔案名稱_tb already holds.
    ''' </summary>
    Private Sub TextBox4_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        Dim filelist As Array
        filelist = e.Data.GetData(DataFormats.FileDrop)
        Dim singleFile As String
        For Each singleFile In filelist
            檔案名稱_tb.AppendText(singleFile & Environment.NewLine)
        Next
    End Sub
    ''' <summary>
    ''' TT holds the category text used to build the download's default file name.
    ''' </summary>
    Dim TT As String
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 圖片修改存檔_bt.Click

        conn.Close()
        ConnOpen()

        ' Nothing further happens unless 修改前確認_ch is ticked.
        If 修改前確認_ch.Checked = False Then
            Exit Sub
        End If

        Dim AA As String = ""
        ' The extension is read from the reversed name: characters are collected until a dot
        ' appears within the first ten, then reversed back. For a.jpg, AA grows g, gp, gpj, the
        ' dot at position 4 stops the loop, and AA becomes jpg. With no dot in that range AA keeps
        ' ten reversed characters and goes to the Else branch.
        Dim FILE1 As String = StrReverse(檔案名稱_tb.Text)

        For i = 1 To 10
            If i = 1 Then
                AA = Microsoft.VisualBasic.Left(FILE1, i)
            Else
                If Microsoft.VisualBasic.Mid(FILE1, i, 1) = "." Then
                    AA = StrReverse(AA)
                    Exit For
                Else
                    AA = AA & Microsoft.VisualBasic.Mid(FILE1, i, 1)
                End If
            End If
        Next

        ' Only all-lower or all-upper forms of these extensions match, so Jpg, for instance, goes
        ' to the Else branch.
        If AA = "PNG" Or AA = "png" Or AA = "GIF" Or AA = "gif" Or AA = "BMP" Or AA = "bmp" Or AA = "JPG" Or AA = "jpg" Or AA = "JPEG" Or AA = "jpeg" Then

            SQL_圖片管理.SQL_更改鞋型圖片資料庫()
            conn.Close()
            MsgBox("修改完成")

            ' After the SQL_圖片管理 call, the same-named file under Target1 is removed over FTP with
            ' DELE. A WebException shows its message and leaves the name fields filled.
            Dim request3 As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            Dim Credentials3 As NetworkCredential = New NetworkCredential(FTP帳號, FTP密碼)
            request3.Credentials = Credentials3
            request3.Method = "DELE"
            request3.UseBinary = True
            Dim response3 As FtpWebResponse
            Try
                response3 = request3.GetResponse
            Catch ex As WebException
                MsgBox(ex.Message)
                Exit Sub
            End Try
            response3.Close()
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
            圖片編號_tb.Text = ""

        Else

            ' Unmatched extensions skip the database call, but the FTP file is still deleted, and
            ' the message asks for a common image format.
            Dim request3 As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            Dim Credentials3 As NetworkCredential = New NetworkCredential(FTP帳號, FTP密碼)
            request3.Credentials = Credentials3
            request3.Method = "DELE"
            request3.UseBinary = True
            Dim response3 As FtpWebResponse
            Try
                response3 = request3.GetResponse
            Catch ex As WebException
                MsgBox(ex.Message)
                Exit Sub
            End Try
            response3.Close()

            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
            圖片編號_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If

    End Sub

End Class
