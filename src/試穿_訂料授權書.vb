' Loads a master list into 主表單_dgv, and clicking a master row fills 明細2_dgv (kept hidden) and then
' 明細1_dgv, whose MATERIAL_DESCRIPTION cell is built from the matching 明細2 rows. Picture lookups
' fill PictureBox2 for the master row and PictureBox1 for a detail row. 存檔_bt writes the comment
' and sign-off cells of every detail row back through SQL_修改預告訂單清單, and 列印_bt copies the detail
' grid into a new Excel worksheet with one photo per row. No query takes arguments: each handler
' sets the shared PA…PA6 values just before the query runs, then reads results through the shared
' da, dr and conn, closing conn after each use.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Public Class 試穿_訂料授權書

    ''' <summary>
    ''' One DataSet per grid: ds for 主表單_dgv, ds1 for 明細1_dgv, ds2 for 明細2_dgv. Each is cleared
    ''' before it is refilled, so a reload replaces rows rather than appending them.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet

    ''' <summary>
    ''' Rebuilds the master grid: unbinds it, empties ds, runs the list query, fills ds through da,
    ''' rebinds to the first table, then applies the layout in Set_grid.
    ''' </summary>
    Private Sub Set_清單()
        主表單_dgv.DataSource = Nothing
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False

        主表單_dgv.RowTemplate.Height = 50
        ' The query routine takes no arguments, so whatever PA holds at this moment is the only
        ' input visible to it; the search and return buttons set PA before calling here.
        Call SQL_品保系統.SQL_預告訂單控制表單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' Set_grid addresses columns 0 to 16 by index, so the list query must return at least 17
        ' columns in that order.
        Call Set_grid()
    End Sub
    ''' <summary>
    ''' Sizes the master grid for two modes. Unchecked gives a 475-pixel-wide grid with column 7
    ''' hidden. Checked gives 745 pixels with column 7 shown at 150, and columns 3 and 6 widened
    ''' from 100 to 170 and 150. The grid height is kept unchanged in both modes.
    ''' </summary>
    Private Sub Set_grid()
        Dim h As Integer
        h = 主表單_dgv.Size.Height
        If 清單伸展_ch.Checked = False Then
            主表單_dgv.Size = New Size(475, h)
            主表單_dgv.Columns(0).Width = 85
            主表單_dgv.Columns(1).Width = 55
            主表單_dgv.Columns(2).Width = 65
            主表單_dgv.Columns(3).Width = 100
            主表單_dgv.Columns(6).Width = 100
            主表單_dgv.Columns(7).Visible = 0
        Else
            主表單_dgv.Size = New Size(745, h)
            主表單_dgv.Columns(0).Width = 85
            主表單_dgv.Columns(1).Width = 55
            主表單_dgv.Columns(2).Width = 65
            主表單_dgv.Columns(3).Width = 170
            主表單_dgv.Columns(6).Width = 150
            主表單_dgv.Columns(7).Visible = 1
            主表單_dgv.Columns(7).Width = 150
        End If

        主表單_dgv.Columns(4).Visible = 0
        主表單_dgv.Columns(5).Visible = 0
        主表單_dgv.Columns(8).Visible = 0
        主表單_dgv.Columns(9).Visible = 0
        主表單_dgv.Columns(10).Visible = 0
        主表單_dgv.Columns(11).Visible = 0
        主表單_dgv.Columns(12).Visible = 0
        主表單_dgv.Columns(13).Visible = 0
        主表單_dgv.Columns(14).Visible = 0
        主表單_dgv.Columns(15).Visible = 0
        主表單_dgv.Columns(16).Width = 45
    End Sub


    ''' <summary>
    ''' Fills 明細1_dgv and then builds each row's MATERIAL_DESCRIPTION from 明細2_dgv. 明細2_dgv must
    ''' already hold the rows for the same selection, which is why the callers run Set_清單2 first.
    ''' </summary>
    Private Sub Set_清單1()
        明細1_dgv.DataSource = Nothing
        ds1.Clear()
        明細1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細1_dgv.ColumnHeadersHeight = 40
        明細1_dgv.AllowUserToAddRows = False

        明細1_dgv.RowTemplate.Height = 150
        Call SQL_品保系統.SQL_明細1()
        da.Fill(ds1)
        明細1_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        ' Replaces DBNull in the six editable comment and sign-off cells with a single space, so
        ' the save loop reads a string from every one of them and never DBNull.
        For i1 = 0 To 明細1_dgv.Rows.Count - 1
            If IsDBNull(明細1_dgv.Rows(i1).Cells("FITTING COMMENTS").Value) = True Then
                明細1_dgv.Rows(i1).Cells("FITTING COMMENTS").Value = " "
            End If
            If IsDBNull(明細1_dgv.Rows(i1).Cells("MATERAL COMMENTS").Value) = True Then
                明細1_dgv.Rows(i1).Cells("MATERAL COMMENTS").Value = " "
            End If
            If IsDBNull(明細1_dgv.Rows(i1).Cells("FITTING回簽確認").Value) = True Then
                明細1_dgv.Rows(i1).Cells("FITTING回簽確認").Value = " "
            End If
            If IsDBNull(明細1_dgv.Rows(i1).Cells("FITTING回簽日期").Value) = True Then
                明細1_dgv.Rows(i1).Cells("FITTING回簽日期").Value = " "
            End If
            If IsDBNull(明細1_dgv.Rows(i1).Cells("MATERAIL回簽確認").Value) = True Then
                明細1_dgv.Rows(i1).Cells("MATERAIL回簽確認").Value = " "
            End If
            If IsDBNull(明細1_dgv.Rows(i1).Cells("MATERAIL回簽日期").Value) = True Then
                明細1_dgv.Rows(i1).Cells("MATERAIL回簽日期").Value = " "
            End If
        Next

        明細1_dgv.Columns(0).Visible = 0
        明細1_dgv.Columns(1).Visible = 0
        明細1_dgv.Columns(2).Visible = 0
        明細1_dgv.Columns(3).Width = 100
        明細1_dgv.Columns(4).Width = 100
        明細1_dgv.Columns(5).Width = 100
        明細1_dgv.Columns(6).Width = 275
        明細1_dgv.Columns(7).Width = 80
        明細1_dgv.Columns(8).Width = 80
        明細1_dgv.Columns(9).Width = 125
        明細1_dgv.Columns(10).Width = 125
        明細1_dgv.Columns(11).Width = 100
        明細1_dgv.Columns(12).Width = 100
        明細1_dgv.Columns(13).Width = 100
        明細1_dgv.Columns(14).Width = 100
        明細1_dgv.Columns(15).Visible = 0
        明細1_dgv.Columns(16).Visible = 0
        明細1_dgv.EditMode = DataGridViewEditMode.EditOnEnter


        ' Rebuilds MATERIAL_DESCRIPTION for every detail row by scanning every 明細2 row, which
        ' costs rows × rows comparisons. 資料數 and the 進度條 call run on each pass, and the progress
        ' bar is reset after the loop.
        For i = 0 To 明細1_dgv.Rows.Count - 1
            資料數 = 明細1_dgv.Rows.Count
            MyModule1.進度條()
            明細1_dgv.Rows(i).Cells("MATERIAL_DESCRIPTION").Value = ""
            ' A1 numbers the matches for this detail row and restarts at 1 on each row.
            Dim A1 As Integer
            A1 = 1
            For j = 0 To 明細2_dgv.Rows.Count - 1
                ' Rows are matched on 流水號. For example, two 明細2 rows with names X and Y and notes
                ' p and q produce "1、X-p", a space, two line breaks, then "2、Y-q". The 150-pixel
                ' row template gives room for several such entries.
                If 明細1_dgv.Rows(i).Cells("流水號").Value = 明細2_dgv.Rows(j).Cells("流水號").Value Then
                    If A1 = 1 Then
                        明細1_dgv.Rows(i).Cells("MATERIAL_DESCRIPTION").Value = A1 & "、" & 明細2_dgv.Rows(j).Cells("材料名稱").Value & "-" & 明細2_dgv.Rows(j).Cells("材料說明").Value
                        A1 = A1 + 1

                    Else
                        明細1_dgv.Rows(i).Cells("MATERIAL_DESCRIPTION").Value = 明細1_dgv.Rows(i).Cells("MATERIAL_DESCRIPTION").Value & " " & vbCrLf & vbCrLf & A1 & "、" & 明細2_dgv.Rows(j).Cells("材料名稱").Value & "-" & 明細2_dgv.Rows(j).Cells("材料說明").Value
                        A1 = A1 + 1

                    End If
                End If
            Next j
        Next i
        My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' Loads the hidden 明細2_dgv. It is used only as a lookup source for Set_清單1, so it must be
    ''' refreshed before Set_清單1 runs.
    ''' </summary>
    Private Sub Set_清單2()
        明細2_dgv.DataSource = Nothing
        ds2.Clear()
        明細2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細2_dgv.ColumnHeadersHeight = 25
        明細2_dgv.AllowUserToAddRows = False

        明細2_dgv.RowTemplate.Height = 50
        Call SQL_品保系統.SQL_明細2()
        da.Fill(ds2)
        明細2_dgv.DataSource = ds2.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' This form becomes an MDI child of My.Forms.JALRORIA, and both windows are maximized.
    ''' </summary>
    Private Sub 試穿_定料授權書_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        明細2_dgv.Visible = False

        ' Loads only the master list at startup. The detail grids stay empty until a master row is
        ' clicked.
        Set_清單()

    End Sub

    ''' <summary>
    ''' Makes 提醒_lb blink by toggling its visibility on each tick. The timer runs from the moment a
    ''' detail row is clicked until the next save or master-row click.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If 提醒_lb.Visible = True Then
            提醒_lb.Visible = False
        Else
            提醒_lb.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Handles a click on a master row; a click on the header row (index -1) is ignored. The
    ''' handler loads both detail grids for the row's PAO and 版次, shows the row's picture in
    ''' PictureBox2 and clears PictureBox1.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        If e.RowIndex = -1 Then
            Return
        End If

        預告訂單單號_tb.Text = 主表單_dgv.Rows(e.RowIndex).Cells("PAO").Value
        版次_tb.Text = 主表單_dgv.Rows(e.RowIndex).Cells("版次").Value
        ' Set_清單2 must run before Set_清單1, because Set_清單1 reads 明細2_dgv to build the material
        ' descriptions.
        Call Set_清單2()
        Call Set_清單1()
        客戶_tb.Text = 主表單_dgv.Rows(e.RowIndex).Cells("客戶").Value

        ' Stops the blink timer but leaves 提醒_lb as it last was, which may be visible.
        Timer1.Enabled = False

        PictureBox2.Image = Nothing
        ' PA and PA1 carry the customer and model number into the picture query that follows.
        PA = 主表單_dgv.Rows(e.RowIndex).Cells("客戶").Value
        PA1 = 主表單_dgv.Rows(e.RowIndex).Cells("型體號碼").Value
        Call SQL_品保系統.SQL_鞋型圖片資料庫()

        ' Each record read replaces the picture, so when several records match, the last one is
        ' shown. If none match, PictureBox2 stays empty.
        Do While dr.Read = True
            Dim data As Byte() = New Byte() {}
            data = DirectCast(dr("圖片"), Byte())
            ' The MemoryStream is not disposed, because Image.FromStream needs its stream to stay
            ' open for as long as the image is in use.
            Dim memStrem As New System.IO.MemoryStream(data)

            PictureBox2.Image = Image.FromStream(memStrem)

        Loop
        conn.Close()
        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

        PictureBox1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Handles a click on a detail row and starts the blink reminder. It first looks for a picture
    ''' matched on customer, model number, style name and color; if none is found, it falls back to
    ''' customer and model number only.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細1_dgv.CellClick
        If e.RowIndex = -1 Then
            Return
        End If

        Timer1.Enabled = True

        PictureBox1.Image = Nothing
        PA = 明細1_dgv.Rows(e.RowIndex).Cells("客戶").Value
        PA1 = 明細1_dgv.Rows(e.RowIndex).Cells("型體號碼").Value
        PA2 = 明細1_dgv.Rows(e.RowIndex).Cells("STYLE_NAME").Value
        PA3 = 明細1_dgv.Rows(e.RowIndex).Cells("COLOR").Value


        ' The Read here only tests whether a record exists and uses up the first one, so the query
        ' is run again below to read its records from the start.
        Call SQL_品保系統.SQL_鞋型圖片資料庫1()
        If dr.Read = True Then
            PictureBox1.Image = Nothing


            Call SQL_品保系統.SQL_鞋型圖片資料庫1()
            Do While dr.Read = True
                Dim data As Byte() = New Byte() {}
                data = DirectCast(dr("圖片"), Byte())
                Dim memStrem As New System.IO.MemoryStream(data)

                PictureBox1.Image = Image.FromStream(memStrem)

            Loop
            conn.Close()

        Else
            PictureBox1.Image = Nothing
            ' PA4 and PA5 repeat the customer and model number for the fallback query. PA…PA3 keep
            ' the values set above.
            PA4 = 明細1_dgv.Rows(e.RowIndex).Cells("客戶").Value
            PA5 = 明細1_dgv.Rows(e.RowIndex).Cells("型體號碼").Value


            Call SQL_品保系統.SQL_鞋型圖片資料庫2()
            If dr.Read = True Then
                PictureBox1.Image = Nothing
                Call SQL_品保系統.SQL_鞋型圖片資料庫2()
                Do While dr.Read = True
                    Dim data As Byte() = New Byte() {}
                    data = DirectCast(dr("圖片"), Byte())
                    Dim memStrem As New System.IO.MemoryStream(data)

                    PictureBox1.Image = Image.FromStream(memStrem)

                Loop
                conn.Close()


            Else
                PictureBox1.Image = Nothing

            End If
            conn.Close()

        End If
        ' Zoom scales the picture to fit the box and keeps its aspect ratio.
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom


    End Sub

    ''' <summary>
    ''' Reloads the master list while PA holds the typed keyword, then clears PA so the next reload
    ''' runs with an empty PA. Cancelling the input box gives an empty string, which is the same as
    ''' a plain reload.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字", "")
        Call Set_清單()
        PA = ""
    End Sub

    ''' <summary>
    ''' Clears PA before reloading, which restores the list after a keyword search.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles 返回_bt.Click
        PA = ""
        Call Set_清單()
    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so the layout is reapplied each time the box is
    ''' clicked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles 清單伸展_ch.Click
        Call Set_grid()
    End Sub

    ''' <summary>
    ''' Saves the detail grid one row at a time, keyed by 流水號. Every row is written whether or not
    ''' it was edited. Afterwards the handler stops the reminder and reloads 明細1_dgv.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click

        For i = 0 To 明細1_dgv.Rows.Count - 1
            資料數 = 明細1_dgv.Rows.Count
            MyModule1.進度條()
            ' Because Set_清單1 replaced DBNull with " ", a cell left empty is saved as a single
            ' space.
            PA = 明細1_dgv.Rows(i).Cells("FITTING COMMENTS").Value
            PA1 = 明細1_dgv.Rows(i).Cells("MATERAL COMMENTS").Value
            PA2 = 明細1_dgv.Rows(i).Cells("FITTING回簽確認").Value
            PA3 = 明細1_dgv.Rows(i).Cells("FITTING回簽日期").Value
            PA4 = 明細1_dgv.Rows(i).Cells("MATERAIL回簽確認").Value
            PA5 = 明細1_dgv.Rows(i).Cells("MATERAIL回簽日期").Value
            PA6 = 明細1_dgv.Rows(i).Cells("流水號").Value
            Call SQL_品保系統.SQL_修改預告訂單清單()
            conn.Close()
        Next
        My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        Timer1.Enabled = False
        提醒_lb.Visible = False
        ' The reload reuses whatever 明細2_dgv holds from the last master-row click to rebuild the
        ' material descriptions.
        Call Set_清單1()
        MsgBox("存檔完成。")
    End Sub


    ''' <summary>
    ''' The Excel objects and the fields below are shared by the print handler and the helpers BB
    ''' and GG, which read them instead of taking them as arguments.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    ''' <summary>
    ''' N1 holds the worksheet row of the current detail record while printing. After the loop it
    ''' holds the last data row, or 0 if the grid had no rows.
    ''' </summary>
    Dim N1 As Integer
    Dim 位置1 As String
    ''' <summary>
    ''' Builds the printable form in a new workbook. Rows 1 to 3 hold the title, customer and date,
    ''' row 4 holds the headers, and detail row i goes to worksheet row i + 5 with its photo in
    ''' column A.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        ' 1. 新增 Excel 檔案
        ' 確定有新增喔不是只建立變數
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        ' Adds a sheet to the new workbook and works on that sheet, not on the workbook's default
        ' sheet.
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()

        xlApp.Visible = True          '指定讀取之Excel檔案為可見狀態
        xlApp.Application.WindowState = XlWindowState.xlMaximized
        xlSheet.Cells(1, 1) = "FIT MATERIAL AUTHORIZATION FORM"
        xlSheet.Cells(2, 1) = 客戶_tb.Text
        xlSheet.Cells(3, 1) = "DATE : " & Format(Today(), "yyyy/MM/dd")
        xlSheet.Cells(4, 1) = "PHOTO"
        xlSheet.Cells(4, 2) = "BUYER"
        xlSheet.Cells(4, 3) = "STYLE" & vbCrLf & "NAME"
        xlSheet.Cells(4, 4) = "COLOR"
        xlSheet.Cells(4, 5) = " MATERIAL" & vbCrLf & "DESCRIPTION"
        xlSheet.Cells(4, 6) = "XF"
        xlSheet.Cells(4, 7) = "REFERENCE " & vbCrLf & "SAMPLE"
        xlSheet.Cells(4, 8) = "FITTING" & vbCrLf & "COMMENTS"
        xlSheet.Cells(4, 9) = "MATERAL " & vbCrLf & "COMMENTS"
        ' N1 starts at 0 so that BB formats no data rows when the grid is empty.
        N1 = 0

        For i1 = 0 To 明細1_dgv.Rows.Count - 1
            xlSheet.Cells(i1 + 5, 2) = 明細1_dgv.Rows(i1).Cells("客戶").Value
            xlSheet.Cells(i1 + 5, 3) = 明細1_dgv.Rows(i1).Cells("STYLE_NAME").Value
            xlSheet.Cells(i1 + 5, 4) = 明細1_dgv.Rows(i1).Cells("COLOR").Value
            xlSheet.Cells(i1 + 5, 5) = 明細1_dgv.Rows(i1).Cells("MATERIAL_DESCRIPTION").Value
            xlSheet.Cells(i1 + 5, 6) = 明細1_dgv.Rows(i1).Cells("XF").Value
            xlSheet.Cells(i1 + 5, 7) = 明細1_dgv.Rows(i1).Cells("REFERENCE SAMPL").Value
            xlSheet.Cells(i1 + 5, 8) = 明細1_dgv.Rows(i1).Cells("FITTING COMMENTS").Value
            xlSheet.Cells(i1 + 5, 9) = 明細1_dgv.Rows(i1).Cells("MATERAL COMMENTS").Value
            ' N1 must be set before GG runs, because GG pastes the photo at column A of row N1.
            N1 = i1 + 5

            ' The photo lookup mirrors the detail-click handler: first by customer, model, style
            ' and color (query 3), then by customer and model only (query 4). The picture passes
            ' through PictureBox1 on its way to the sheet.
            PictureBox1.Image = Nothing
            PA = 明細1_dgv.Rows(i1).Cells("客戶").Value
            PA1 = 明細1_dgv.Rows(i1).Cells("型體號碼").Value
            PA2 = 明細1_dgv.Rows(i1).Cells("STYLE_NAME").Value
            PA3 = 明細1_dgv.Rows(i1).Cells("COLOR").Value
            Call SQL_品保系統.SQL_鞋型圖片資料庫3()
            If dr.Read = True Then
                PictureBox1.Image = Nothing

                Call SQL_品保系統.SQL_鞋型圖片資料庫3()
                Do While dr.Read = True
                    Dim data As Byte() = New Byte() {}
                    data = DirectCast(dr("圖片"), Byte())
                    Dim memStrem As New System.IO.MemoryStream(data)

                    PictureBox1.Image = Image.FromStream(memStrem)

                Loop
                conn.Close()
                ' Pastes the picture now in PictureBox1 into the sheet at the current row.
                GG(xlApp, xlSheet)
            Else
                PictureBox1.Image = Nothing
                PA4 = 明細1_dgv.Rows(i1).Cells("客戶").Value
                PA5 = 明細1_dgv.Rows(i1).Cells("型體號碼").Value


                Call SQL_品保系統.SQL_鞋型圖片資料庫4()
                If dr.Read = True Then
                    PictureBox1.Image = Nothing
                    Call SQL_品保系統.SQL_鞋型圖片資料庫4()
                    Do While dr.Read = True
                        Dim data As Byte() = New Byte() {}
                        data = DirectCast(dr("圖片"), Byte())
                        Dim memStrem As New System.IO.MemoryStream(data)

                        PictureBox1.Image = Image.FromStream(memStrem)

                    Loop
                    conn.Close()
                    GG(xlApp, xlSheet)
                Else

                    ' When neither lookup finds a picture, a text note goes into the photo cell
                    ' instead.
                    xlSheet.Cells(i1 + 5, 1) = "系統中無圖片"
                    conn.Close()

                End If

            End If
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

        Next
        ' Formatting runs after all rows are written, because BB relies on N1 holding the last
        ' data row.
        BB(xlApp, xlSheet)

        ' Setting the print area to an empty string clears any print area, so the whole used range
        ' prints.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' Minimizes Excel so the form comes back into view; the workbook stays open and unsaved.
        xlApp.Application.WindowState = XlWindowState.xlMinimized
        MsgBox("列印完成")

    End Sub

    ''' <summary>
    ''' Adds a worksheet to the given workbook and casts the late-bound result to Worksheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return CType(xlBook.Worksheets.Add(), Excel.Worksheet)
    End Function

    ''' <summary>
    ''' Formats the sheet through the Excel selection: fonts by row, fixed column widths, header and
    ''' data row heights, a thin grid border over A4:I(N1), frozen header rows and a one-page
    ''' layout.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        ' The whole sheet is set to size 10 first; rows 1 to 3 are then raised to 28, 16 and 16.
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        xlSheet.Rows("1:1").Select
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 28
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        xlSheet.Rows("2:2").Select
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 16
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        xlSheet.Rows("3:3").Select
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 16
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = XlThemeFont.xlThemeFontNone
        End With
        ' Column widths are in Excel character units. Column E is widest (60) to hold the
        ' multi-line material descriptions.
        xlSheet.Columns("A:A").Select
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("B:B").Select
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("C:C").Select
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("D:D").Select
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("E:E").Select
        myExcel.Selection.ColumnWidth = 60
        xlSheet.Columns("F:F").Select
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("G:G").Select
        myExcel.Selection.ColumnWidth = 15
        xlSheet.Columns("H:H").Select
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Columns("I:I").Select
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Rows("4:4").Select
        myExcel.Selection.RowHeight = 40

        ' The selection is still row 4 at this point, so only the header row becomes bold.
        myExcel.Selection.Font.Bold = True
        ' Sets rows 5 to N1 to 80 points for the photos. When N1 is 0 the loop runs no times.
        For i = 5 To N1
            xlSheet.Rows(i & ":" & i).Select
            myExcel.Selection.RowHeight = 80
        Next i
        xlSheet.Columns("F:F").Select
        With myExcel.Selection
            .HorizontalAlignment = Constants.xlCenter
            .VerticalAlignment = Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Constants.xlContext
            .MergeCells = False
        End With
        位置1 = "A4:I" & Math.Max(N1, 4)
        xlSheet.Range(位置1).Select
        myExcel.Selection.Borders(XlBordersIndex.xlDiagonalDown).LineStyle = Constants.xlNone
        myExcel.Selection.Borders(XlBordersIndex.xlDiagonalUp).LineStyle = Constants.xlNone

        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeLeft)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeTop)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeBottom)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlEdgeRight)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlInsideVertical)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(XlBordersIndex.xlInsideHorizontal)
            .LineStyle = XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = XlBorderWeight.xlThin
        End With

        ' Selecting row 5 before freezing keeps rows 1 to 4 in place while the data scrolls.
        xlSheet.Rows("5:5").Select
        myExcel.ActiveWindow.FreezePanes = True
        myExcel.ActiveWindow.DisplayGridlines = False

        xlSheet.Range("F1").Select
        ' With PrintCommunication off, the PageSetup changes are collected and applied when it is
        ' turned back on, rather than going to the printer driver one at a time.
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
            .LeftMargin = myExcel.Application.InchesToPoints(0.25)
            .RightMargin = myExcel.Application.InchesToPoints(0.25)
            .TopMargin = myExcel.Application.InchesToPoints(0.75)
            .BottomMargin = myExcel.Application.InchesToPoints(0.75)
            .HeaderMargin = myExcel.Application.InchesToPoints(0.3)
            .FooterMargin = myExcel.Application.InchesToPoints(0.3)
            .PrintHeadings = False
            .PrintGridlines = False
            .PrintQuality = 600
            .CenterHorizontally = False
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Constants.xlAutomatic
            .BlackAndWhite = False
            ' Turning Zoom off lets FitToPagesWide and FitToPagesTall take effect, so the whole
            ' sheet is scaled onto a single page.
            .Zoom = False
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
    ''' Pastes the current PictureBox1 image into the sheet at cell A(N1), 70 points wide and nudged
    ''' 3 points right and down from that cell.
    ''' </summary>
    Private Sub GG(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        ' The transfer goes through the system clipboard, so this replaces whatever the user last
        ' copied, and PictureBox1 must already hold an image.
        Clipboard.SetDataObject(PictureBox1.Image)

        Dim a7 As String
        a7 = "A" & N1
        xlSheet.Range(a7).Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Width = 70
        myExcel.Selection.ShapeRange.IncrementLeft(3)
        myExcel.Selection.ShapeRange.IncrementTop(3)
    End Sub


End Class
