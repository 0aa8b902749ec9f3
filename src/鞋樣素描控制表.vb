' Keeps shoe-pattern sketch records: four grids list lasts, molds, styles and sketches, and
' clicking a row copies its keys into disabled text boxes from which new or edited records are
' built. Every database step calls a routine of SQL_製鞋系統管理, then reads the shared da or dr and
' closes the shared conn, so each call must be followed by its read and Close in that order. An
' image file dropped on 檔案名稱_tb is cut down to its bare file name. Saving checks the extension,
' runs the insert or image update, then deletes that file name under Target1 over FTP. The buttons
' track whether the form is idle, adding or editing.
Imports System.Net
Imports System.IO
Imports System.Data.OleDb

Public Class 鞋樣素描控制表

    Public Property Credentials As ICredentials
    ''' <summary>
    ''' Each grid has its own DataSet, so clearing and refilling one list leaves the other three
    ''' bound tables untouched.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet

    ''' <summary>
    ''' Reloads the 楦頭 list; 查詢_bt calls it with PA holding a typed value, Load calls it with PA as
    ''' it stands.
    ''' </summary>
    Private Sub Set_楦頭規格表清單()
        清單1_dgv.DataSource = Nothing

        ' The grid is unbound before the clear so it does not redraw a table being emptied.
        ds.Clear()

        清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        清單1_dgv.ColumnHeadersHeight = 25

        清單1_dgv.AllowUserToAddRows = False

        ' Prepares the shared data adapter that the next line fills from; conn is closed only
        ' after the fill.
        SQL_製鞋系統管理.SQL_楦頭規格控制表()

        da.Fill(ds)

        清單1_dgv.DataSource = ds.Tables(0)

        conn.Close()

        清單1_dgv.Columns(0).Width = 142
        清單1_dgv.Columns(1).Width = 142

    End Sub

    ''' <summary>
    ''' Filled only from the 楦頭 grid click, never at Load, so this list stays empty until a last is
    ''' picked.
    ''' </summary>
    Private Sub Set_模具開發表清單()
        清單2_dgv.DataSource = Nothing

        ds1.Clear()

        清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        清單2_dgv.ColumnHeadersHeight = 25

        清單2_dgv.AllowUserToAddRows = False

        SQL_製鞋系統管理.SQL_模具開發表清單()

        da.Fill(ds1)

        清單2_dgv.DataSource = ds1.Tables(0)

        conn.Close()

        清單2_dgv.Columns(0).Width = 120
        清單2_dgv.Columns(1).Width = 120
        清單2_dgv.Columns(2).Width = 120

    End Sub

    ''' <summary>
    ''' Reloaded both when a last is clicked and when the brand combo changes.
    ''' </summary>
    Private Sub Set_型體表清單()
        清單3_dgv.DataSource = Nothing

        ds2.Clear()

        清單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        清單3_dgv.ColumnHeadersHeight = 25

        清單3_dgv.AllowUserToAddRows = False

        SQL_製鞋系統管理.SQL_型體表清單()

        da.Fill(ds2)

        清單3_dgv.DataSource = ds2.Tables(0)

        conn.Close()

        清單3_dgv.Columns(0).Width = 120
        清單3_dgv.Columns(1).Width = 240

    End Sub

    ''' <summary>
    ''' Widths are set by column index, so the sketch query must return at least six columns in the
    ''' expected order.
    ''' </summary>
    Private Sub Set_鞋樣素描清單()
        清單4_dgv.DataSource = Nothing

        ds3.Clear()

        清單4_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing

        清單4_dgv.ColumnHeadersHeight = 25

        清單4_dgv.AllowUserToAddRows = False

        SQL_製鞋系統管理.SQL_鞋樣素描圖控制表()

        da.Fill(ds3)

        清單4_dgv.DataSource = ds3.Tables(0)

        conn.Close()

        清單4_dgv.Columns(0).Width = 339
        清單4_dgv.Columns(1).Width = 120
        清單4_dgv.Columns(3).Width = 120
        清單4_dgv.Columns(4).Width = 120
        清單4_dgv.Columns(5).Width = 340
        清單4_dgv.Columns(2).Width = 120

    End Sub

    ''' <summary>
    ''' Rebuilds the brand combo from the shared reader, one item per row's 客戶簡稱; Items.Clear runs
    ''' first so repeated calls do not pile up duplicates.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()


        SQL_製鞋系統管理.SQL_下拉表單1()

        品牌_cb.Items.Clear()
        Do While dr.Read = True
            品牌_cb.Items.Add(dr.Item("客戶簡稱"))
        Loop
        conn.Close()

    End Sub

    ''' <summary>
    ''' Only the 楦頭 list, the brand combo and the sketch list load here; the mold and style grids
    ''' fill later from row clicks.
    ''' </summary>
    Private Sub 鞋樣素描控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        Set_楦頭規格表清單()
        ComboBox1下拉表單資料載入()
        Set_鞋樣素描清單()

        模具編號_tb.Enabled = False
        TextBox7.Visible = False

        鞋樣素描圖編號_tb.Enabled = False
        楦頭編號_tb.Enabled = False
        型體編號_tb.Enabled = False
        型體名稱_tb.Enabled = False
        儲存新增_bt.Enabled = False
        儲存修改_bt.Enabled = False
        新增_bt.Enabled = True
        修改_bt.Enabled = True

        ' Target1 ends with "/" so a bare file name can be appended to form the FTP URI used for
        ' deletes later.
        Target1 = Target & AA(13) & "/"
        WebBrowser1.Url = New Uri(Target1)

        ' The local folder dialog opens at startup; cancelling it leaves WebBrowser2 unnavigated
        ' until 讀取料夾路徑_bt is used.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_dgv.CellClick

        ' A row index of -1 is a column-header click, which has no data row to read.
        If e.RowIndex = -1 Then Exit Sub

        楦頭編號_tb.Text = CStr(清單1_dgv.Rows(e.RowIndex).Cells("楦頭編號").Value)
        ' Both dependent lists reload after the text box is set.
        Set_模具開發表清單()
        Set_型體表清單()

    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單2_dgv.CellClick

        If e.RowIndex = -1 Then Exit Sub

        模具編號_tb.Text = CStr(清單2_dgv.Rows(e.RowIndex).Cells("模具編號").Value)

    End Sub

    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單3_dgv.CellClick

        If e.RowIndex = -1 Then Exit Sub

        型體編號_tb.Text = CStr(清單3_dgv.Rows(e.RowIndex).Cells("型體號碼").Value)
        型體名稱_tb.Text = CStr(清單3_dgv.Rows(e.RowIndex).Cells("型體名稱").Value)

    End Sub

    ''' <summary>
    ''' Loads every key of the chosen sketch into the edit fields, then fetches its stored image.
    ''' </summary>
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單4_dgv.CellClick

        If e.RowIndex = -1 Then Exit Sub

        鞋樣素描圖編號_tb.Text = CStr(清單4_dgv.Rows(e.RowIndex).Cells("鞋樣素描圖編號").Value)
        楦頭編號_tb.Text = CStr(清單4_dgv.Rows(e.RowIndex).Cells("楦頭編號").Value)
        模具編號_tb.Text = CStr(清單4_dgv.Rows(e.RowIndex).Cells("模具編號").Value)
        型體編號_tb.Text = CStr(清單4_dgv.Rows(e.RowIndex).Cells("型體編號").Value)
        型體名稱_tb.Text = CStr(清單4_dgv.Rows(e.RowIndex).Cells("型體名稱").Value)
        品牌_cb.Text = CStr(清單4_dgv.Rows(e.RowIndex).Cells("品牌").Value)

        圖片導入()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click

        ' PA holds the typed value only for the one reload; it is reset to an empty string right
        ' after.
        PA = InputBox("請輸入要查詢的楦頭編號")
        Set_楦頭規格表清單()
        PA = ""

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 品牌_cb.SelectedIndexChanged
        Set_型體表清單()
    End Sub

    ''' <summary>
    ''' Enters add mode: clears the fields and the image, then proposes the next sketch number.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        品牌_cb.Enabled = True
        儲存新增_bt.Enabled = True
        儲存修改_bt.Enabled = False
        新增_bt.Enabled = False
        修改_bt.Enabled = False

        ComboBox1下拉表單資料載入()

        鞋樣素描圖編號_tb.Text = ""
        模具編號_tb.Text = ""
        楦頭編號_tb.Text = ""
        型體編號_tb.Text = ""
        型體名稱_tb.Text = ""
        PictureBox1.Image = Nothing

        SQL_製鞋系統管理.SQL_最後一筆鞋樣素描圖編號()
        ' With no earlier record the base is SS00000000, giving SS00000001.
        If dr.Read = True Then
            鞋樣素描圖編號_tb.Text = dr.Item("鞋樣素描圖編號").ToString
        Else
            鞋樣素描圖編號_tb.Text = "SS00000000"
        End If
        conn.Close()

        ' The last eight characters are parsed as a number and increased by one, then the branches
        ' below pad it to eight digits after SS. Example: SS00000041 gives 41+1=42, which falls in
        ' the 10–99 branch and becomes SS00000042.
        Dim A As Integer = CInt(Double.Parse(Microsoft.VisualBasic.Strings.Right(鞋樣素描圖編號_tb.Text, 8)) + 1)
        If A < 10 Then
            鞋樣素描圖編號_tb.Text = "SS0000000" & CStr(A)
        ElseIf A > 9 And A < 100 Then
            鞋樣素描圖編號_tb.Text = "SS000000" & CStr(A)
        ElseIf A > 99 And A < 1000 Then
            鞋樣素描圖編號_tb.Text = "SS00000" & CStr(A)
        ElseIf A > 999 And A < 10000 Then
            鞋樣素描圖編號_tb.Text = "SS0000" & CStr(A)
        ElseIf A > 9999 And A < 100000 Then
            鞋樣素描圖編號_tb.Text = "SS000" & CStr(A)
        ElseIf A > 99999 And A < 1000000 Then
            鞋樣素描圖編號_tb.Text = "SS00" & CStr(A)
        ElseIf A > 999999 And A < 10000000 Then
            鞋樣素描圖編號_tb.Text = "SS0" & CStr(A)
        ElseIf A > 9999999 Then
            鞋樣素描圖編號_tb.Text = "SS" & CStr(A)
        End If
    End Sub

    ''' <summary>
    ''' Shows the image for the current sketch; if several rows come back, each replaces the
    ''' previous one, so the last row is the one shown.
    ''' </summary>
    Private Sub 圖片導入()

        Dim byData() As Byte
        SQL_製鞋系統管理.SQL_鞋樣素描圖控制表1()
        ' The displayed image is detached before Dispose so the PictureBox never holds a disposed
        ' image.
        Dim previousImage As System.Drawing.Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        If previousImage IsNot Nothing Then previousImage.Dispose()

        Do While dr.Read = True
            ReDim byData(-1)
            byData = CType(dr.Item("圖片"), Byte())
            Dim ms As System.IO.MemoryStream
            ' The stream is not disposed because Image.FromStream needs its stream open for as
            ' long as the image is used.
            ms = New System.IO.MemoryStream(byData)
            Dim oldImage As System.Drawing.Image = PictureBox1.Image
            PictureBox1.Image = System.Drawing.Image.FromStream(ms)
            If oldImage IsNot Nothing Then oldImage.Dispose()

        Loop
        conn.Close()
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    ''' <summary>
    ''' Saves a new sketch: checks the required fields, rejects an existing number, then accepts the
    ''' file only if its extension is a listed image type.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 儲存新增_bt.Click

        If 品牌_cb.Text = "" Or 模具編號_tb.Text = "" Or 鞋樣素描圖編號_tb.Text = "" Or 楦頭編號_tb.Text = "" Or 型體編號_tb.Text = "" Or 檔案名稱_tb.Text = "" Then

            MsgBox("資料不齊全，請注意每個資料欄位與圖片是否有準備好。")

        Else

            ' A row back from this lookup means the number is already taken; conn is closed before
            ' leaving so the next query can reopen it.
            SQL_製鞋系統管理.SQL_查詢鞋樣素描圖編號()
            If dr.Read = True Then
                conn.Close()
                MsgBox("資料重複，無法新增。")
                Exit Sub
            End If

            Dim filename As String = ""
            ' The extension is found by reading the reversed name up to its first dot. Example:
            ' shoe.jpg reversed is gpj.eohs; g, p, j are gathered, the dot at position 4 stops the
            ' loop, and reversing gives jpg. With no dot in the first ten characters the gathered
            ' text stays reversed and matches nothing below.
            Dim A As String = StrReverse(檔案名稱_tb.Text)

            For B = 1 To 10 Step 1
                If B = 1 Then
                    filename = Microsoft.VisualBasic.Strings.Left(A, B)
                Else
                    If Mid(A, B, 1) = "." Then
                        filename = StrReverse(filename)
                        Exit For
                    Else
                        filename = filename & Mid(A, B, 1)
                    End If
                End If
            Next

            ' Only all-lowercase or all-uppercase forms match, so a name like a.Jpg goes to the
            ' delete branch.
            If filename = "PNG" Or filename = "png" Or filename = "GIF" Or filename = "gif" Or filename = "BMP" Or filename = "bmp" Or filename = "JPG" Or filename = "jpg" Or filename = "JPEG" Or filename = "jpeg" Then

                ' If this lookup returns a row, the number is rebuilt from the latest stored one
                ' with the same padding as 新增_bt before inserting; otherwise the number already in
                ' the box is used.
                SQL_製鞋系統管理.SQL_查詢鞋樣素描圖編號1()
                If dr.Read = True Then
                    conn.Close()

                    SQL_製鞋系統管理.SQL_查詢最後一筆鞋樣素描圖編號()
                    If dr.Read = True Then
                        鞋樣素描圖編號_tb.Text = dr.Item("鞋樣素描圖編號").ToString
                    Else
                        鞋樣素描圖編號_tb.Text = "SS00000000"
                    End If
                    conn.Close()

                    Dim AA As Integer = CInt(Double.Parse(Microsoft.VisualBasic.Strings.Right(鞋樣素描圖編號_tb.Text, 8)) + 1)

                    If AA < 10 Then
                        鞋樣素描圖編號_tb.Text = "SS0000000" & CStr(AA)
                    ElseIf AA > 9 And AA < 100 Then
                        鞋樣素描圖編號_tb.Text = "SS000000" & CStr(AA)
                    ElseIf AA > 99 And AA < 1000 Then
                        鞋樣素描圖編號_tb.Text = "SS00000" & CStr(AA)
                    ElseIf AA > 999 And AA < 10000 Then
                        鞋樣素描圖編號_tb.Text = "SS0000" & CStr(AA)
                    ElseIf AA > 9999 And AA < 100000 Then
                        鞋樣素描圖編號_tb.Text = "SS000" & CStr(AA)
                    ElseIf AA > 99999 And AA < 1000000 Then
                        鞋樣素描圖編號_tb.Text = "SS00" & CStr(AA)
                    ElseIf AA > 999999 And AA < 10000000 Then
                        鞋樣素描圖編號_tb.Text = "SS0" & CStr(AA)
                    ElseIf AA > 9999999 Then
                        鞋樣素描圖編號_tb.Text = "SS" & CStr(AA)
                    End If

                    SQL_製鞋系統管理.SQL_新增鞋樣素描圖控制表()
                    conn.Close()
                Else
                    SQL_製鞋系統管理.SQL_新增鞋樣素描圖控制表()
                    conn.Close()
                End If

                圖片導入()
                Set_鞋樣素描清單()
                MsgBox("新增完成")

                儲存新增_bt.Enabled = False
                儲存修改_bt.Enabled = False
                新增_bt.Enabled = True
                修改_bt.Enabled = True
                MsgBox("修改完成")

                ' After the record is saved, the file of that name is deleted from the FTP folder
                ' and the folder view refreshed; GetResponse throws if the delete fails, and
                ' nothing here catches it.
                Dim SourceURI1 As String = (Target1 & 檔案名稱_tb.Text)
                Dim Request1 As System.Net.FtpWebRequest = CType(WebRequest.Create(New Uri(SourceURI1)), System.Net.FtpWebRequest)
                Dim NetworkCredential1 As New System.Net.NetworkCredential(FTP帳號, FTP密碼)
                Request1.Credentials = NetworkCredential1

                Request1.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                Request1.UseBinary = True
                Dim Response1 As System.Net.FtpWebResponse = CType(Request1.GetResponse(), System.Net.FtpWebResponse)
                Response1.Close()
                WebBrowser1.Refresh()

                檔案名稱_tb.Text = ""

            Else

                ' A rejected file is still deleted from the FTP folder, so the user must upload a
                ' converted copy before trying again.
                Dim SourceURI1 As String = (Target1 & 檔案名稱_tb.Text)
                Dim Request1 As System.Net.FtpWebRequest = CType(WebRequest.Create(New Uri(SourceURI1)), System.Net.FtpWebRequest)
                Dim NetworkCredential1 As New System.Net.NetworkCredential(FTP帳號, FTP密碼)
                Request1.Credentials = NetworkCredential1

                Request1.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
                Request1.UseBinary = True
                Dim Response1 As System.Net.FtpWebResponse = CType(Request1.GetResponse(), System.Net.FtpWebResponse)
                Response1.Close()
                WebBrowser1.Refresh()

                檔案名稱_tb.Text = ""
                MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Only changes button states; the edited values are written by 儲存修改_bt.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click

        品牌_cb.Enabled = True

        新增_bt.Enabled = False
        修改_bt.Enabled = False

        儲存修改_bt.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes the current field values through the update routine, then reloads the sketch list and
    ''' returns to idle.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 儲存修改_bt.Click

        SQL_製鞋系統管理.SQL_修改鞋樣素描圖控制表()
        conn.Close()
        Set_鞋樣素描清單()
        MsgBox("修改完成")

        儲存新增_bt.Enabled = False
        儲存修改_bt.Enabled = False
        新增_bt.Enabled = True
        修改_bt.Enabled = True

    End Sub

    ''' <summary>
    ''' Keeps the last dropped path and cuts it to the text after its final backslash.
    ''' </summary>
    Private Sub TextBox5_DragEnter(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        Dim A As Integer
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                Dim str As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
                檔案名稱_tb.Text = str(str.Length - 1).Replace("/", "\")

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Return
            End Try
        End If

        ' A counts the characters trimmed from the end of TextBox7 until it ends in a backslash,
        ' and Right(…, A) then takes that many from the full path. Example: C:\img\a.png trims
        ' five characters, so A=5 and the result is a.png.
        A = 0
        TextBox7.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then
            Exit Sub
        Else
            For i = 0 To 9999 Step 1
                Dim B As Integer = Len(TextBox7.Text)
                If Microsoft.VisualBasic.Strings.Right(TextBox7.Text, 1) <> "\" Then
                    B = B - 1
                    A = A + 1
                    ' A path with no backslash trims to nothing, and both boxes are cleared.
                    If B = 0 Then
                        TextBox7.Text = ""
                        檔案名稱_tb.Text = ""
                        ' Setting i to 9999 makes this the loop's last pass, ending the scan once
                        ' a result is set.
                        i = 9999
                    Else
                        TextBox7.Text = Microsoft.VisualBasic.Strings.Left(TextBox7.Text, B)
                    End If
                Else
                    TextBox7.Text = Microsoft.VisualBasic.Strings.Right(檔案名稱_tb.Text, A)
                    檔案名稱_tb.Text = TextBox7.Text
                    i = 9999
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Appends each dropped path and a newline to whatever text the DragEnter handler left in the
    ''' box.
    ''' </summary>
    Private Sub TextBox5_DragDrop(sender As Object, e As DragEventArgs) Handles 檔案名稱_tb.DragDrop

        Dim aryFiles As Array = CType(e.Data.GetData(DataFormats.FileDrop), Array)
        For Each strFile As String In aryFiles
            檔案名稱_tb.AppendText(strFile & System.Environment.NewLine)
        Next

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the image of the selected sketch with the same extension test as the add path, then
    ''' deletes the file of that name from the FTP folder either way.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 圖片修改存檔_bt.Click

        If 鞋樣素描圖編號_tb.Text = "" Or 檔案名稱_tb.Text = "" Then
            MsgBox("請確定需要修改圖片的模具資料已選擇與圖片資料已準備完畢。")
            Exit Sub
        End If

        Dim filename As String = ""
        Dim A As String = StrReverse(檔案名稱_tb.Text)

        For B = 1 To 10 Step 1
            If B = 1 Then
                filename = Microsoft.VisualBasic.Strings.Left(A, B)
            Else
                If Mid(A, B, 1) = "." Then
                    filename = StrReverse(filename)
                    Exit For
                Else
                    filename = filename & Mid(A, B, 1)
                End If
            End If
        Next

        If filename = "PNG" Or filename = "png" Or filename = "GIF" Or filename = "gif" Or filename = "BMP" Or filename = "bmp" Or filename = "JPG" Or filename = "jpg" Or filename = "JPEG" Or filename = "jpeg" Then
            ' The new image is shown only after the update routine runs, and conn and dr are
            ' closed after the reload.
            SQL_製鞋系統管理.SQL_修改圖片存檔()

            圖片導入()
            conn.Close()
            dr.Close()
            MsgBox("修改完成")

            Dim SourceURI1 As String = (Target1 & 檔案名稱_tb.Text)
            Dim Request1 As System.Net.FtpWebRequest = CType(WebRequest.Create(New Uri(SourceURI1)), System.Net.FtpWebRequest)
            Dim NetworkCredential1 As New System.Net.NetworkCredential(FTP帳號, FTP密碼)
            Request1.Credentials = NetworkCredential1

            Request1.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
            Request1.UseBinary = True
            Dim Response1 As System.Net.FtpWebResponse = CType(Request1.GetResponse(), System.Net.FtpWebResponse)
            Response1.Close()
            WebBrowser1.Refresh()

        Else

            Dim SourceURI1 As String = (Target1 & 檔案名稱_tb.Text)
            Dim Request1 As System.Net.FtpWebRequest = CType(WebRequest.Create(New Uri(SourceURI1)), System.Net.FtpWebRequest)
            Dim NetworkCredential1 As New System.Net.NetworkCredential(FTP帳號, FTP密碼)
            Request1.Credentials = NetworkCredential1

            Request1.Method = System.Net.WebRequestMethods.Ftp.DeleteFile
            Request1.UseBinary = True
            Dim Response1 As System.Net.FtpWebResponse = CType(Request1.GetResponse(), System.Net.FtpWebResponse)
            Response1.Close()
            WebBrowser1.Refresh()

            檔案名稱_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")

        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 查詢1_bt.Click

        ' Same PA pattern as 查詢_bt, applied to the sketch list.
        PA = InputBox("請輸入要查詢的關鍵字")
        Set_鞋樣素描清單()
        PA = ""

    End Sub

End Class
