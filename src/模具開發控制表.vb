' Runs a Windows Forms screen for recording mold development entries: a grid lists saved entries,
' clicking a row copies its fields and stored picture into the edit controls, and the 新增 and 修改
' buttons switch from a read-only browsing state into an editing state that the two save buttons
' end. Data access goes through SQL_ calls followed by reads of dr or a fill by da, then
' conn.Close. Saving a new entry or a new picture requires an image file name dropped onto
' 檔案名稱_tb, and afterward that file is deleted from the FTP folder Target1, which Load builds, so
' Load must run before any save. Printing copies the shown fields and picture into a new Excel
' worksheet laid out by CC and BB.
Imports System.Net
Imports System.IO
Imports Microsoft.Office.Interop
Public Class 模具開發控制表
    Public Property Credentials As ICredentials
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    ''' <summary>
    ''' Hold the Excel objects of the most recent print; each click of 列印_bt replaces all three.
    ''' </summary>
    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
    ''' <summary>
    ''' Rebuilds the grid from scratch: the DataSource is detached and ds cleared first so repeated
    ''' calls (after search, insert or update) don't stack old rows under new ones. The column
    ''' layout that follows indexes columns 0 to 14, so the query result must have at least 15
    ''' columns or an ArgumentOutOfRangeException is thrown; only columns 0 and 4 stay visible, but
    ''' CellClick still reads the hidden ones by name.
    ''' </summary>
    Private Sub Set_楦頭規格表清單()
        清單_dgv.DataSource = Nothing
        ds.Clear()
        With 清單_dgv
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = 25
            .AllowUserToAddRows = False
        End With
        Call SQL_模具開發控制表清單()
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        清單_dgv.Columns(0).Width = 142
        清單_dgv.Columns(1).Visible = False
        清單_dgv.Columns(2).Visible = False
        清單_dgv.Columns(3).Visible = False
        清單_dgv.Columns(4).Width = 142
        清單_dgv.Columns(5).Visible = False
        清單_dgv.Columns(6).Visible = False
        清單_dgv.Columns(7).Visible = False
        清單_dgv.Columns(8).Visible = False
        清單_dgv.Columns(9).Visible = False
        清單_dgv.Columns(10).Visible = False
        清單_dgv.Columns(11).Visible = False
        清單_dgv.Columns(12).Visible = False
        清單_dgv.Columns(13).Visible = False
        清單_dgv.Columns(14).Visible = False
    End Sub
    ''' <summary>
    ''' Each loader follows the same pattern: run its SQL_下拉清單 call, clear the combo so a second
    ''' call (from Load, from 新增 or after a list dialog) doesn't duplicate entries, add one item per
    ''' row while dr.Read returns True, then close conn. Items are the raw field values, so an empty
    ''' result leaves the combo empty.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        Call SQL_下拉清單1()
        模具廠_cb.Items.Clear()
        While dr.Read
            模具廠_cb.Items.Add(dr("廠商"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox2下拉表單資料載入()
        Call SQL_下拉清單2()
        結構_cb.Items.Clear()
        While dr.Read
            結構_cb.Items.Add(dr("結構"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        Call SQL_下拉清單3()
        材質_cb.Items.Clear()
        While dr.Read
            材質_cb.Items.Add(dr("材質"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox4下拉表單資料載入()
        Call SQL_下拉清單4()
        楦頭編號_cb.Items.Clear()
        While dr.Read
            楦頭編號_cb.Items.Add(dr("楦頭編號"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' The brand combo is filled from the CUST field, while the grid and CellClick use the column
    ''' name 品牌.
    ''' </summary>
    Private Sub ComboBox5下拉表單資料載入()
        Call SQL_下拉清單5()
        品牌_cb.Items.Clear()
        While dr.Read
            品牌_cb.Items.Add(dr("CUST"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox6下拉表單資料載入()
        Call SQL_下拉清單6()
        大底廠_cb.Items.Clear()
        While dr.Read
            大底廠_cb.Items.Add(dr("廠商"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox7下拉表單資料載入()
        Call SQL_下拉清單7()
        季節_cb.Items.Clear()
        While dr.Read
            季節_cb.Items.Add(dr("SEASON"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Sets up the screen in browsing state: combos and the list are loaded, every input and both
    ''' save buttons are disabled, and only 新增 and 修改 are enabled, the state that CellClick checks
    ''' before it copies a row.
    ''' </summary>
    Private Sub 模具開發控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        '載入下拉表單資料庫
        Call ComboBox1下拉表單資料載入()
        Call ComboBox2下拉表單資料載入()
        Call ComboBox3下拉表單資料載入()
        Call ComboBox4下拉表單資料載入()
        Call ComboBox5下拉表單資料載入()
        Call ComboBox6下拉表單資料載入()
        Call ComboBox7下拉表單資料載入()
        '定義模具規格表清單
        Call Set_楦頭規格表清單()
        模具開發單編碼_tb.Enabled = False
        ' TextBox7 serves as scratch space for the drag-and-drop name parsing; TextBox8 and
        ' TextBox9 hold the 制表 and 制表日期 values of the clicked row so the print routine can write
        ' them out.
        TextBox7.Visible = False
        TextBox8.Visible = False
        TextBox9.Visible = False
        模具廠_cb.Enabled = False
        結構_cb.Enabled = False
        材質_cb.Enabled = False
        楦頭編號_cb.Enabled = False
        品牌_cb.Enabled = False
        大底廠_cb.Enabled = False
        季節_cb.Enabled = False
        模具編號_tb.Enabled = False
        參考漾鞋編號_tb.Enabled = False
        尺寸_tb.Enabled = False
        備註_tb.Enabled = False
        儲存新增_bt.Enabled = False
        儲存修改_bt.Enabled = False
        新增_bt.Enabled = True
        修改_bt.Enabled = True
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        ' Target1 joins Target, element 13 of AA and a trailing slash; the slash matters because
        ' the save handlers append a bare file name directly to Target1 when they build FTP delete
        ' requests.
        Target1 = Target & AA(13) & "/"
        WebBrowser1.Url = New Uri(Target1)
        ' Opening the form always asks for a local folder; on OK the second browser shows it, and
        ' cancelling just leaves that browser empty.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the picture with the 圖片 bytes of the rows from SQL_圖片導入; with several rows the last
    ''' one wins, and with none the box stays empty because it was cleared first.
    ''' </summary>
    Private Sub 圖片導入()
        Call SQL_圖片導入()
        PictureBox1.Image = Nothing
        Do While dr.Read
            Dim data As Byte() = New Byte() {}
            data = CType(dr("圖片"), Byte())
            ' The stream is not closed here because Image.FromStream needs its stream open for as
            ' long as the image is used.
            Dim mstream As New System.IO.MemoryStream(data)
            PictureBox1.Image = System.Drawing.Image.FromStream(mstream)
        Loop
        conn.Close()
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub
    ''' <summary>
    ''' Runs only while 新增 or 修改 is enabled, that is, in browsing state; in editing state both are
    ''' disabled, so clicking rows cannot overwrite what is being typed.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        If 新增_bt.Enabled = True Or 修改_bt.Enabled = True Then
            ' Clicking the column header gives RowIndex -1, which has no data row.
            If e.RowIndex = -1 Then Exit Sub
            模具開發單編碼_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("模具開發單號").Value
            模具廠_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("模具廠").Value
            結構_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("結構").Value
            材質_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("材質").Value
            楦頭編號_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("楦頭編號").Value
            模具編號_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("模具編號").Value
            參考漾鞋編號_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("參考原樣鞋編號").Value
            品牌_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("品牌").Value
            大底廠_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("大底廠").Value
            尺寸_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("尺寸").Value
            季節_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("季節").Value
            備註_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("備註").Value
            ' Kept in hidden text boxes only so 列印_bt can print the preparer and preparation date
            ' of the selected entry.
            TextBox8.Text = 清單_dgv.Rows(e.RowIndex).Cells("制表").Value
            TextBox9.Text = 清單_dgv.Rows(e.RowIndex).Cells("制表日期").Value
            CN_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("CN").Value
            ' The picture is fetched separately rather than from the grid, so each row click costs
            ' a second database round trip.
            Call 圖片導入()
        End If
    End Sub
    ''' <summary>
    ''' The typed keyword is placed in PA only for the duration of the reload and reset to an empty
    ''' string afterward; cancelling the InputBox gives an empty string.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字", "")
        Set_楦頭規格表清單()
        PA = ""
    End Sub
    ''' <summary>
    ''' Enters editing state for a new entry: combos are reloaded so entries added in other forms
    ''' appear, text fields and picture are cleared, and a provisional number is proposed from the
    ''' last stored one.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        模具廠_cb.Enabled = True
        結構_cb.Enabled = True
        材質_cb.Enabled = True
        楦頭編號_cb.Enabled = True
        品牌_cb.Enabled = True
        大底廠_cb.Enabled = True
        季節_cb.Enabled = True
        模具編號_tb.Enabled = True
        參考漾鞋編號_tb.Enabled = True
        尺寸_tb.Enabled = True
        備註_tb.Enabled = True
        儲存新增_bt.Enabled = True
        儲存修改_bt.Enabled = False
        新增_bt.Enabled = False
        修改_bt.Enabled = False
        '載入下拉表單資料庫
        Call ComboBox1下拉表單資料載入()
        Call ComboBox2下拉表單資料載入()
        Call ComboBox3下拉表單資料載入()
        Call ComboBox4下拉表單資料載入()
        Call ComboBox5下拉表單資料載入()
        Call ComboBox6下拉表單資料載入()
        Call ComboBox7下拉表單資料載入()
        模具編號_tb.Text = ""
        模具編號_tb.Text = ""
        參考漾鞋編號_tb.Text = ""
        尺寸_tb.Text = ""
        備註_tb.Text = ""
        ' Clearing the picture means a preview shown here after saving comes from the database and
        ' not from a leftover image.
        PictureBox1.Image = Nothing
        ' With no stored entry the start value MD00000000 is used, so the first number becomes
        ' MD00000001.
        Call SQL_最後一筆模具開發單號()
        If dr.Read() Then
            模具開發單編碼_tb.Text = dr("模具開發單號").ToString
        Else
            模具開發單編碼_tb.Text = "MD00000000"
        End If
        conn.Close()
        Dim NXTKeyN As Integer
        ' The last eight characters are parsed and incremented; for example MD00000123 gives 124,
        ' which falls in the 99 to 999 branch and becomes MD00000124. The branches pad to eight
        ' digits, and non-numeric text makes Double.Parse throw a FormatException.
        NXTKeyN = CInt(Double.Parse(Microsoft.VisualBasic.Right(模具開發單編碼_tb.Text, 8)) + 1)
        If NXTKeyN < 10 Then
            模具開發單編碼_tb.Text = "MD0000000" & NXTKeyN
        ElseIf 9 < NXTKeyN And NXTKeyN < 100 Then
            模具開發單編碼_tb.Text = "MD000000" & NXTKeyN
        ElseIf 99 < NXTKeyN And NXTKeyN < 1000 Then
            模具開發單編碼_tb.Text = "MD00000" & NXTKeyN
        ElseIf 999 < NXTKeyN And NXTKeyN < 10000 Then
            模具開發單編碼_tb.Text = "MD0000" & NXTKeyN
        ElseIf 9999 < NXTKeyN And NXTKeyN < 100000 Then
            模具開發單編碼_tb.Text = "MD000" & NXTKeyN
        ElseIf 99999 < NXTKeyN And NXTKeyN < 1000000 Then
            模具開發單編碼_tb.Text = "MD00" & NXTKeyN
        ElseIf 999999 < NXTKeyN And NXTKeyN < 10000000 Then
            模具開發單編碼_tb.Text = "MD0" & NXTKeyN
        ElseIf 9999999 < NXTKeyN Then
            模具開發單編碼_tb.Text = "MD" & NXTKeyN
        End If
    End Sub
    ''' <summary>
    ''' Stores today's date as text in four-digit-year/month/day form in DTP; it runs right before
    ''' each insert or update call.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd")
    End Sub
    ''' <summary>
    ''' Saves a new entry only when every check passes: all fields except 備註 filled, no duplicate,
    ''' and an image extension on the dropped file name.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 儲存新增_bt.Click
        ' 檔案名稱_tb is part of the check because the picture comes from the dropped file; 備註_tb is
        ' the only field allowed to stay empty.
        If 模具廠_cb.Text = "" Or 結構_cb.Text = "" Or 材質_cb.Text = "" Or 楦頭編號_cb.Text = "" Or 品牌_cb.Text = "" Or 大底廠_cb.Text = "" Or 季節_cb.Text = "" Or 模具開發單編碼_tb.Text = "" Or 模具編號_tb.Text = "" Or 參考漾鞋編號_tb.Text = "" Or 尺寸_tb.Text = "" Or 檔案名稱_tb.Text = "" Then
            MsgBox("資料不齊全，除了備註欄位其他位置不可空白，並請注意圖片是否有準備好。")
            Exit Sub
        End If
        ' Any row returned by SQL_模具開發控制表 counts as a duplicate and aborts the save before the
        ' file name is examined.
        Call SQL_模具開發控制表()
        If dr.Read() Then
            conn.Close()
            MsgBox("資料重複，不予許新建")
            Exit Sub
        End If
        Dim str As String = ""
        ' Reads the extension by walking the reversed name up to the first dot: for mold01.jpeg
        ' the reversed text is gepj.10dlom, characters g, e, p, j collect until the dot at
        ' position 5, and reversing gives jpeg. If no dot is found within 10 characters, str stays
        ' reversed and fails the test below.
        Dim Rstr As String = StrReverse(檔案名稱_tb.Text)
        For i = 1 To 10
            If i = 1 Then
                str = Microsoft.VisualBasic.Left(Rstr, i)
            Else
                If Mid(Rstr, i, 1) = "." Then
                    str = StrReverse(str)
                    Exit For
                Else
                    str = str & Mid(Rstr, i, 1)
                End If
            End If
        Next
        ' Only all-uppercase or all-lowercase forms match, so a name ending in .Jpg goes to the
        ' delete branch.
        If str = "PNG" Or str = "png" Or str = "GIF" Or str = "gif" Or str = "BMP" Or str = "bmp" Or str = "JPG" Or str = "jpg" Or str = "JPEG" Or str = "jpeg" Then
            Call Set_日期格式轉換()
            ' If a last number exists, the number is recomputed just before the insert, so the
            ' saved number follows the last stored one at save time rather than the one proposed
            ' when 新增 was clicked.
            Call SQL_查詢最後一筆模具開發單號()
            If dr.Read() Then
                conn.Close()
                Call SQL_最後一筆模具開發單號()
                If dr.Read() Then
                    模具開發單編碼_tb.Text = dr("模具開發單號").ToString
                Else
                    模具開發單編碼_tb.Text = "MD00000000"
                End If
                conn.Close()
                Dim NXTKeyN As Integer
                NXTKeyN = CInt(Double.Parse(Microsoft.VisualBasic.Right(模具開發單編碼_tb.Text, 8)) + 1)
                If NXTKeyN < 10 Then
                    模具開發單編碼_tb.Text = "MD0000000" & NXTKeyN
                ElseIf 9 < NXTKeyN And NXTKeyN < 100 Then
                    模具開發單編碼_tb.Text = "MD000000" & NXTKeyN
                ElseIf 99 < NXTKeyN And NXTKeyN < 1000 Then
                    模具開發單編碼_tb.Text = "MD00000" & NXTKeyN
                ElseIf 999 < NXTKeyN And NXTKeyN < 10000 Then
                    模具開發單編碼_tb.Text = "MD0000" & NXTKeyN
                ElseIf 9999 < NXTKeyN And NXTKeyN < 100000 Then
                    模具開發單編碼_tb.Text = "MD000" & NXTKeyN
                ElseIf 99999 < NXTKeyN And NXTKeyN < 1000000 Then
                    模具開發單編碼_tb.Text = "MD00" & NXTKeyN
                ElseIf 999999 < NXTKeyN And NXTKeyN < 10000000 Then
                    模具開發單編碼_tb.Text = "MD0" & NXTKeyN
                ElseIf 9999999 < NXTKeyN Then
                    模具開發單編碼_tb.Text = "MD" & NXTKeyN
                End If
                ' Both branches insert; they differ only in whether the number was refreshed
                ' first.
                Call SQL_新增模具開發控制表()
            Else
                Call SQL_新增模具開發控制表()
            End If
            conn.Close()
            ' Reloading the picture from the database shows what was actually stored for the
            ' entry.
            Call 圖片導入()
            Set_楦頭規格表清單()
            MsgBox("新增完成")
            模具廠_cb.Enabled = False
            結構_cb.Enabled = False
            材質_cb.Enabled = False
            楦頭編號_cb.Enabled = False
            品牌_cb.Enabled = False
            大底廠_cb.Enabled = False
            季節_cb.Enabled = False
            模具編號_tb.Enabled = False
            參考漾鞋編號_tb.Enabled = False
            尺寸_tb.Enabled = False
            備註_tb.Enabled = False
            儲存新增_bt.Enabled = False
            儲存修改_bt.Enabled = False
            新增_bt.Enabled = True
            修改_bt.Enabled = True
            MsgBox("修改完成")
            ' After a successful insert the dropped file is deleted from the FTP folder at Target1
            ' with the FTP login values; GetResponse throws a WebException if the server refuses,
            ' after the insert has already been done.
            Dim Request As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            Dim myCredential As New NetworkCredential(FTP帳號, FTP密碼)
            Request.Credentials = myCredential
            Request.Method = WebRequestMethods.Ftp.DeleteFile
            Request.UseBinary = True
            Dim ftpResponse As FtpWebResponse = Request.GetResponse()
            ftpResponse.Close()
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
        Else
            ' A file that is not an accepted image is deleted from the FTP folder as well, and
            ' nothing is written to the database.
            Dim Request2 As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            Dim ftpResponse2 As FtpWebResponse
            Dim myCredential2 As New NetworkCredential(FTP帳號, FTP密碼)
            Request2.Credentials = myCredential2
            Request2.Method = WebRequestMethods.Ftp.DeleteFile
            Request2.UseBinary = True
            ftpResponse2 = Request2.GetResponse()
            ftpResponse2.Close()
            WebBrowser1.Refresh()
            檔案名稱_tb.Text = ""
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If
    End Sub


    ''' <summary>
    ''' Enters editing state for the selected row without reloading combos or clearing fields, so
    ''' the values copied by CellClick remain as the starting point.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        模具廠_cb.Enabled = True
        結構_cb.Enabled = True
        材質_cb.Enabled = True
        楦頭編號_cb.Enabled = True
        品牌_cb.Enabled = True
        大底廠_cb.Enabled = True
        季節_cb.Enabled = True
        模具編號_tb.Enabled = True
        參考漾鞋編號_tb.Enabled = True
        尺寸_tb.Enabled = True
        備註_tb.Enabled = True
        儲存新增_bt.Enabled = False
        儲存修改_bt.Enabled = True
        新增_bt.Enabled = False
        修改_bt.Enabled = False
    End Sub
    ''' <summary>
    ''' Saves changes without the field checks the insert path performs, then returns to browsing
    ''' state.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 儲存修改_bt.Click
        Call Set_日期格式轉換()
        Call SQL_修改模具開發控制表()
        conn.Close()
        Set_楦頭規格表清單()
        MsgBox("修改完成")
        模具廠_cb.Enabled = False
        結構_cb.Enabled = False
        材質_cb.Enabled = False
        楦頭編號_cb.Enabled = False
        品牌_cb.Enabled = False
        大底廠_cb.Enabled = False
        季節_cb.Enabled = False
        模具編號_tb.Enabled = False
        參考漾鞋編號_tb.Enabled = False
        尺寸_tb.Enabled = False
        備註_tb.Enabled = False
        儲存新增_bt.Enabled = False
        儲存修改_bt.Enabled = False
        新增_bt.Enabled = True
        修改_bt.Enabled = True
    End Sub
    ''' <summary>
    ''' Takes the last path of a file drop, turns forward slashes into backslashes, then cuts it
    ''' down to the bare file name so it can be appended to Target1.
    ''' </summary>
    Private Sub TextBox5_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles 檔案名稱_tb.DragEnter
        ' 功能：拖放「檔案」，取得其路徑檔名
        If e.Data.GetDataPresent(DataFormats.FileDrop) = True Then
            Try
                ' With several files dropped, only the last path is kept.
                Dim astrFile() As String = e.Data.GetData(DataFormats.FileDrop)
                '--取得檔案路徑檔名，用 Foreach 可取得多個檔案
                檔案名稱_tb.Text = astrFile(astrFile.Length - 1).Replace("/", "\")
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        ' Trims TextBox7 one character at a time from the right until it ends in a backslash,
        ' counting removed characters in intX. For C:\img\a.png five characters (g, n, p, ., a)
        ' are removed, leaving C:\img\, so intX is 5.
        Dim intX As Integer = 0
        TextBox7.Text = 檔案名稱_tb.Text
        If 檔案名稱_tb.Text = "" Then Exit Sub
        For ii As Integer = 0 To 9999
            Dim a As Integer = Len(TextBox7.Text)
            If Microsoft.VisualBasic.Right(TextBox7.Text, 1) <> "\" Then
                a = a - 1
                intX = intX + 1
                If a = 0 Then
                    TextBox7.Text = ""
                    檔案名稱_tb.Text = ""
                    ' A name without any backslash trims down to length zero and both boxes are
                    ' cleared; setting ii to 9999 makes Next end the loop.
                    ii = 9999
                Else
                    TextBox7.Text = Microsoft.VisualBasic.Left(TextBox7.Text, a)
                End If
            Else
                ' The last intX characters of the full path are the file name, a.png in the
                ' example above.
                TextBox7.Text = Microsoft.VisualBasic.Right(檔案名稱_tb.Text, intX)
                檔案名稱_tb.Text = TextBox7.Text
                ii = 9999
            End If
        Next ii
    End Sub
    ''' <summary>
    ''' Appends every dropped path, each on its own line, to whatever the DragEnter handler already
    ''' left in the box.
    ''' </summary>
    Private Sub TextBox5_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles 檔案名稱_tb.DragDrop
        ' 功能：拖放「多個」檔案，取得檔案路徑檔名
        Dim strObj As String
        Dim astrFile As Array
        '-- 拖放的記憶體資料 e.Data.GetData(DataFormats.FileDrop) 轉成一維陣列。
        astrFile = e.Data.GetData(DataFormats.FileDrop)
        For Each strObj In astrFile
            '-- 取得檔案路徑檔名

            檔案名稱_tb.AppendText(strObj & Environment.NewLine)

        Next
    End Sub

    ''' <summary>
    ''' Lets the user pick another local folder for the second browser without reopening the form.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the stored picture of the selected entry with the dropped image file, using the
    ''' same extension test as the insert path.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 圖片修改存檔_bt.Click
        If 模具開發單編碼_tb.Text = "" Or 檔案名稱_tb.Text = "" Then
            MsgBox("請確定需要修改圖片的模具資料已選擇與圖片資料已準備完畢。")
            Exit Sub
        End If
        Dim str As String = ""
        Dim Rstr As String = StrReverse(檔案名稱_tb.Text)
        For i = 1 To 10
            If i = 1 Then
                str = Microsoft.VisualBasic.Left(Rstr, i)
            Else
                If Mid(Rstr, i, 1) = "." Then
                    str = StrReverse(str)
                    Exit For
                Else
                    str = str & Mid(Rstr, i, 1)
                End If
            End If
        Next
        If str = "PNG" Or str = "png" Or str = "GIF" Or str = "gif" Or str = "BMP" Or str = "bmp" Or str = "JPG" Or str = "jpg" Or str = "JPEG" Or str = "jpeg" Then
            Call Set_日期格式轉換()
            Call SQL_修改模具開發控制表1()
            conn.Close()
            ' dr is closed here as well as conn before the picture is reloaded through 圖片導入.
            dr.Close()
            ' The name is captured before the box is cleared because the FTP delete below still
            ' needs it.
            Dim 上傳檔名 As String = 檔案名稱_tb.Text
            檔案名稱_tb.Text = ""
            Call 圖片導入()
            MsgBox("修改完成")
            Dim Request As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 上傳檔名))
            Dim myCredential As New NetworkCredential(FTP帳號, FTP密碼)
            Request.Credentials = myCredential
            Request.Method = WebRequestMethods.Ftp.DeleteFile
            Request.UseBinary = True
            Dim ftpResponse As FtpWebResponse = Request.GetResponse()
            ftpResponse.Close()
            WebBrowser1.Refresh()
        Else
            Dim Request As FtpWebRequest = WebRequest.Create(New Uri(Target1 & 檔案名稱_tb.Text))
            Dim myCredential As New NetworkCredential(FTP帳號, FTP密碼)
            Request.Credentials = myCredential
            Request.Method = WebRequestMethods.Ftp.DeleteFile
            Request.UseBinary = True
            Dim ftpResponse As FtpWebResponse = Request.GetResponse()
            ftpResponse.Close()
            WebBrowser1.Refresh()
            MsgBox("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。")
        End If
    End Sub
    ''' <summary>
    ''' Builds a printable sheet in a new Excel instance from the values currently in the controls,
    ''' so what prints is whatever the form shows, edited or not.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        '定義作用表單sheet1，格式為new表單
        xlSheet = NewMethod(xlBook)
        '啟動 sheet1
        xlSheet.Activate()
        '可代表打開Excel
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
        ' Labels go in columns A and C and values in B and D for rows 2 to 6; row 1 holds the
        ' title.
        xlSheet.Cells(1, 1) = "範例公司模具開發計畫表"
        xlSheet.Cells(2, 1) = "模具廠 : "
        xlSheet.Cells(3, 1) = "結構 : "
        xlSheet.Cells(4, 1) = "材質 : "
        xlSheet.Cells(5, 1) = "楦頭編號 : "
        xlSheet.Cells(6, 1) = "模具編號 : "
        xlSheet.Cells(2, 2) = 模具廠_cb.Text
        xlSheet.Cells(3, 2) = 結構_cb.Text
        xlSheet.Cells(4, 2) = 材質_cb.Text
        xlSheet.Cells(5, 2) = 楦頭編號_cb.Text
        xlSheet.Cells(6, 2) = 模具編號_tb.Text
        xlSheet.Cells(2, 3) = "參考漾鞋編號 : "
        xlSheet.Cells(3, 3) = "品牌 : "
        xlSheet.Cells(4, 3) = "大底廠 : "
        xlSheet.Cells(5, 3) = "尺寸 : "
        xlSheet.Cells(6, 3) = "季節 : "
        xlSheet.Cells(2, 4) = 參考漾鞋編號_tb.Text
        xlSheet.Cells(3, 4) = 品牌_cb.Text
        xlSheet.Cells(4, 4) = 大底廠_cb.Text
        xlSheet.Cells(5, 4) = 尺寸_tb.Text
        xlSheet.Cells(6, 4) = 季節_cb.Text
        xlSheet.Cells(7, 4) = "備註 : "
        ' Remarks are written to D8 because CC later merges D8:D51, and a merged range keeps only
        ' its upper-left value.
        xlSheet.Cells(8, 4) = 備註_tb.Text
        xlSheet.Cells(52, 1) = "製表人 : "
        xlSheet.Cells(52, 2) = TextBox8.Text
        xlSheet.Cells(52, 3) = "製表日期 : "
        xlSheet.Cells(52, 4) = TextBox9.Text
        ' CC runs before BB so the column widths and merges are in place when the picture is
        ' pasted at A7.
        Call CC(xlApp, xlSheet)
        Call BB(xlApp, xlSheet) '插入圖片
        ' Clearing the print area makes Excel print the used range, which includes the pasted
        ' picture.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select() '實際儲存格範圍
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
    End Sub
    ''' <summary>
    ''' Worksheets.Add inserts a new sheet before the active one and makes it the active sheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function
    ''' <summary>
    ''' Applies the layout through Selection, so each Select call must precede the property changes
    ''' that follow it.
    ''' </summary>
    Private Sub CC(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        xlSheet.Cells.Select() '實際儲存格範圍
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 12
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Excel.XlThemeFont.xlThemeFontNone
        End With
        '儲存格
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 50
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("D:D").Select()
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Rows("2:6").Select()
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 35
        ' Merging D8:D51 creates one tall remarks cell that wraps text from the top left.
        xlSheet.Range("D8:D51").Select()
        myExcel.Selection.Merge()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With
        xlSheet.Range("A2:D6").Select()
        ' Three blocks (A2:D6, A7:C51, D7:D51) each receive a thin outer border with no inner or
        ' diagonal lines, giving a fields box, a picture box and a remarks box.
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.Constants.xlNone
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal).LineStyle = Excel.Constants.xlNone
        xlSheet.Range("A7:C51").Select()
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.Constants.xlNone
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal).LineStyle = Excel.Constants.xlNone
        xlSheet.Range("D7:D51").Select()
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.Constants.xlNone
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical).LineStyle = Excel.Constants.xlNone
        myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal).LineStyle = Excel.Constants.xlNone
        xlSheet.Rows("8:8").Select()
        myExcel.Selection.RowHeight = 15.75
        ' The title merge across A1:D1 keeps the text in A1 because that is the upper-left cell.
        xlSheet.Range("A1:D1").Select()
        myExcel.Selection.Merge()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 26
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Excel.XlThemeFont.xlThemeFontNone
        End With
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With
        myExcel.ActiveWindow.DisplayGridlines = False
        ' PrintCommunication is switched off while page setup properties are changed and back on
        ' to apply them together.
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        myExcel.Application.PrintCommunication = True
        myExcel.ActiveSheet.PageSetup.PrintArea = ""
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            ' The margins are metric values in inches: 0.6 cm is 0.6/2.54 = 0.2362 inch, 1.9 cm
            ' gives 0.748 and 0.8 cm gives 0.315.
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .RightMargin = myExcel.Application.InchesToPoints(0.236220472440945)
            .TopMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = myExcel.Application.InchesToPoints(0.748031496062992)
            .HeaderMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .FooterMargin = myExcel.Application.InchesToPoints(0.31496062992126)
            .PrintHeadings = False
            .PrintGridlines = False
            .PrintQuality = 600
            .CenterHorizontally = True
            .CenterVertically = True
            .Draft = False
            .FirstPageNumber = Excel.Constants.xlAutomatic
            .BlackAndWhite = False
            .Zoom = False
            ' With Zoom off, both fit values at 1 scale the sheet to exactly one printed page.
            .FitToPagesWide = 1
            .FitToPagesTall = 1
            .OddAndEvenPagesHeaderFooter = False
            .DifferentFirstPageHeaderFooter = False
            .ScaleWithDocHeaderFooter = True
            .AlignMarginsHeaderFooter = True
            .EvenPage.LeftHeader.Text = ""
            .EvenPage.CenterHeader.Text = ""
            .EvenPage.RightHeader.Text = ""
            .EvenPage.LeftFooter.Text = ""
            .EvenPage.CenterFooter.Text = ""
            .EvenPage.RightFooter.Text = ""
            .FirstPage.LeftHeader.Text = ""
            .FirstPage.CenterHeader.Text = ""
            .FirstPage.RightHeader.Text = ""
            .FirstPage.LeftFooter.Text = ""
            .FirstPage.CenterFooter.Text = ""
            .FirstPage.RightFooter.Text = ""
        End With
        myExcel.Application.PrintCommunication = True
    End Sub
    ''' <summary>
    ''' Moves the picture through the clipboard, replacing whatever the user had copied; PictureBox1
    ''' must hold an image, since Clipboard.SetDataObject rejects Nothing with an
    ''' ArgumentNullException.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        Clipboard.SetDataObject(PictureBox1.Image)
        '剪貼簿中複製圖片
        xlSheet.Range("A7").Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        ' 485 points is set as the width after pasting; the offsets of 3 points keep the picture
        ' just inside the A7 border.
        myExcel.Selection.ShapeRange.Width = 485
        myExcel.Selection.ShapeRange.IncrementLeft(3)
        myExcel.Selection.ShapeRange.IncrementTop(3)
    End Sub
    ''' <summary>
    ''' Opens the supplier form as an MDI child; the combo here is not refreshed afterward and picks
    ''' up new suppliers the next time 新增 is clicked.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 新增模具廠_bt.Click
        PA = ""
        供應商管理_製鞋樣品.MdiParent = JALRORIA
        供應商管理_製鞋樣品.Show()
        供應商管理_製鞋樣品.BringToFront()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles 新增大底廠_bt.Click
        PA = ""
        供應商管理_製鞋樣品.MdiParent = JALRORIA
        供應商管理_製鞋樣品.Show()
        供應商管理_製鞋樣品.BringToFront()
    End Sub
    ''' <summary>
    ''' Opens the last specification form the same way; new entries appear in 楦頭編號_cb after the next
    ''' 新增 click.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles 新增楦頭編號_bt.Click
        PA = ""
        楦頭規格表.MdiParent = JALRORIA
        楦頭規格表.Show()
        楦頭規格表.BringToFront()
    End Sub
    ''' <summary>
    ''' Closing the dialog first discards any old default instance so ShowDialog opens a fresh one;
    ''' the flag is True only while the modal dialog is open, and the season combo is reloaded right
    ''' after it closes.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles 新增季節清單_bt.Click
        清單修改.Close()
        季節清單修改 = True
        清單修改.ShowDialog()
        ' Refills only the combo matching the list that was just edited.
        ComboBox7下拉表單資料載入()
        季節清單修改 = False
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles 新增結構清單_bt.Click
        清單修改.Close()
        模具用結構 = True
        清單修改.ShowDialog()
        ComboBox2下拉表單資料載入()
        模具用結構 = False
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 新增材質清單_bt.Click
        清單修改.Close()
        模具用材質 = True
        清單修改.ShowDialog()
        ComboBox3下拉表單資料載入()
        模具用材質 = False
    End Sub
End Class
