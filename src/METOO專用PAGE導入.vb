' Imports sample-progress data from an Excel workbook into three database tables and shows the
' results in three grids. The import button checks that a season and customer are chosen and that
' the file name is not already recorded. It then opens the workbook in Excel and walks every sheet
' whose name starts with "PAGE". For each filled colour column on row 29 it inserts one header
' row, its UPPER rows and its other part rows. The Excel instance is kept in xlApp between clicks
' so that the display and save buttons can show or close it later.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public Class METOO專用PAGE導入
    Private ReadOnly ds As DataSet = New DataSet
    Private ReadOnly ds1 As DataSet = New DataSet
    Private ReadOnly ds2 As DataSet = New DataSet
    Private ReadOnly ds4 As DataSet = New DataSet
    Private ReadOnly ds5 As DataSet = New DataSet
    Private ReadOnly ds6 As DataSet = New DataSet

    ''' <summary>
    ''' Working values for the colour being imported; each is overwritten for every colour column
    ''' read.
    ''' </summary>
    Dim 編號, 顏色編號, 雙數資料, 面料編號 As String

    ''' <summary>
    ''' Holds the Excel instance opened by the import so that later button clicks can show or quit
    ''' it.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlSheet As Excel.Worksheet

    ''' <summary>
    ''' Counters for the import. 顏色數量 restarts on each PAGE sheet, 顏色總數 runs across the whole
    ''' workbook, and 面料數量 restarts for each colour.
    ''' </summary>
    Dim N1 As Integer
    Dim 顏色數量 As Integer = 0
    Dim 顏色總數 As Integer = 0
    Dim 面料數量 As Integer = 0


    ''' <summary>
    ''' Reloads the first grid from the query set up by SQL_樣品進度控制表METOO專用1. The width lines expect
    ''' that result to have at least nine columns.
    ''' </summary>
    Private Sub Set_清單()

        表單1_dgv.DataSource = Nothing
        ' Clearing ds before the fill stops a reload from appending to the rows of the previous
        ' import.
        ds.Clear()

        表單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單1_dgv.ColumnHeadersHeight = 25

        表單1_dgv.AllowUserToAddRows = False

        SQL_樣品進度控制表METOO專用1()
        da.Fill(ds)
        表單1_dgv.DataSource = ds.Tables(0)
        conn.Close()

        表單1_dgv.Columns(0).Width = 120
        表單1_dgv.Columns(1).Width = 100
        表單1_dgv.Columns(2).Width = 200
        表單1_dgv.Columns(3).Width = 200
        表單1_dgv.Columns(4).Width = 200
        表單1_dgv.Columns(5).Width = 80
        表單1_dgv.Columns(6).Width = 320
        表單1_dgv.Columns(7).Width = 320
        表單1_dgv.Columns(8).Width = 320

        表單1_dgv.EditMode = DataGridViewEditMode.EditOnEnter

    End Sub
    ''' <summary>
    ''' Same reload pattern for the second grid. Its column widths expect at least six result
    ''' columns.
    ''' </summary>
    Private Sub Set_清單1()

        表單2_dgv.DataSource = Nothing
        ds1.Clear()

        表單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單2_dgv.ColumnHeadersHeight = 25

        表單2_dgv.AllowUserToAddRows = False

        SQL_樣品進度控制表METOO專用2()
        da.Fill(ds1)
        表單2_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        表單2_dgv.Columns(0).Width = 120
        表單2_dgv.Columns(1).Width = 100
        表單2_dgv.Columns(2).Width = 100
        表單2_dgv.Columns(3).Width = 345
        表單2_dgv.Columns(4).Width = 200
        表單2_dgv.Columns(5).Width = 346

        表單2_dgv.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub
    ''' <summary>
    ''' Same reload pattern for the third grid. Its column widths expect at least four result
    ''' columns.
    ''' </summary>
    Private Sub Set_清單2()

        表單3_dgv.DataSource = Nothing
        ds2.Clear()

        表單3_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        表單3_dgv.ColumnHeadersHeight = 25

        表單3_dgv.AllowUserToAddRows = False

        SQL_樣品進度控制表METOO專用3()
        da.Fill(ds2)
        表單3_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        表單3_dgv.Columns(0).Width = 120
        表單3_dgv.Columns(1).Width = 100
        表單3_dgv.Columns(2).Width = 100
        表單3_dgv.Columns(3).Width = 300

        表單3_dgv.EditMode = DataGridViewEditMode.EditOnEnter
    End Sub

    Private Sub ComboBox7下拉表單資料載入()
        SQL_季節清單()
        ' The list is cleared before the rows are read, so loading again does not duplicate
        ' seasons.
        SEASON_cb.Items.Clear()
        While dr.Read
            SEASON_cb.Items.Add(dr.Item("SEASON"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' Fills the customer list from the 客戶簡稱 column of the rows read, replacing any earlier items.
    ''' </summary>
    Private Sub ComboBox2下拉表單資料載入()
        SQL_客戶簡稱()
        CUST_cb.Items.Clear()
        While dr.Read
            CUST_cb.Items.Add(dr.Item("客戶簡稱"))
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' Makes this form a maximized MDI child of the maximized JALRORIA form, then loads both combo
    ''' lists.
    ''' </summary>
    Private Sub METOO專用PAGE導入_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = My.Forms.JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        ComboBox7下拉表單資料載入()
        ComboBox2下拉表單資料載入()
    End Sub

    ''' <summary>
    ''' Draws a blue line under a row when its first-column value differs from the next row's, which
    ''' separates the groups in the grid.
    ''' </summary>
    Private Sub DataGridView2_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 表單2_dgv.RowPostPaint
        Using myPen As Pen = New Pen(System.Drawing.Color.Blue, 2)
        ' The last row has no following row to compare with, so no line is drawn for it.
        If e.RowIndex = 表單2_dgv.Rows.Count - 1 Then
            Return
        End If
        If 表單2_dgv(0, e.RowIndex).Value.ToString <> 表單2_dgv(0, e.RowIndex + 1).Value.ToString Then
            ' The line starts after the row header, if one is shown, and ends at the right edge of
            ' the visible columns less the horizontal scroll offset.
            Dim startX As Integer = IIf(表單2_dgv.RowHeadersVisible, 表單2_dgv.RowHeadersWidth, 0)
            Dim startY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim endX As Integer = startX + 表單2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 表單2_dgv.HorizontalScrollingOffset
            Dim endY As Integer = startY
            e.Graphics.DrawLine(myPen, startX, startY, endX, endY)
        Else
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Same group separator as the second grid, drawn here for the third grid.
    ''' </summary>
    Private Sub DataGridView3_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles 表單3_dgv.RowPostPaint
        Using myPen As Pen = New Pen(System.Drawing.Color.Blue, 2)
        If e.RowIndex = 表單3_dgv.Rows.Count - 1 Then
            Return
        End If
        If 表單3_dgv(0, e.RowIndex).Value.ToString <> 表單3_dgv(0, e.RowIndex + 1).Value.ToString Then
            Dim startX As Integer = IIf(表單3_dgv.RowHeadersVisible, 表單3_dgv.RowHeadersWidth, 0)
            Dim startY As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim endX As Integer = startX + 表單3_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 表單3_dgv.HorizontalScrollingOffset
            Dim endY As Integer = startY
            e.Graphics.DrawLine(myPen, startX, startY, endX, endY)
        Else
        End If
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles EXCEL導入_bt.Click
        ' Every inserted header row stores the season and customer, so the import cannot go ahead
        ' while either is blank.
        If CUST_cb.Text = "" Or SEASON_cb.Text = "" Then
            MsgBox("季節與客戶不可空白")
            Exit Sub
        End If


        ' If the dialog is cancelled, the import stops.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            file_name = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        ' A row returned by this lookup means the chosen file is already recorded, and the import
        ' is skipped.
        SQL_一筆檔案名稱()
        If dr.Read Then
            MsgBox("該檔案已入過系統")
            conn.Close()
        Else
            conn.Close()


            ' Any Excel instance left from an earlier import is quit before a new one is created,
            ' so xlApp refers to only one instance.
            If xlApp IsNot Nothing Then
                xlApp.Quit()
            End If
            xlApp = CreateObject("Excel.Application")
            xlApp.DisplayAlerts = False
            xlApp.Visible = True
            Dim xlBook As Object = xlApp.Workbooks.Open(file_name)

            N1 = xlBook.Sheets.Count()
            For x = 1 To N1
                Dim s As Object = xlBook.Sheets(x)

                ' Only sheets whose name begins with "PAGE" are imported. Other sheets are passed
                ' over.
                If Microsoft.VisualBasic.Left(s.Name, 4) = "PAGE" Then
                    ' s is the sheet of the workbook just
                    ' opened.
                    xlSheet = s
                    xlSheet.Activate()
                    顏色數量 = 0
                    ' Columns 3 to 10 of row 29 hold one colour per column. Each non-blank cell
                    ' there becomes one colour record.
                    For M4 = 3 To 10
                        If xlSheet.Cells(29, M4).value <> "" Then
                            顏色數量 += 1
                            顏色總數 += 1

                            ' The next 流水號 is taken from the highest one read. When no row comes
                            ' back, counting starts from PG00000000.
                            SQL_流水號()
                            If dr.Read Then
                                編號 = dr.Item("流水號").ToString
                            Else
                                編號 = "PG00000000"
                            End If
                            conn.Close()

                            ' The last eight characters are incremented and zero-padded back to
                            ' eight digits. For example, PG00000123 gives 123 + 1 = 124, which
                            ' falls in the 100 to 999 branch and becomes PG00000124.
                            Dim A As Integer = Microsoft.VisualBasic.Right(編號, 8) + 1
                            If A < 10 Then
                                編號 = "PG" & "0000000" & A
                            ElseIf A > 9 And A < 100 Then
                                編號 = "PG" & "000000" & A
                            ElseIf A > 99 And A < 1000 Then
                                編號 = "PG" & "00000" & A
                            ElseIf A > 999 And A < 10000 Then
                                編號 = "PG" & "0000" & A
                            ElseIf A > 9999 And A < 100000 Then
                                編號 = "PG" & "000" & A
                            ElseIf A > 99999 And A < 1000000 Then
                                編號 = "PG" & "00" & A
                            ElseIf A > 999999 And A < 10000000 Then
                                編號 = "PG" & "0" & A
                            ElseIf A > 9999999 Then
                                編號 = "PG" & A
                            Else
                            End If

                            ' The colour code counts across all PAGE sheets of the workbook. With
                            ' 3 colours on one sheet and 2 on the next, the codes run C01 to C05,
                            ' and a count of 12 gives C12.
                            If 顏色總數 < 10 Then
                                顏色編號 = "C" & "0" & 顏色總數
                            Else
                                顏色編號 = "C" & 顏色總數
                            End If



                            ' Scans column B from row 29 for the first label starting with "LOTS".
                            ' The cell in the current colour column on that row becomes the LOTS
                            ' value.
                            For L2 = 29 To 999
                                If Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 4) = "LOTS" Then
                                    雙數資料 = xlSheet.Cells(L2, M4).value
                                    Exit For
                                End If
                            Next

                            ConnOpen()
                            SQL1 = "INSERT INTO 樣品進度控制表METOO專用 (流水號, 季節, 客戶, S_N, C_N, COLOR_NO, COLOR, LOTS, 檔案名稱) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9)"
                            cmd.Connection = conn
                            cmd.CommandText = SQL1
                            ' cmd is reused for every insert, so its parameters are cleared before
                            ' each new set is added.
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@P1", 編號)
                            cmd.Parameters.AddWithValue("@P2", SEASON_cb.Text)
                            cmd.Parameters.AddWithValue("@P3", CUST_cb.Text)
                            ' S_N and C_N come from cells C2 and C3 of the sheet. Prefixing ""
                            ' turns an empty cell into an empty string parameter.
                            cmd.Parameters.AddWithValue("@P4", "" & xlSheet.Cells(2, 3).value)
                            cmd.Parameters.AddWithValue("@P5", "" & xlSheet.Cells(3, 3).value)
                            cmd.Parameters.AddWithValue("@P6", 顏色編號)
                            cmd.Parameters.AddWithValue("@P7", "" & xlSheet.Cells(29, M4).value)
                            cmd.Parameters.AddWithValue("@P8", "" & 雙數資料)
                            cmd.Parameters.AddWithValue("@P9", "" & file_name)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                            conn.Close()


                            面料數量 = 0
                            ' Each row above LOTS whose column B starts with UPPER, Upper or upper
                            ' adds one fabric record for this colour. The row itself supplies
                            ' UPPER, the next row ARTIDE and the row after that COLOR.
                            For L2 = 29 To 999
                                If Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) = "UPPER" Or Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) = "Upper" Or Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) = "upper" Then
                                    面料數量 += 1
                                    ' Fabric codes restart for every colour. The first gives UP01
                                    ' and the tenth gives UP10.
                                    If 面料數量 < 10 Then
                                        面料編號 = "UP" & "0" & 面料數量
                                    Else
                                        面料編號 = "UP" & 面料數量
                                    End If
                                    ConnOpen()
                                    SQL1 = "INSERT INTO 樣品進度表UPPER資料METOO專用 (流水號, COLOR_NO, UPPER_NO, UPPER, ARTIDE, COLOR) VALUES (@P1, @P2, @P3, @P4, @P5, @P6)"

                                    cmd.Connection = conn
                                    cmd.CommandText = SQL1
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@P1", 編號)
                                    cmd.Parameters.AddWithValue("@P2", 顏色編號)
                                    cmd.Parameters.AddWithValue("@P3", 面料編號)
                                    cmd.Parameters.AddWithValue("@P4", "" & xlSheet.Cells(L2, M4).value)
                                    cmd.Parameters.AddWithValue("@P5", "" & xlSheet.Cells(L2 + 1, M4).value)
                                    cmd.Parameters.AddWithValue("@P6", "" & xlSheet.Cells(L2 + 2, M4).value)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                    conn.Close()

                                ElseIf Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 4) = "LOTS" Then
                                    Exit For
                                End If
                            Next


                            ' A second pass over the same rows stores every remaining labelled row
                            ' as an other-part record. Blank labels are skipped, the scan stops at
                            ' LOTS, and labels starting with Upper, Article or Color are excluded
                            ' because the pass above already covers them.
                            For L2 = 29 To 999
                                If Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 4) = "" Then
                                ElseIf Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 4) = "LOTS" Then
                                    Exit For
                                ElseIf Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) <> "UPPER" And Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) <> "Upper" And Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) <> "upper" And Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 7) <> "Article" And Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 5) <> "Color" And Microsoft.VisualBasic.Left(xlSheet.Cells(L2, 2).value, 4) <> "LOTS" Then

                                    ConnOpen()
                                    SQL1 = "INSERT INTO 樣品進度表其他部件資料METOO專用 (流水號, COLOR_NO, Descriptin_N, Description) VALUES (@P1, @P2, @P3, @P4)"

                                    cmd.Connection = conn
                                    cmd.CommandText = SQL1
                                    cmd.Parameters.Clear()
                                    cmd.Parameters.AddWithValue("@P1", 編號)
                                    cmd.Parameters.AddWithValue("@P2", 顏色編號)
                                    ' The column B label is stored as the part name, and the cell
                                    ' in the colour column is stored as its description.
                                    cmd.Parameters.AddWithValue("@P3", "" & xlSheet.Cells(L2, 2).value)
                                    cmd.Parameters.AddWithValue("@P4", "" & xlSheet.Cells(L2, M4).value)
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                    conn.Close()
                                End If

                            Next


                        Else
                            ' Setting the loop variable to 10 ends the column loop, so the first
                            ' blank colour cell stops the scan of later columns on this sheet.
                            M4 = 10
                        End If
                    Next

                End If

            Next x
            ' The three grids are reloaded only after every sheet has been inserted, so they show
            ' the new rows.
            Set_清單()
            Set_清單1()
            Set_清單2()

            ' Excel stays open but hidden after the import, and the display button can show it
            ' again.
            xlApp.Visible = False
        End If

        ' The message reports the number of colours across the whole workbook. The counters are
        ' then reset so the next import starts again from C01.
        MsgBox("導入顏色數量為 " & 顏色總數 & " 筆")
        N1 = 0
        顏色數量 = 0
        顏色總數 = 0
        面料數量 = 0

    End Sub

    ''' <summary>
    ''' Shows the Excel instance kept from the last import, if there is one.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles EXCEL顯示_bt.Click
        If xlApp IsNot Nothing Then
            xlApp.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Unbinds and clears all three grids, then shows and quits the kept Excel instance and drops
    ''' the reference. A later import then opens a fresh instance.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click

        表單1_dgv.DataSource = Nothing
        ds.Clear()
        表單2_dgv.DataSource = Nothing
        ds1.Clear()
        表單3_dgv.DataSource = Nothing
        ds2.Clear()

        If xlApp IsNot Nothing Then
            xlApp.Visible = True
            xlApp.Quit()
            xlApp = Nothing
        End If
    End Sub
End Class
