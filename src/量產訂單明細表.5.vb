' Handles the attachment picture on the order-detail form, plus two grid helpers. A file dropped
' on TextBox4 is cut down to its bare name. Button9 then records the attachment through the SQL
' helpers, deletes the file at Target1 over FTP, reloads pictures from the reader dr into
' PictureBox2 and resets the inputs. The drag and zoom handlers paint straight onto the control,
' so a refresh wipes them, while the rotate and flip handlers change the image itself. Other
' handlers fill the BUYER column of 表單2_dgv and show a sum of the selected 表單3_dgv cells in
' JALRORIA's status strip.
Imports System.IO
Imports System.Net
Imports System.Net.Mail

Partial Public Class 量產訂單明細表
    Inherits System.Windows.Forms.Form

    Private Sub TextBox4_DragEnter(sender As Object, e As DragEventArgs) Handles TextBox4.DragEnter
        '利用DragEnter事件就可以取得檔案或資料夾的資訊了，經過一些統計程式的設計，我們可以了解當拉進檔案時可以使用
        '而當拉入資料夾時DataFormats.FileDrop是回傳False，所以就可以用這個分別做不同的處理囉；
        '先用GetDataPresent檢查看這個物件內有無文字檔案資料，若有資料的話就設定拖曳進來時的圖示，並把資料存入資料物件內
        Dim i As Integer

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Try
                ' Only the last path of a multi-file drop is kept; dropping a.jpg and b.jpg leaves
                ' only b.jpg's path.
                Dim astr() As String = e.Data.GetData(DataFormats.FileDrop)
                TextBox4.Text = astr(astr.Length - 1)

            Catch ex As Exception
                ' If the dropped data cannot be read, the message is shown and the name stripping
                ' below is skipped.
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try

        End If


        i = 0
        ' TextBox7 is a working copy that the loop shortens, while TextBox4 keeps the full path
        ' until the separator is found.
        TextBox7.Text = TextBox4.Text
        If TextBox4.Text = "" Then
            Exit Sub
        End If
        Dim k As Integer = 0
        ' Reduces the dropped path to its bare file name by trimming characters off the end until
        ' a backslash or slash remains; i counts the trimmed characters. Example: "C:\a\pic.jpg" trims 7
        ' characters, so the name becomes "pic.jpg". With no backslash, both boxes are cleared.
        ' Setting k to 9999 ends the loop on the next step.
        Do While k <= 9999
            Dim ｂ1 As Integer = Len(TextBox7.Text)
            If Microsoft.VisualBasic.Right(TextBox7.Text, 1) <> "\" And Microsoft.VisualBasic.Right(TextBox7.Text, 1) <> "/" Then
                ｂ1 = ｂ1 - 1
                i = i + 1
                If ｂ1 = 0 Then
                    TextBox7.Text = ""
                    TextBox4.Text = ""
                    k = 9999
                Else
                    TextBox7.Text = Microsoft.VisualBasic.Left(TextBox7.Text, ｂ1)
                End If
            Else
                ' i is the number of characters after the last separator, so taking Right of the
                ' untouched full path in TextBox4 gives the file name.
                TextBox7.Text = Microsoft.VisualBasic.Right(TextBox4.Text, i)
                TextBox4.Text = TextBox7.Text
                k = 9999
            End If
            k = k + 1
        Loop

    End Sub

    '    放開滑鼠的時候，若有資料的話，就用GetData把資料取出
    '    轉成Array，再告訴它取出來的東西都要以String的方式儲存到s的變數中，這時資料還是Array的格式，必須用AppendText方法，一筆一筆的加入到文字方塊TextBox4.AppendText中完成
    Private Sub TextBox4_DragDrop(sender As Object, e As DragEventArgs) Handles TextBox4.DragDrop
        ' Each dropped path is appended on its own line after whatever text DragEnter left in
        ' TextBox4.
        Dim astr As Array = e.Data.GetData(DataFormats.FileDrop)
        For Each s As String In astr
            TextBox4.AppendText(s + Environment.NewLine)
        Next
    End Sub


    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Both the TextBox3 entry and a stripped file name must be present before anything is
        ' written or deleted.
        If TextBox3.Text = "" Or TextBox4.Text = "" Then
            MsgBox("請注意圖片檔案已準備完畢")
            Exit Sub

        End If

        SQL_新增訂單附件資料()

        ' conn is closed after the insert, and again after the reader loop below, so each SQL
        ' helper call is followed by its own close.
        conn.Close()
        ' The FTP address is Target1 followed by the bare file name, so this only works once the
        ' path has been stripped above. The attachment is inserted before the source is deleted,
        ' and if the server refuses DELE the error is shown and the reset below still runs.
        Dim request As FtpWebRequest = WebRequest.Create(New Uri(Target1 & TextBox4.Text))
        Dim responseStream As FtpWebResponse
        Dim myCredential As New NetworkCredential(全域變數.FTP帳號, 全域變數.FTP密碼)

        request.Credentials = myCredential
        request.Method = "DELE"
        request.UseBinary = True
        Try
            responseStream = request.GetResponse
            responseStream.Close()
        Catch ex As WebException
            MessageBox.Show(ex.Message)
        End Try

        WebBrowser1.Refresh()
        PictureBox2.Image = Nothing

        SQL_訂單附件資料3()
        Dim 圖 As Byte()
        Dim MS As System.IO.MemoryStream
        ' Each row's 圖片 bytes are wrapped in a MemoryStream, decoded with Image.FromStream and
        ' passed to 換圖 for PictureBox2.
        Do While dr.Read
            圖 = New Byte() {}
            圖 = dr("圖片")
            MS = New MemoryStream(圖)
            換圖(PictureBox2, Image.FromStream(MS))

        Loop
        conn.Close()


        ' Zoom fits the reloaded picture to the box, and both text boxes are cleared so the next
        ' drop starts empty.
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
        TextBox3.Text = ""
        TextBox4.Text = ""
        MsgBox("新增完成")
        GroupBox1.Visible = False
        Set_清單2()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp

        ' The delta is start minus end, so subtracting it moves the offset by the drag distance;
        ' pressing at x=100 and releasing at x=130 gives a delta of -30, and m_Leftx grows by 30.
        m_DeltaX = m_MousePosX - e.X
        m_DeltaY = m_MousePosY - e.Y
        m_Leftx -= m_DeltaX
        m_Lefty -= m_DeltaY
        Picturemove(sender, e)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        Me.Cursor = Cursors.Hand
        m_MousePosX = e.X
        m_MousePosY = e.Y
    End Sub


    Private Sub Picturemove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If PictureBox2.Image Is Nothing Then Exit Sub
        ' A copy of the image is drawn unscaled at the stored offset, shifted 152 pixels left,
        ' straight onto the control surface; nothing is stored, so the next repaint restores the
        ' normal view.
        Dim m_Bit As New Bitmap(PictureBox2.Image)
        Dim m_Graph As Graphics = PictureBox2.CreateGraphics
        m_Graph.Clear(PictureBox2.BackColor)
        m_Graph.DrawImageUnscaled(m_Bit, m_Leftx - 152, m_Lefty)
        m_Bit.Dispose()
        m_Graph.Dispose()

    End Sub


    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles 放大_bt.Click

        Dim oImage As Image = PictureBox2.Image
        Dim oGraphic As Graphics = PictureBox2.CreateGraphics()
        ' Each click paints the image once, at 101% of its pixel size, from the top-left corner
        ' onto the control surface; clicks do not build on each other because the source size
        ' never changes, and 復原's Refresh erases the result.
        oGraphic.DrawImage(oImage, New Rectangle(0, 0, CInt(oImage.Width * 1.01), CInt(oImage.Height * 1.01)))
        oGraphic.Dispose()
    End Sub

    '復原

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 復原_bt.Click
        ' Refresh repaints from PictureBox2.Image and discards anything the drag or zoom handlers
        ' drew.
        PictureBox2.Refresh()
    End Sub

    '旋轉按鈕
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles 順時鐘90度旋轉_bt.Click
        Dim bitmap5 = PictureBox2.Image
        ' RotateFlip changes the Image object itself, so the turn survives repaints; Refresh then
        ' shows it.
        bitmap5.RotateFlip(RotateFlipType.Rotate90FlipNone)

        PictureBox2.Refresh()
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 逆時鐘90度旋轉_bt.Click
        Dim bitmap5 = PictureBox2.Image
        bitmap5.RotateFlip(RotateFlipType.Rotate270FlipNone)

        PictureBox2.Refresh()
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    '翻轉按鈕

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles 水平翻轉_bt.Click

        Dim bitmap5 = PictureBox2.Image
        bitmap5.RotateFlip(RotateFlipType.RotateNoneFlipX)

        PictureBox2.Refresh()
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles 垂直翻轉_bt.Click

        Dim bitmap5 = PictureBox2.Image
        ' A 180-degree rotation combined with a horizontal flip gives a vertical flip.
        bitmap5.RotateFlip(RotateFlipType.Rotate180FlipX)

        PictureBox2.Refresh()
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles 更新BUYER_bt.Click
        ' Every row's BUYER cell is set in the grid only; the reminder below shows that nothing is
        ' saved here.
        For i = 0 To 表單2_dgv.Rows.Count - 1
            表單2_dgv.Rows(i).Cells("BUYER").Value = Brand_cb.Text
        Next
        MsgBox("注意還未存檔喔")
    End Sub

    Private Sub 表單3_dgv_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 表單3_dgv.MouseUp
        ' Selecting a single cell clears 已超出 and starts a fresh selection.
        If 表單3_dgv.SelectedCells.Count = 1 Then

            已超出 = False

        End If

        If 表單3_dgv.SelectedCells.Count > 0 Then
            ' Only the first selected cell's column is checked against 6–25; once it falls
            ' outside, 已超出 stays set and the total shows 0 until a single cell is selected again.
            If 表單3_dgv.SelectedCells(0).ColumnIndex >= 6 And 表單3_dgv.SelectedCells(0).ColumnIndex <= 25 Then
                If Not 已超出 Then
                    '當不超出時才計算
                    Dim i As Integer, n As Double
                    n = 0
                    For i = 0 To 表單3_dgv.SelectedCells.Count - 1
                        ' Val turns each cell value into a number, so cells 1.5 and 2 give n =
                        ' 3.5, shown as "合計 : 3.5"; the format "#,##0.0" adds thousands separators
                        ' and one decimal, so 1234.56 shows as 1,234.6.
                        n = n + Val(表單3_dgv.Rows(表單3_dgv.SelectedCells(i).RowIndex).Cells(表單3_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(n, "#,##0.0")
                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0.0")
                End If
            Else
                已超出 = True
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0.0")
            End If
        End If
    End Sub


End Class
