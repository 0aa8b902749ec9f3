' Maintains personnel records for users. Two grids list users without a record and current staff,
' loaded through the SQL_人事系統管理 routines and the shared da, dr and conn objects. Clicking a row
' fills the edit boxes; for staff it also fills the dates, the days employed and the stored photo.
' Dragging a file onto 檔案名稱_tb keeps only its name, and the create and modify buttons check its
' extension, write the record, then delete that file under Target1 on the FTP server. Resignation
' takes two steps: 人員離職_bt shows GroupBox1, and 日期確定_bt saves the date and reloads both grids.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net

Public Class 人員入職資料表
    Public Property Credentials As ICredentials
    ''' <summary>
    ''' Each grid has its own DataSet, held for the life of the form and cleared before every refill
    ''' so rows do not pile up across reloads.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet

    Private Sub Set_使用者清單()

        未建檔_dgv.DataSource = Nothing
        ' The grid is unbound before the DataSet is cleared, so the grid never shows a
        ' half-emptied table.
        ds.Clear()
        未建檔_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未建檔_dgv.ColumnHeadersHeight = 25
        未建檔_dgv.AllowUserToAddRows = False

        ' The query routine must run before da.Fill, because the shared adapter is filled right
        ' after it and the connection is closed here.
        SQL_人事系統管理.SQL_未入職人員()
        da.Fill(ds)
        未建檔_dgv.DataSource = ds.Tables(0)
        conn.Close()

        未建檔_dgv.Columns(0).Visible = False
        未建檔_dgv.Columns(1).FillWeight = 150
        未建檔_dgv.Columns(2).Visible = False
        未建檔_dgv.Columns(3).Visible = False
    End Sub

    Private Sub Set_人員清單()

        在職人員_dgv.DataSource = Nothing
        ' Columns 0 to 4 of this table are read by position in the staff row-click handler: id,
        ' login name, name, join date, leave date.
        ds1.Clear()
        在職人員_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        在職人員_dgv.ColumnHeadersHeight = 25
        在職人員_dgv.AllowUserToAddRows = False

        SQL_人事系統管理.SQL_在職人員()
        da.Fill(ds1)
        在職人員_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        在職人員_dgv.Columns(0).Visible = False
        在職人員_dgv.Columns(1).FillWeight = 150
        在職人員_dgv.Columns(2).Visible = False
        在職人員_dgv.Columns(3).Visible = False
        在職人員_dgv.Columns(4).Visible = False
    End Sub

    Private Sub 讀取圖片()
        SQL_人事系統管理.SQL_讀取圖片()
        ' Each row read replaces the picture, so when several rows come back the last one is
        ' shown.
        Do While dr.Read
            Dim bytBLOBData() As Byte = New Byte() {}
            bytBLOBData = dr("人事表圖片")
            ' The stream is left open because Image.FromStream needs its source stream for as long
            ' as the image is in use.
            Dim stmBLOBData As New MemoryStream(bytBLOBData)
            相片框_pic.Image = Image.FromStream(stmBLOBData)
        Loop
        conn.Close()
        相片框_pic.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub 人員入職資料表_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MdiParent = My.Forms.JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        Set_使用者清單()
        Set_人員清單()

        員工編號_tb.Enabled = False
        登入姓名_tb.Enabled = False
        TextBox7.Visible = False
        GroupBox1.Visible = False
        ' Target1 is the FTP folder URL shown in WebBrowser1, and the create and modify handlers
        ' append a file name to it to delete that file.
        Target1 = Target & AA(14) & "/"
        WebBrowser1.Url = New Uri(Target1)
        ' A folder is picked at startup so WebBrowser2 can show local files to drag onto 檔案名稱_tb.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
        未建檔_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        在職人員_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未建檔_dgv.CellClick
        ' RowIndex -1 is the header row, which holds no record.
        If e.RowIndex = -1 Then Exit Sub
        登入姓名_tb.Text = 未建檔_dgv.Item(1, e.RowIndex).Value.ToString()
        員工編號_tb.Text = ""
        姓名_tb.Text = ""
        相片框_pic.Image = Nothing
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 在職人員_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        員工編號_tb.Text = 在職人員_dgv.Item(0, e.RowIndex).Value.ToString()
        登入姓名_tb.Text = 在職人員_dgv.Item(1, e.RowIndex).Value.ToString()
        姓名_tb.Text = 在職人員_dgv.Item(2, e.RowIndex).Value.ToString()
        ' An empty join date leaves the picker at its previous value, so the day count below is
        ' then based on that older date.
        If 在職人員_dgv.Item(3, e.RowIndex).Value.ToString() <> "" Then 入職日期_dtp.Value = CDate(在職人員_dgv.Item(3, e.RowIndex).Value.ToString())
        離職日期_dtp.Text = 在職人員_dgv.Item(4, e.RowIndex).Value.ToString()

        Dim 在職天數 As Integer
        在職天數 = DateDiff("d", 入職日期_dtp.Value, Today)
        在職天數_tb.Text = 在職天數
        讀取圖片()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub TextBox4_DragEnter(ByVal sender As Object,
        ByVal e As System.Windows.Forms.DragEventArgs) Handles 檔案名稱_tb.DragEnter
        ' Only file drops are handled; other drag data leaves the text box as it was.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                Dim aryFiles() As String = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                檔案名稱_tb.Text = aryFiles(aryFiles.Length - 1).Replace("/", "\")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        ' The loop below cuts the directory off the path. TextBox7 loses one character from its
        ' end each pass while counts tracks how many were removed. When a backslash is reached,
        ' the last counts characters are the file name. For example, "C:\a\b.png" takes five
        ' passes and leaves "b.png".
        Dim counts As Integer = 0
        TextBox7.Text = 檔案名稱_tb.Text

        If 檔案名稱_tb.Text = "" Then
            Exit Sub
        End If

        Dim blngSignal As Integer = 0
        Do
            Dim lenLen As Integer

            lenLen = Len(TextBox7.Text)
            If Microsoft.VisualBasic.Right(TextBox7.Text, 1) = "\" Then

                TextBox7.Text = Microsoft.VisualBasic.Right(檔案名稱_tb.Text, counts)

                檔案名稱_tb.Text = TextBox7.Text
                ' Setting 9999 and then adding one below pushes the counter past the loop limit,
                ' ending the loop.
                blngSignal = 9999

            Else
                lenLen = lenLen - 1
                counts = counts + 1
                ' A path with no backslash is trimmed down to nothing, and both boxes are cleared.
                If lenLen = 0 Then
                    TextBox7.Text = ""
                    檔案名稱_tb.Text = ""
                    blngSignal = 9999
                Else
                    TextBox7.Text = Microsoft.VisualBasic.Left(TextBox7.Text, lenLen)
                End If
            End If
            blngSignal = blngSignal + 1

        Loop Until blngSignal > 9999

    End Sub

    Private Sub TextBox4_DragDrop(ByVal sender As Object,
        ByVal e As System.Windows.Forms.DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' Each dropped path is appended on its own line after the text already in the box.
        Dim fileList As Array = e.Data.GetData(DataFormats.FileDrop)

        For Each File As String In fileList
            檔案名稱_tb.AppendText(File & System.Environment.NewLine)
        Next File
    End Sub

    Private Sub Set_日期格式轉換()
        ' Both dates are turned into yyyy/MM/dd strings in DTP and DTP1 for the SQL routines, so
        ' this must run before an insert or a resignation update.
        DTP = Format(入職日期_dtp.Value, "yyyy/MM/dd")
        DTP1 = Format(DateTimePicker2.Value, "yyyy/MM/dd")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 人事資料建檔_bt.Click
        Dim temp As String = ""
        Dim temp1 As String = ""
        If 檔案名稱_tb.Text = "" Or 登入姓名_tb.Text = "" Or 姓名_tb.Text = "" Then
            MsgBox("請確定人事資料表的圖片檔已準備完成，並且有選擇未建檔的人事清單資料、人員中文姓名有填寫等")
            Exit Sub
        End If

        ' A filled id means a current staff row was chosen, and a new record is only made for an
        ' unregistered user.
        If 員工編號_tb.Text <> "" Then
            MsgBox("該員工編號已經建檔完畢，請確認資料是否正確")
            Exit Sub
        End If

        ' The extension is read from the reversed name. Characters are gathered until a dot at
        ' positions 2 to 10, then put back in order. For example, "photo.jpeg" reverses to
        ' "gepj.otohp", and the dot at position 5 yields "jpeg". With no dot in range, the text is
        ' not an accepted extension.
        temp = StrReverse(檔案名稱_tb.Text)

        For i = 1 To 10
            If i = 1 Then

                temp1 = Microsoft.VisualBasic.Left(temp, i)

            ElseIf Microsoft.VisualBasic.Mid(temp, i, 1) = "." Then
                temp1 = StrReverse(temp1)
                Exit For
            Else
                temp1 = temp1 & Microsoft.VisualBasic.Mid(temp, i, 1)
            End If
        Next

        ' The extension is lower-cased first, so any spelling such as "Jpg" or "JPg" counts as
        ' an image.
        temp1 = temp1.ToLowerInvariant()
        If temp1 = "PNG" Or temp1 = "png" Or temp1 = "GIF" Or temp1 = "gif" Or temp1 = "BMP" Or temp1 = "bmp" Or temp1 = "JPG" Or temp1 = "jpg" Or temp1 = "JPEG" Or temp1 = "jpeg" Then

        SQL_人事系統管理.SQL_查最後一筆員工編號()

        ' The latest existing id is read; with no rows the base EN00000000 is used, so the first
        ' id issued is EN00000001.
        If dr.Read Then
            員工編號_tb.Text = dr("員工編號").ToString
        Else
            員工編號_tb.Text = "EN00000000"
        End If
        conn.Close()

            ' The last eight digits plus one are padded back to eight digits after "EN";
            ' EN00000042 becomes EN00000043.
            Dim temp2 As Integer = (Double.Parse(Microsoft.VisualBasic.Right(員工編號_tb.Text, 8)) + 1)

            If temp2 < 10 Then
                員工編號_tb.Text = "EN0000000" & temp2
            ElseIf temp2 > 9 And temp2 < 100 Then
                員工編號_tb.Text = "EN000000" & temp2
            ElseIf temp2 > 99 And temp2 < 1000 Then
                員工編號_tb.Text = "EN00000" & temp2
            ElseIf temp2 > 999 And temp2 < 10000 Then
                員工編號_tb.Text = "EN0000" & temp2
            ElseIf temp2 > 9999 And temp2 < 100000 Then
                員工編號_tb.Text = "EN000" & temp2
            ElseIf temp2 > 99999 And temp2 < 1000000 Then
                員工編號_tb.Text = "EN00" & temp2
            ElseIf temp2 > 999999 And temp2 < 10000000 Then
                員工編號_tb.Text = "EN0" & temp2
            ElseIf temp2 > 9999999 Then
                員工編號_tb.Text = "EN" & temp2
            End If

            Set_日期格式轉換()

        ' The insert and the permission update each run with their connection closed after, and
        ' then both grids and the photo are reloaded.
        SQL_人事系統管理.SQL_新增人事資料表()
        conn.Close()
        dr.Close()
        MsgBox("新增完成")
        SQL_人事系統管理.SQL_更改使用者權限管理表()
        conn.Close()
        dr.Close()
        Set_使用者清單()
        Set_人員清單()

        讀取圖片()

        ' Once the record is saved, the dropped file of the same name is deleted from the FTP
        ' folder. If the delete fails, a message is shown and the saved record is kept.
        Dim h As System.Net.FtpWebRequest = Net.WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
        ''FTP對象文件名稱
        Dim NC2 As New Net.NetworkCredential(FTP帳號, FTP密碼)
        ''密碼
        h.Credentials = NC2
        h.Method = "DELE"
        h.UseBinary = True
        Try
            Dim Res As System.Net.FtpWebResponse = h.GetResponse
            ''使用NetworkCredential進入ftp伺服器
            Res.Close()
        Catch ex As WebException
            MsgBox(ex.Message)
        End Try
        WebBrowser1.Refresh()
        檔案名稱_tb.Text = ""
        Else

            ' A rejected file is also deleted from the FTP folder, so the user must upload it
            ' again as an image.
            Dim h As System.Net.FtpWebRequest = Net.WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            ''FTP對象文件名稱
            Dim NC2 As New Net.NetworkCredential(FTP帳號, FTP密碼)
            ''密碼
            h.Credentials = NC2
            h.Method = "DELE"
            h.UseBinary = True
            Try
                Dim Res As System.Net.FtpWebResponse = h.GetResponse
                ''使用NetworkCredential進入ftp伺服器
                Res.Close()
            Catch ex As WebException
                MsgBox(ex.Message)
            End Try
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If

    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 人事資料圖片修改存檔_bt.Click

        ' Modifying needs an id, so only a current staff row chosen in 在職人員_dgv passes this check.
        If 員工編號_tb.Text = "" Or 檔案名稱_tb.Text = "" Or 登入姓名_tb.Text = "" Or 姓名_tb.Text = "" Then
            MsgBox("請確定人事資料表的圖片檔已準備完成，並且所有人事清單資料、人員中文姓名等資料正確")
            Exit Sub
        End If

        Dim temp As String = ""
        Dim temp1 As String = ""

        temp = StrReverse(檔案名稱_tb.Text)

        For i = 1 To 10
            If i = 1 Then

                temp1 = Microsoft.VisualBasic.Left(temp, i)

            ElseIf Microsoft.VisualBasic.Mid(temp, i, 1) = "." Then
                temp1 = StrReverse(temp1)
                Exit For
            Else
                temp1 = temp1 & Microsoft.VisualBasic.Mid(temp, i, 1)
            End If
        Next

        ' Extension extraction and the image check work as in the create handler.
        temp1 = temp1.ToLowerInvariant()
        If temp1 = "PNG" Or temp1 = "png" Or temp1 = "GIF" Or temp1 = "gif" Or temp1 = "BMP" Or temp1 = "bmp" Or temp1 = "JPG" Or temp1 = "jpg" Or temp1 = "JPEG" Or temp1 = "jpeg" Then

            SQL_人事系統管理.SQL_修改人事資料表()
            conn.Close()
            dr.Close()
            MsgBox("修改完成")

            讀取圖片()

            Dim h As System.Net.FtpWebRequest = Net.WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            ''FTP對象文件名稱
            Dim NC2 As New Net.NetworkCredential(FTP帳號, FTP密碼)
            ''密碼
            h.Credentials = NC2
            h.Method = "DELE"
            h.UseBinary = True
            Try
                Dim Res As System.Net.FtpWebResponse = h.GetResponse
                ''使用NetworkCredential進入ftp伺服器
                Res.Close()
            Catch ex As WebException
                MsgBox(ex.Message)
            End Try
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
        Else

            Dim h As System.Net.FtpWebRequest = Net.WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            ''FTP對象文件名稱
            Dim NC2 As New Net.NetworkCredential(FTP帳號, FTP密碼)
            ''密碼
            h.Credentials = NC2
            h.Method = "DELE"
            h.UseBinary = True
            Try
                Dim Res As System.Net.FtpWebResponse = h.GetResponse
                ''使用NetworkCredential進入ftp伺服器
                Res.Close()
            Catch ex As WebException
                MsgBox(ex.Message)
            End Try
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 人員離職_bt.Click
        If 員工編號_tb.Text = "" Or 登入姓名_tb.Text = "" Or 姓名_tb.Text = "" Then
            MsgBox("請確定選中離職人員的人事資料表")
            Exit Sub
        End If
        ' The resignation date is entered in GroupBox1, and saving it is left to 日期確定_bt.
        GroupBox1.Visible = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 日期確定_bt.Click
        Set_日期格式轉換()
        ' Both date strings are refreshed first, then the update runs and both grids are reloaded
        ' to show the new status.
        SQL_人事系統管理.SQL_修改人事資料表1()
        conn.Close()
        GroupBox1.Visible = False
        Set_使用者清單()
        Set_人員清單()
    End Sub

End Class
