' Drives a Windows Forms screen for grouping lasts and shoe sketches under a mini-wall entry, and
' for exporting the selected lasts and sketches to a new Excel sheet laid out as a grid. Each list
' refresh follows one pattern: a SQL_製鞋系統管理 routine runs first, the shared da fills one of the
' form's DataSets (or dr is read row by row), and conn is then closed. Clicks cascade through the
' grids: a mini-wall row reloads its lasts, and a last row reloads its sketches, with the clicked
' numbers stored in AASS and SSDD just before the queries and image loads that follow. Printing
' makes two passes over the selected lasts, first to size the sheet and then to fill it, with N1
' and N2 as row and column offsets that RTFGRTFG turns into cell addresses.
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports ws = Microsoft.Office.Interop.Excel.Worksheet
Imports System.Drawing
Imports stdole
Imports Microsoft.Office.Interop.Excel

''' <summary>
''' Form for a mini-wall and its lasts and sketches; most of its state lives in the fields below and
''' in shared variables that each handler sets before it calls the SQL routines.
''' </summary>
Public Class 形體總表MINI_WALL
    ''' <summary>
    ''' One DataSet per grid: ds for the complete sketch list, ds1 for the mini-wall's lasts, ds2
    ''' for complete lasts, ds3 for the mini-wall's sketches and ds4 for the mini-wall list; each is
    ''' cleared before it is refilled, so rows don't pile up.
    ''' </summary>
    Dim ds As New Data.DataSet
    Dim ds1 As New Data.DataSet
    Dim ds2 As New Data.DataSet
    Dim ds3 As New Data.DataSet
    Dim ds4 As New Data.DataSet
    ''' <summary>
    ''' Number of checked lasts counted by the print routine; HH uses it to find the last column
    ''' that is filled.
    ''' </summary>
    Dim 楦頭最大數 As Integer
    ''' <summary>
    ''' Checked sketches for the last being counted during the first print pass, reset for each
    ''' last.
    ''' </summary>
    Dim 草圖計算數 As Integer
    ''' <summary>
    ''' Largest sketch count over all checked lasts, which sets how many five-row sketch blocks the
    ''' sheet gets.
    ''' </summary>
    Dim 草圖最大數 As Integer
    ''' <summary>
    ''' Row offset for the sketch blocks, always stepped by 5, so block k starts on row 10 + 5k.
    ''' </summary>
    Dim N1 As Integer
    ''' <summary>
    ''' Column offset for the lasts, stepped by 2 so that each last uses one wide column and one
    ''' narrow spacer column; RTFGRTFG maps 0, 2, …, 80 to columns B through CE.
    ''' </summary>
    Dim N2 As Integer
    ''' <summary>
    ''' Address strings built by RTFGRTFG from N1 and N2 and read by the drawing routines: 位置1 is
    ''' the row-6 image cell, 位置3 the spacer column, and the others are the ranges that get widths
    ''' or borders.
    ''' </summary>
    Dim 位置1 As String
    Dim 位置2 As String
    Dim 位置3 As String
    Dim 位置4 As String
    Dim 位置5 As String
    Dim 位置6 As String
    Dim 位置7 As String
    Dim 位置8 As String
    Dim 位置9 As String
    Dim 位置10 As String
    ''' <summary>
    ''' The Excel objects are created by the print button and used by every formatting routine
    ''' through Selection, so the sheet must stay active while they run.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private xlBook As Microsoft.Office.Interop.Excel.Workbook
    Private xlSheet As Microsoft.Office.Interop.Excel.Worksheet


    ''' <summary>
    ''' Reloads the complete sketch list for the last chosen in 資料完備的楦頭清單_dgv. Detaching the
    ''' DataSource and clearing ds before the fill stops the grid from showing the old rows while
    ''' they are being replaced.
    ''' </summary>
    Private Sub 草圖表清單()
        資料完備的鞋樣素描圖清單_dgv.DataSource = Nothing
        ds.Clear()
        資料完備的鞋樣素描圖清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料完備的鞋樣素描圖清單_dgv.ColumnHeadersHeight = 25
        資料完備的鞋樣素描圖清單_dgv.AllowUserToAddRows = False
        ' The fill below reads whatever query this call prepared, so it must come first.
        SQL_製鞋系統管理.SQL_草圖表清單()
        da.Fill(ds)
        資料完備的鞋樣素描圖清單_dgv.DataSource = ds.Tables(0)
        ' The connection is closed straight after the fill; every loader in this form pairs a SQL
        ' call with a close in this way.
        conn.Close()

        資料完備的鞋樣素描圖清單_dgv.Columns(0).Width = 120
        資料完備的鞋樣素描圖清單_dgv.Columns(1).Width = 120
        資料完備的鞋樣素描圖清單_dgv.Columns(2).Width = 120
        資料完備的鞋樣素描圖清單_dgv.Columns(3).Width = 40
        資料完備的鞋樣素描圖清單_dgv.Columns(4).Visible = False

        ' Every row starts unchecked, so the add-last button only acts on rows the user ticks
        ' after this refresh.
        For i = 0 To 資料完備的鞋樣素描圖清單_dgv.Rows.Count - 1
            資料完備的鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Reloads the lasts assigned to the current mini-wall, with tall rows so the last pictures can
    ''' be seen.
    ''' </summary>
    Private Sub Set_清單2()
        楦頭清單_dgv.DataSource = Nothing
        ds1.Clear()
        楦頭清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        楦頭清單_dgv.ColumnHeadersHeight = 25
        楦頭清單_dgv.AllowUserToAddRows = False
        楦頭清單_dgv.RowTemplate.Height = 60
        SQL_製鞋系統管理.SQL_清單2()
        da.Fill(ds1)
        楦頭清單_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        楦頭清單_dgv.Columns(0).Width = 100
        楦頭清單_dgv.Columns(1).Width = 70
        楦頭清單_dgv.Columns(2).Visible = False
        楦頭清單_dgv.Columns(3).Width = 70
        楦頭清單_dgv.Columns(4).Width = 40
        楦頭清單_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' Zoom layout scales each stored picture to fit the 60-pixel row and keeps its aspect
        ' ratio.
        Dim img As DataGridViewImageColumn = CType(楦頭清單_dgv.Columns("楦頭圖片"), DataGridViewImageColumn)
        img.ImageLayout = DataGridViewImageCellLayout.Zoom

        ' Only empty checkbox values are set to False, so saved selections from the database are
        ' kept. This also means the later "= True" tests compare against a Boolean and never
        ' against DBNull.
        For i = 0 To 楦頭清單_dgv.Rows.Count - 1
            If 楦頭清單_dgv.Rows(i).Cells("選擇").Value Is DBNull.Value Then
                楦頭清單_dgv.Rows(i).Cells("選擇").Value = False
            End If
        Next


    End Sub

    ''' <summary>
    ''' Reloads the list of complete lasts; it runs when the brand combo changes, so the query can
    ''' depend on the chosen brand.
    ''' </summary>
    Private Sub Set_楦頭清單()
        資料完備的楦頭清單_dgv.DataSource = Nothing
        ds2.Clear()
        資料完備的楦頭清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料完備的楦頭清單_dgv.ColumnHeadersHeight = 25
        資料完備的楦頭清單_dgv.AllowUserToAddRows = False
        SQL_製鞋系統管理.SQL_楦頭清單()
        da.Fill(ds2)
        資料完備的楦頭清單_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        ' Clears every checkbox so that each reload starts with no selection.
        For i = 0 To 資料完備的楦頭清單_dgv.Rows.Count - 1
            資料完備的楦頭清單_dgv.Rows(i).Cells("選擇").Value = False
        Next

        資料完備的楦頭清單_dgv.Columns(0).Width = 120
        資料完備的楦頭清單_dgv.Columns(1).Visible = False
    End Sub

    ''' <summary>
    ''' First half of loading 鞋樣素描圖清單_dgv, split from the fill so that a caller can set query
    ''' parameters and choose which SQL routine to run in between, as the print routine does with
    ''' PA12 and PA13.
    ''' </summary>
    Private Sub Set_DGV4載入前設定()
        鞋樣素描圖清單_dgv.DataSource = Nothing
        ds3.Clear()
        鞋樣素描圖清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        鞋樣素描圖清單_dgv.ColumnHeadersHeight = 25
        鞋樣素描圖清單_dgv.AllowUserToAddRows = False
        鞋樣素描圖清單_dgv.RowTemplate.Height = 60
    End Sub

    ''' <summary>
    ''' Second half: fills ds3 from the query prepared just before and binds it to the grid.
    ''' Set_DGV4載入前設定 must have run first so that ds3 is empty.
    ''' </summary>
    Private Sub Set_DGV4載入後設定()
        da.Fill(ds3)
        鞋樣素描圖清單_dgv.DataSource = ds3.Tables(0)
        conn.Close()
    End Sub


    ''' <summary>
    ''' Standard refresh of the mini-wall's sketch list for the current last, made of the before,
    ''' query, after and layout steps in that order.
    ''' </summary>
    Private Sub 清單3()
        Set_DGV4載入前設定()
        SQL_製鞋系統管理.SQL_清單3()
        Set_DGV4載入後設定()
        Set_grid3()
    End Sub

    ''' <summary>
    ''' Applies widths and image zoom and fills empty checkboxes; it needs the grid already bound,
    ''' because it looks up columns by index and by name.
    ''' </summary>
    Private Sub Set_grid3()
        鞋樣素描圖清單_dgv.Columns(0).Width = 120
        鞋樣素描圖清單_dgv.Columns(1).Width = 120
        鞋樣素描圖清單_dgv.Columns(2).Width = 120
        鞋樣素描圖清單_dgv.Columns(3).Width = 120
        鞋樣素描圖清單_dgv.Columns(4).Width = 120
        鞋樣素描圖清單_dgv.Columns(5).Width = 40
        鞋樣素描圖清單_dgv.Columns(6).Visible = False
        Dim img As DataGridViewImageColumn = CType(鞋樣素描圖清單_dgv.Columns("圖片"), DataGridViewImageColumn)
        img.ImageLayout = DataGridViewImageCellLayout.Zoom

        ' As with the lasts grid, only DBNull is replaced, so checked states that come from the
        ' query stay as they are.
        For i = 0 To 鞋樣素描圖清單_dgv.Rows.Count - 1
            If 鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value Is DBNull.Value Then
                鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reloads the mini-wall list that the form opens with and that is refreshed after a mini-wall
    ''' is added or deleted.
    ''' </summary>
    Private Sub Set_清單1()
        清單_dgv.DataSource = Nothing
        ds4.Clear()
        清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單_dgv.ColumnHeadersHeight = 25
        清單_dgv.AllowUserToAddRows = False
        SQL_製鞋系統管理.SQL_清單1()
        da.Fill(ds4)
        清單_dgv.DataSource = ds4.Tables(0)
        conn.Close()
        清單_dgv.Columns(0).Width = 100
        清單_dgv.Columns(1).Width = 60
        清單_dgv.Columns(2).Width = 140
    End Sub

    ''' <summary>
    ''' Fills the brand combo from the shared reader; Items.Clear runs first, so reloading never
    ''' duplicates entries.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_製鞋系統管理.SQL_型體控制表()
        品牌_cb.Items.Clear()
        While dr.Read
            品牌_cb.Items.Add(dr.Item("客戶簡稱"))
        End While
        conn.Close()

    End Sub

    ''' <summary>
    ''' Fills the season combo the same way; it runs on load and again after the season list is
    ''' edited.
    ''' </summary>
    Private Sub ComboBox7下拉表單資料載入()
        SQL_製鞋系統管理.SQL_季節清單()
        季節_cb.Items.Clear()
        While dr.Read
            季節_cb.Items.Add(dr.Item("SEASON"))
        End While
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads the last picture into PictureBox1. Each row read replaces the image, so when several
    ''' rows come back the last one wins, and when none come back the box stays empty.
    ''' </summary>
    Private Sub 圖片導入1()
        Dim img_data As Byte()
        Dim ms As System.IO.MemoryStream

        SQL_製鞋系統管理.SQL_楦頭圖片庫()

        PictureBox1.Image = Nothing

        While dr.Read
            img_data = New Byte() {}
            img_data = dr.Item("楦頭圖片")
            ' The stream is kept open because System.Drawing images built with FromStream need
            ' their stream for as long as the image is in use.
            ms = New System.IO.MemoryStream(img_data)
            PictureBox1.Image = System.Drawing.Image.FromStream(ms)
        End While
        conn.Close()

        ' Zoom fits the picture into the box without distorting it.
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom


    End Sub

    ''' <summary>
    ''' Same as 圖片導入1 but for a sketch picture into PictureBox2, reading the 圖片 column.
    ''' </summary>
    Private Sub 圖片導入2()
        Dim img_data As Byte()
        Dim ms As System.IO.MemoryStream

        SQL_製鞋系統管理.SQL_楦頭圖片庫1()

        PictureBox2.Image = Nothing

        While dr.Read
            img_data = New Byte() {}
            img_data = dr.Item("圖片")
            ms = New System.IO.MemoryStream(img_data)
            PictureBox2.Image = System.Drawing.Image.FromStream(ms)
        End While
        conn.Close()

        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom


    End Sub

    ''' <summary>
    ''' Startup: attaches the form to the JALRORIA MDI window, loads both combos and the mini-wall
    ''' list, and locks the three key textboxes.
    ''' </summary>
    Private Sub 形體總表MINI_WALL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is hosted in the JALRORIA MDI window, which is maximized along with it.
        Me.MdiParent = JALRORIA
        ' AutoScroll lets the maximized form scroll when its grids don't fit the window.
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        JALRORIA.WindowState = FormWindowState.Maximized

        ' The combos are filled before any list, so a mini-wall row clicked later can set their
        ' text to known values.
        Call ComboBox1下拉表單資料載入()

        Call ComboBox7下拉表單資料載入()

        Call Set_清單1()

        ' These textboxes are only filled from grid clicks and from the add button, so the user
        ' can't type keys that the queries would act on.
        MiniWall編號_tb.Enabled = False
        選中要刪除的楦頭_tb.Enabled = False
        選中要刪除的鞋樣素描_tb.Enabled = False
    End Sub

    ''' <summary>
    ''' A click on a mini-wall row makes it current: it copies its number, season and brand into the
    ''' controls and reloads its lasts.
    ''' </summary>
    Private Sub DataGridView5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' RowIndex is -1 for a header click, which has no row to read.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        MiniWall編號_tb.Text = 清單_dgv.Rows(e.RowIndex).Cells("MW編號").Value
        季節_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("季節").Value
        品牌_cb.Text = 清單_dgv.Rows(e.RowIndex).Cells("品牌").Value

        ' The last list is reloaded after the textbox is set, in case the query reads the
        ' mini-wall number from it.
        Call Set_清單2()

        選中要刪除的楦頭_tb.Text = ""
        選中要刪除的鞋樣素描_tb.Text = ""
    End Sub

    ''' <summary>
    ''' A click on one of the mini-wall's lasts records its number in AASS and in the delete
    ''' textbox, then reloads that last's sketches.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 楦頭清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' AASS is set before 清單3 runs, so the sketch query that follows has the clicked last.
        AASS = 楦頭清單_dgv.Rows(e.RowIndex).Cells("楦頭編號").Value

        選中要刪除的楦頭_tb.Text = 楦頭清單_dgv.Rows(e.RowIndex).Cells("楦頭編號").Value
        ' The sketch selection is cleared after the reload because the sketch that was chosen
        ' before may not belong to this last.
        Call 清單3()
        選中要刪除的鞋樣素描_tb.Text = ""
    End Sub

    ''' <summary>
    ''' A click on a sketch row marks it as the sketch to delete; nothing is reloaded.
    ''' </summary>
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 鞋樣素描圖清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If


        選中要刪除的鞋樣素描_tb.Text = 鞋樣素描圖清單_dgv.Rows(e.RowIndex).Cells("鞋樣素描圖編號").Value

    End Sub

    ''' <summary>
    ''' A click on a complete last sets AASS, then loads the complete sketch list and the last's
    ''' picture. The add-last button checks this value too, so whichever last grid was clicked most
    ''' recently decides which last gets added.
    ''' </summary>
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 資料完備的楦頭清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        AASS = 資料完備的楦頭清單_dgv.Rows(e.RowIndex).Cells("楦頭編號").Value
        Call 草圖表清單()
        Call 圖片導入1()
    End Sub

    ''' <summary>
    ''' A click on a complete sketch stores its number in SSDD and shows its picture in PictureBox2.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 資料完備的鞋樣素描圖清單_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        SSDD = 資料完備的鞋樣素描圖清單_dgv.Rows(e.RowIndex).Cells("鞋樣素描圖編號").Value

        Call 圖片導入2()
    End Sub

    ''' <summary>
    ''' A brand change reloads the complete-last list, and the lasts shown depend on the brand
    ''' selected.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 品牌_cb.SelectedIndexChanged
        Call Set_楦頭清單()
    End Sub

    ''' <summary>
    ''' Opens the list editor in season mode. Any open instance is closed first so that ShowDialog
    ''' starts fresh, and because ShowDialog blocks, the combo reload below sees the edits before
    ''' the flag is reset.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 新增季節清單_bt.Click
        清單修改.Close()
        季節清單修改 = True
        清單修改.ShowDialog()
        Call ComboBox7下拉表單資料載入()
        季節清單修改 = False
    End Sub

    ''' <summary>
    ''' Creates a new mini-wall entry: reads the highest existing number, adds one, pads it to eight
    ''' digits after "MW", inserts the entry and reloads the list.
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles 新增MINIWALL主題_bt.Click
        Dim AA As Integer
        ' Both combos must have a value because the new entry is saved with the chosen season and
        ' brand.
        If 季節_cb.Text = "" Or 品牌_cb.Text = "" Then
            MsgBox("季節與品牌沒有選擇")
            Exit Sub
        End If

        ' When no number exists yet the seed "MW00000000" is used, so the first entry gets
        ' MW00000001.
        SQL_製鞋系統管理.SQL_查詢MW編號()
        If dr.Read Then
            MiniWall編號_tb.Text = dr("MW編號").ToString
        Else
            MiniWall編號_tb.Text = "MW00000000"
        End If
        conn.Close()
        ' The eight digits to the right are parsed and incremented, for example MW00000041 gives
        ' 41 + 1 = 42.
        AA = Double.Parse(Strings.Right(MiniWall編號_tb.Text, 8)) + 1

        ' The zero padding depends on how many digits AA has, for example 42 falls in the 10–99
        ' branch and becomes "MW000000" & 42 = MW00000042, and anything from 10000000 up gets no
        ' zeros.
        If AA < 10 Then
            MiniWall編號_tb.Text = "MW0000000" & AA
        ElseIf AA > 9 And AA < 100 Then
            MiniWall編號_tb.Text = "MW000000" & AA
        ElseIf AA > 99 And AA < 1000 Then
            MiniWall編號_tb.Text = "MW00000" & AA
        ElseIf AA > 999 And AA < 10000 Then
            MiniWall編號_tb.Text = "MW0000" & AA
        ElseIf AA > 9999 And AA < 100000 Then
            MiniWall編號_tb.Text = "MW000" & AA
        ElseIf AA > 99999 And AA < 1000000 Then
            MiniWall編號_tb.Text = "MW00" & AA
        ElseIf AA > 999999 And AA < 10000000 Then
            MiniWall編號_tb.Text = "MW0" & AA
        ElseIf AA > 9999999 Then
            MiniWall編號_tb.Text = "MW" & AA
        End If

        ' The insert runs after the textbox holds the new number, and the entry is then shown by
        ' the list reload.
        SQL_製鞋系統管理.SQL_新增MINI_WALL_控制表()
        conn.Close()
        MsgBox("MINI WALL主體準備完畢")
        Call Set_清單1()
    End Sub

    ''' <summary>
    ''' Check-all and clear-all buttons: each sets the 選擇 cell on every row of one grid, in memory
    ''' only, until a save or add button reads them.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 全部選擇2_bt.Click
        For i = 0 To 資料完備的鞋樣素描圖清單_dgv.Rows.Count - 1
            資料完備的鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = True
        Next
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 全部取消2_bt.Click
        For i = 0 To 資料完備的鞋樣素描圖清單_dgv.Rows.Count - 1
            資料完備的鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = False
        Next

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        For i = 0 To 楦頭清單_dgv.Rows.Count - 1
            楦頭清單_dgv.Rows(i).Cells("選擇").Value = True
        Next
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles 全部取消_bt.Click
        For i = 0 To 楦頭清單_dgv.Rows.Count - 1
            楦頭清單_dgv.Rows(i).Cells("選擇").Value = False
        Next

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles 全部選擇1_bt.Click
        For i = 0 To 鞋樣素描圖清單_dgv.Rows.Count - 1
            鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = True
        Next
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles 全部取消1_bt.Click
        For i = 0 To 鞋樣素描圖清單_dgv.Rows.Count - 1
            鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Adds the last in AASS, and every checked complete sketch, to the current mini-wall. It
    ''' inserts only the records that the lookups don't find, so running it again with the same
    ''' selection adds nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 新增楦頭_bt.Click
        ' AASS is set by a click in either last grid and cleared at the end of this method, so a
        ' new click is needed before every add.
        If AASS = "" Then
            MsgBox("沒有選擇楦頭")
            Exit Sub
        End If

        Dim CC As Boolean
        ' The loop stops at the first checked row with CC True; reaching the final row with
        ' nothing checked shows a message. With an empty grid the loop body never runs, so CC
        ' stays False and the method returns without a message.
        For i = 0 To 資料完備的鞋樣素描圖清單_dgv.Rows.Count - 1
            CC = 資料完備的鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = True
            If CC = True Then Exit For
            If i = 資料完備的鞋樣素描圖清單_dgv.Rows.Count - 1 And CC = False Then
                MsgBox("沒有選擇鞋樣素描")
                Exit For
            End If
        Next
        If Not CC Then Exit Sub
        ' If the lookup returns a row the last is already in the mini-wall, and only when it
        ' returns none is a detail row inserted.
        SQL_製鞋系統管理.SQL_查閱MW編號()
        If dr.Read Then
        Else
            SQL_製鞋系統管理.SQL_新增MINI_WALL_明細表()
            conn.Close()
        End If
        conn.Close()

        ' Each pass updates the shared progress bar through 資料數 and 進度條; the bar and 最終數 are reset
        ' to 0 after the loop.
        For i = 0 To 資料完備的鞋樣素描圖清單_dgv.Rows.Count - 1
            資料數 = 資料完備的鞋樣素描圖清單_dgv.Rows.Count
            MyModule1.進度條()

            ' Only checked sketches are handled; PA7 carries the sketch number, and the sketch is
            ' inserted only if the lookup finds no existing row.
            If 資料完備的鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value = True Then
                PA7 = 資料完備的鞋樣素描圖清單_dgv.Rows(i).Cells("鞋樣素描圖編號").Value
                SQL_製鞋系統管理.SQL_讀取MW編號()
                If dr.Read Then
                Else
                    SQL_製鞋系統管理.SQL_新增MINI_WALL_草圖明細()
                    conn.Close()
                End If
                conn.Close()
            Else

            End If
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        ' Both mini-wall grids are reloaded so the new last and sketches appear, and clearing AASS
        ' then forces a fresh choice for the next add.
        Call Set_清單2()
        Call 清單3()
        AASS = ""
        MsgBox("新增完成")
    End Sub

    ''' <summary>
    ''' Saves the checkbox and 製造 value of every row in the mini-wall's last list, one update per
    ''' row, whether or not the row changed, with PA8–PA10 carrying the values to the update.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 楦頭存檔_bt.Click
        For i = 0 To 楦頭清單_dgv.Rows.Count - 1
            資料數 = 楦頭清單_dgv.Rows.Count
            MyModule1.進度條()

            PA8 = 楦頭清單_dgv.Rows(i).Cells("選擇").Value
            PA9 = 楦頭清單_dgv.Rows(i).Cells("製造").Value
            PA10 = 楦頭清單_dgv.Rows(i).Cells("楦頭編號").Value
            SQL_製鞋系統管理.SQL_修改MINI_WALL_明細表()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        MsgBox("存檔完成")
    End Sub

    ''' <summary>
    ''' Saves the checkbox of every sketch row through PA8 and PA9, one update per row; the print
    ''' routine reads these saved states back.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 鞋樣素描存檔_bt.Click
        For i = 0 To 鞋樣素描圖清單_dgv.Rows.Count - 1
            資料數 = 鞋樣素描圖清單_dgv.Rows.Count
            MyModule1.進度條()
            PA8 = 鞋樣素描圖清單_dgv.Rows(i).Cells("選擇").Value
            PA9 = 鞋樣素描圖清單_dgv.Rows(i).Cells("鞋樣素描圖編號").Value
            SQL_製鞋系統管理.SQL_更改MINI_WALL_草圖明細()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        MsgBox("存檔完成")
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the mini-wall entry, then its last details, then its sketch
    ''' details, and reloads all three related grids so nothing deleted stays on screen.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles 刪除選中Minwall主題_bt.Click
        Dim result As MsgBoxResult
        result = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        If result = MsgBoxResult.Ok Then

            SQL_製鞋系統管理.SQL_刪除MINI_WALL_控制表()
            conn.Close()
            SQL_製鞋系統管理.SQL_MINI_WALL_明細表()
            conn.Close()
            SQL_製鞋系統管理.SQL_MINI_WALL_草圖明細()
            conn.Close()

            MsgBox("刪除完成")
            Call Set_清單1()
            Call Set_清單2()
            Call 清單3()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, removes the chosen last from the mini-wall with two deletes, then
    ''' reloads the last and sketch grids.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 刪除楦頭_bt.Click
        Dim result As MsgBoxResult
        result = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        If result = MsgBoxResult.Ok Then

            SQL_製鞋系統管理.SQL_刪除MINI_WALL明細表()
            conn.Close()
            SQL_製鞋系統管理.SQL_刪除MINI_WALL_楦頭()
            conn.Close()

            MsgBox("刪除完成")
            Call Set_清單2()
            Call 清單3()

        End If

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the chosen sketch record and reloads the last and sketch grids.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 刪除素描資料_bt.Click
        Dim result As MsgBoxResult
        result = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        If result = MsgBoxResult.Ok Then

            SQL_製鞋系統管理.SQL_刪除素描資料()
            conn.Close()

            MsgBox("刪除完成")

            Call Set_清單2()
            Call 清單3()

        End If
    End Sub

    ''' <summary>
    ''' Exports the checked lasts and their checked sketches to a new Excel sheet. Pass one sizes
    ''' the layout, and pass two writes one column pair per last and one five-row block per sketch.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click

        楦頭最大數 = 0
        草圖最大數 = 0

        ' First pass: for each checked last, loads its sketches into 鞋樣素描圖清單_dgv through SQL_列印清單
        ' with PA12 and counts the checked rows. For example, lasts with 2 and 3 checked sketches
        ' give 楦頭最大數 = 2 and 草圖最大數 = 3.
        For i = 0 To 楦頭清單_dgv.Rows.Count - 1
            If 楦頭清單_dgv.Rows(i).Cells("選擇").Value = True Then
                楦頭最大數 += 1

                ' The sketch grid is reused as a scratch table, so the 選擇 values counted here come
                ' from the freshly filled data and not from earlier edits in the grid.
                Call Set_DGV4載入前設定()

                PA12 = 楦頭清單_dgv.Rows(i).Cells("楦頭編號").Value

                SQL_製鞋系統管理.SQL_列印清單()

                Call Set_DGV4載入後設定()
                Call Set_grid3()
                草圖計算數 = 0
                For j = 0 To 鞋樣素描圖清單_dgv.Rows.Count - 1
                    If 鞋樣素描圖清單_dgv.Rows(j).Cells("選擇").Value = True Then
                        草圖計算數 += 1
                    End If
                Next
                If 草圖計算數 > 草圖最大數 Then
                    草圖最大數 = 草圖計算數
                End If
            End If
        Next

        ' Excel is started, shown and maximized, and a new worksheet is made active, because the
        ' formatting routines work through the active Selection.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
        ' A1 holds the title made of brand, season and "MINI WALL"; HH later merges it across the
        ' used width.
        xlSheet.Cells(1, 1) = 品牌_cb.Text & " - " & 季節_cb.Text & " - " & "MINI WALL"


        ' Fixed row heights and the font are set before any content is laid out.
        Call AA(xlApp, xlSheet)


        ' One block of labels, with a 90-high image row and borders, per sketch slot, for example
        ' 草圖最大數 = 3 gives blocks at rows 10–14, 15–19 and 20–24.
        N1 = 0
        For k = 0 To 草圖最大數 - 1

            xlSheet.Cells(10 + N1, 1) = "Sketch"
            xlSheet.Cells(11 + N1, 1) = "STYLE #"
            xlSheet.Cells(12 + N1, 1) = "STYLE NAME"
            xlSheet.Cells(13 + N1, 1) = "LAST #"
            xlSheet.Cells(14 + N1, 1) = "OUTSOLE #"
            Call BB(xlApp, xlSheet)
            Call JJ(xlApp, xlSheet)

            N1 += 5
        Next

        N2 = 0
        ' Second pass: N2 advances by 2 per checked last, so the first last uses columns B and C,
        ' the second D and E, and so on.
        For i = 0 To 楦頭清單_dgv.Rows.Count - 1
            If 楦頭清單_dgv.Rows(i).Cells("選擇").Value = True Then

                ' The column widths are set before any content, and RTFGRTFG inside DD resolves
                ' the columns for the current N2.
                Call DD(xlApp, xlSheet)

                ' AASS selects the picture that 圖片導入1 loads into PictureBox1, which CC then
                ' pastes.
                AASS = 楦頭清單_dgv.Rows(i).Cells("楦頭編號").Value
                Call 圖片導入1()
                ' The 製造 value is written to row 3 only when the checkbox asks for it, while the
                ' last name always goes to row 8.
                If 列印_cb.Checked Then
                    xlSheet.Cells(3, 2 + N2) = 楦頭清單_dgv.Rows(i).Cells("製造").Value
                End If

                xlSheet.Cells(8, 2 + N2) = 楦頭清單_dgv.Rows(i).Cells("楦頭名").Value

                Call FF(xlApp, xlSheet)

                ' CC runs once, when PictureBox1 holds an image, and the counter is then pushed to
                ' its end bound to stop the loop; if no image was loaded, the loop runs through
                ' all its iterations and nothing is pasted.
                For p = 0 To 999999999

                    If PictureBox1.Image Is Nothing Then
                    Else
                        Call CC(xlApp, xlSheet)
                        p = 999999999
                    End If
                Next

                ' The sketch grid is refilled for this last through SQL_列印清單1 with PA13, and N1
                ' restarts at 0, so each last's sketches fill rows from row 10 down.
                Call Set_DGV4載入前設定()

                PA13 = 楦頭清單_dgv.Rows(i).Cells("楦頭編號").Value
                SQL_製鞋系統管理.SQL_列印清單1()
                Call Set_DGV4載入後設定()
                Call Set_grid3()
                N1 = 0
                For j = 0 To 鞋樣素描圖清單_dgv.Rows.Count - 1
                    If 鞋樣素描圖清單_dgv.Rows(j).Cells("選擇").Value = True Then
                        ' SSDD picks the sketch picture, and the four sketch fields go to rows
                        ' 11–14 of the block under the image row.
                        SSDD = 鞋樣素描圖清單_dgv.Rows(j).Cells("鞋樣素描圖編號").Value
                        Call 圖片導入2()
                        xlSheet.Cells(11 + N1, 2 + N2) = 鞋樣素描圖清單_dgv.Rows(j).Cells("型體編號").Value
                        xlSheet.Cells(12 + N1, 2 + N2) = 鞋樣素描圖清單_dgv.Rows(j).Cells("型體名稱").Value
                        xlSheet.Cells(13 + N1, 2 + N2) = 鞋樣素描圖清單_dgv.Rows(j).Cells("楦頭編號").Value
                        xlSheet.Cells(14 + N1, 2 + N2) = 鞋樣素描圖清單_dgv.Rows(j).Cells("模具編號").Value
                        Call GG(xlApp, xlSheet)


                        ' The same paste-once loop as for the last picture, here with PictureBox2
                        ' and EE.
                        For p = 0 To 999999999

                            If PictureBox2.Image Is Nothing Then
                            Else
                                Call EE(xlApp, xlSheet)
                                p = 999999999

                            End If
                        Next
                        ' Only checked sketches take a block, so a last with fewer sketches leaves
                        ' its lower blocks empty.
                        N1 += 5
                    Else

                    End If
                Next

                N2 += 2

            Else

            End If
        Next
        ' HH draws the title, row 3 and body borders across the full width; the print area is then
        ' cleared and B1 selected, so the workbook opens at the top.
        Call HH(xlApp, xlSheet)
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        ' The pictures and the two mini-wall grids are emptied after printing, because the grids
        ' hold the last scratch data from the print passes.
        PictureBox1.Image = Nothing
        PictureBox2.Image = Nothing
        楦頭清單_dgv.DataSource = Nothing
        ds1.Clear()
        鞋樣素描圖清單_dgv.DataSource = Nothing
        ds3.Clear()
    End Sub

    ''' <summary>
    ''' Adds a worksheet to the workbook and returns it, which becomes the sheet the print routine
    ''' writes to.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

    ''' <summary>
    ''' Turns N2 into Excel addresses. The If chain gives the image cell in row 6 (位置1) and the
    ''' spacer column (位置3) for even N2 from 0 to 80; an N2 that is odd or outside that range
    ''' matches no branch and leaves them as they were.
    ''' </summary>
    Private Sub RTFGRTFG()

        If N2 = 0 Then
            位置1 = "B6"
            位置3 = "C"
        ElseIf N2 = 2 Then
            位置1 = "D6"
            位置3 = "E"
        ElseIf N2 = 4 Then
            位置1 = "F6"
            位置3 = "G"
        ElseIf N2 = 6 Then
            位置1 = "H6"
            位置3 = "I"
        ElseIf N2 = 8 Then
            位置1 = "J6"
            位置3 = "K"
        ElseIf N2 = 10 Then
            位置1 = "L6"
            位置3 = "M"
        ElseIf N2 = 12 Then
            位置1 = "N6"
            位置3 = "O"
        ElseIf N2 = 14 Then
            位置1 = "P6"
            位置3 = "Q"
        ElseIf N2 = 16 Then
            位置1 = "R6"
            位置3 = "S"
        ElseIf N2 = 18 Then
            位置1 = "T6"
            位置3 = "U"
        ElseIf N2 = 20 Then
            位置1 = "V6"
            位置3 = "W"
        ElseIf N2 = 22 Then
            位置1 = "X6"
            位置3 = "Y"
        ElseIf N2 = 24 Then
            位置1 = "Z6"
            位置3 = "AA"
        ElseIf N2 = 26 Then
            位置1 = "AB6"
            位置3 = "AC"
        ElseIf N2 = 28 Then
            位置1 = "AD6"
            位置3 = "AE"
        ElseIf N2 = 30 Then
            位置1 = "AF6"
            位置3 = "AG"
        ElseIf N2 = 32 Then
            位置1 = "AH6"
            位置3 = "AI"
        ElseIf N2 = 34 Then
            位置1 = "AJ6"
            位置3 = "AK"
        ElseIf N2 = 36 Then
            位置1 = "AL6"
            位置3 = "AM"
        ElseIf N2 = 38 Then
            位置1 = "AN6"
            位置3 = "AO"
        ElseIf N2 = 40 Then
            位置1 = "AP6"
            位置3 = "AQ"
        ElseIf N2 = 42 Then
            位置1 = "AR6"
            位置3 = "AS"
        ElseIf N2 = 44 Then
            位置1 = "AT6"
            位置3 = "AU"
        ElseIf N2 = 46 Then
            位置1 = "AV6"
            位置3 = "AW"
        ElseIf N2 = 48 Then
            位置1 = "AX6"
            位置3 = "AY"
        ElseIf N2 = 50 Then
            位置1 = "AZ6"
            位置3 = "BA"
        ElseIf N2 = 52 Then
            位置1 = "BB6"
            位置3 = "BC"
        ElseIf N2 = 54 Then
            位置1 = "BD6"
            位置3 = "BE"
        ElseIf N2 = 56 Then
            位置1 = "BF6"
            位置3 = "BG"
        ElseIf N2 = 58 Then
            位置1 = "BH6"
            位置3 = "BI"
        ElseIf N2 = 60 Then
            位置1 = "BJ6"
            位置3 = "BK"
        ElseIf N2 = 62 Then
            位置1 = "BL6"
            位置3 = "BM"
        ElseIf N2 = 64 Then
            位置1 = "BN6"
            位置3 = "BO"
        ElseIf N2 = 66 Then
            位置1 = "BP6"
            位置3 = "BQ"
        ElseIf N2 = 68 Then
            位置1 = "BR6"
            位置3 = "BS"
        ElseIf N2 = 70 Then
            位置1 = "BT6"
            位置3 = "BU"
        ElseIf N2 = 72 Then
            位置1 = "BV6"
            位置3 = "BW"
        ElseIf N2 = 74 Then
            位置1 = "BX6"
            位置3 = "BY"
        ElseIf N2 = 76 Then
            位置1 = "BZ6"
            位置3 = "CA"
        ElseIf N2 = 78 Then
            位置1 = "CB6"
            位置3 = "CC"
        ElseIf N2 = 80 Then
            位置1 = "CD6"
            位置3 = "CE"
        End If

        ' The three branches differ only in how many letters the column names have: up to N2 = 22
        ' both are single letters, at 24 the last column is Z and the spacer AA, and above 24 both
        ' have two letters. For N2 = 4, N1 = 5 and 草圖最大數 = 2 this gives F:F, G:G, F15, F6:F9,
        ' F15:F19, A1:G1, B3:F3 and A6:G19.
        If N2 > 24 Then
            位置2 = Strings.Left(位置1, 2) & ":" & Strings.Left(位置1, 2)
            位置3 = Strings.Left(位置3, 2) & ":" & Strings.Left(位置3, 2)
            位置4 = Strings.Left(位置1, 2) & 10 + N1
            位置5 = Strings.Left(位置1, 2) & "6:" & Strings.Left(位置1, 2) & "9"
            位置6 = Strings.Left(位置1, 2) & 10 + N1 & ":" & Strings.Left(位置1, 2) & 14 + N1
            位置7 = "A1:" & Strings.Left(位置3, 2) & 1
            位置8 = "B3:" & Strings.Left(位置1, 2) & 3
            位置9 = "A6:" & Strings.Left(位置3, 2) & 5 * 草圖最大數 + 9
        ElseIf N2 = 24 Then
            位置2 = Strings.Left(位置1, 1) & ":" & Strings.Left(位置1, 1)
            位置3 = Strings.Left(位置3, 2) & ":" & Strings.Left(位置3, 2)
            位置4 = Strings.Left(位置1, 1) & 10 + N1
            位置5 = Strings.Left(位置1, 1) & "6:" & Strings.Left(位置1, 1) & "9"
            位置6 = Strings.Left(位置1, 1) & 10 + N1 & ":" & Strings.Left(位置1, 1) & 14 + N1
            位置7 = "A1:" & Strings.Left(位置3, 2) & 1
            位置8 = "B3:" & Strings.Left(位置1, 1) & 3
            位置9 = "A6:" & Strings.Left(位置3, 2) & 5 * 草圖最大數 + 9
        ElseIf N2 < 24 Then
            位置2 = Strings.Left(位置1, 1) & ":" & Strings.Left(位置1, 1)
            位置3 = Strings.Left(位置3, 1) & ":" & Strings.Left(位置3, 1)
            位置4 = Strings.Left(位置1, 1) & 10 + N1
            位置5 = Strings.Left(位置1, 1) & "6:" & Strings.Left(位置1, 1) & "9"
            位置6 = Strings.Left(位置1, 1) & 10 + N1 & ":" & Strings.Left(位置1, 1) & 14 + N1
            位置7 = "A1:" & Strings.Left(位置3, 1) & 1
            位置8 = "B3:" & Strings.Left(位置1, 1) & 3
            位置9 = "A6:" & Strings.Left(位置3, 1) & 5 * 草圖最大數 + 9
        End If

    End Sub

    ''' <summary>
    ''' Sets the base look of the sheet: one font for all cells, column A width 15, and fixed
    ''' heights for the title, 製造, image and spacer rows. Row 8, which holds the last name, keeps
    ''' its default height.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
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

        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 15

        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 25

        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 5

        xlSheet.Rows("3:3").Select()
        myExcel.Selection.RowHeight = 25

        xlSheet.Rows("4:5").Select()
        myExcel.Selection.RowHeight = 5

        xlSheet.Rows("6:6").Select()
        myExcel.Selection.RowHeight = 90

        xlSheet.Rows("7:7").Select()
        myExcel.Selection.RowHeight = 5

        xlSheet.Rows("9:9").Select()
        myExcel.Selection.RowHeight = 5

    End Sub

    ''' <summary>
    ''' Gives the first row of the current sketch block, 10 + N1, a height of 90 for the pasted
    ''' sketch picture.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        xlSheet.Rows(10 + N1 & ":" & 10 + N1).Select()
        myExcel.Selection.RowHeight = 90

    End Sub

    ''' <summary>
    ''' Pastes the last picture at 位置1 through the clipboard, so it must run while PictureBox1 holds
    ''' an image and the sheet is active.
    ''' </summary>
    Private Sub CC(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        RTFGRTFG()

        Clipboard.SetDataObject(PictureBox1.Image)
        ' The short pause gives the clipboard time to hold the image before Excel pastes it.
        Threading.Thread.Sleep(100)
        xlSheet.Range(位置1).Select()

        ' After pasting, the picture is the Selection, so the ShapeRange lines below resize the
        ' picture itself.
        myExcel.ActiveSheet.Paste()

        ' A landscape picture is fitted by width 90 and any other by height 85, so it fits the
        ' 90-high image row and the column width set by DD.
        If PictureBox1.Image.Height < PictureBox1.Image.Width Then
            myExcel.Selection.ShapeRange.Width = 90
        Else
            myExcel.Selection.ShapeRange.Height = 85
        End If

        ' The 2-point nudge moves the picture clear of the cell borders.
        myExcel.Selection.ShapeRange.IncrementLeft(2)
        myExcel.Selection.ShapeRange.IncrementTop(2)

    End Sub


    ''' <summary>
    ''' Sets the current last column to width 15 and its spacer column to width 1; the two ranges
    ''' come from RTFGRTFG.
    ''' </summary>
    Private Sub DD(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)


        RTFGRTFG()

        xlSheet.Columns(位置2).Select()
        myExcel.Selection.ColumnWidth = 15

        xlSheet.Columns(位置3).Select()
        myExcel.Selection.ColumnWidth = 1
    End Sub

    ''' <summary>
    ''' Pastes the sketch picture at 位置4, the first row of the current sketch block, and sizes it
    ''' with the same rules as CC.
    ''' </summary>
    Private Sub EE(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        RTFGRTFG()

        Clipboard.SetDataObject(PictureBox2.Image)
        ' A1 is selected before the target cell, so the paste position is set only by the Range
        ' select that follows.
        xlSheet.Cells(1, 1).Select()
        Threading.Thread.Sleep(100)
        xlSheet.Range(位置4).Select()

        myExcel.ActiveSheet.Paste()

        If PictureBox2.Image.Height < PictureBox2.Image.Width Then
            myExcel.Selection.ShapeRange.Width = 90
        Else
            myExcel.Selection.ShapeRange.Height = 85
        End If

        myExcel.Selection.ShapeRange.IncrementLeft(2)
        myExcel.Selection.ShapeRange.IncrementTop(2)

    End Sub

    ''' <summary>
    ''' Draws thin borders on rows 6–9 of the current last column, around the image, 製造 and name
    ''' area, and clears any diagonal lines.
    ''' </summary>
    Private Sub FF(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        RTFGRTFG()

        xlSheet.Range(位置5).Select()
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown)
            .LineStyle = Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp)
            .LineStyle = Excel.Constants.xlNone
        End With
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
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
    End Sub

    ''' <summary>
    ''' Draws thin borders on the current sketch block, rows 10 + N1 to 14 + N1 in the last column.
    ''' </summary>
    Private Sub GG(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        RTFGRTFG()

        xlSheet.Range(位置6).Select()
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
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With

    End Sub

    ''' <summary>
    ''' Final layout. N2 is set to the offset of the last filled column pair, for example 3 lasts
    ''' give N2 = 4, so RTFGRTFG returns ranges that end at column G.
    ''' </summary>
    Private Sub HH(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        N2 = 楦頭最大數 * 2 - 2

        RTFGRTFG()

        ' Every cell is centered and unmerged before the title range is merged, so only the title
        ' ends up merged.
        xlSheet.Cells.Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With

        ' The title row A1 is merged across the full used width and given an outer border only.
        xlSheet.Range(位置7).Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalDown)
            .LineStyle = Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlDiagonalUp)
            .LineStyle = Excel.Constants.xlNone
        End With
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

        ' Row 3, from B to the last filled column, gets an outer border with no inner lines.
        xlSheet.Range(位置8).Select()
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

        ' The body, from row 6 to the end of the last sketch block (5 × 草圖最大數 + 9), gets one outer
        ' border; gridlines are then turned off, so only the drawn borders show.
        xlSheet.Range(位置9).Select()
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

        myExcel.ActiveWindow.DisplayGridlines = False

    End Sub

    ''' <summary>
    ''' Borders the label cells in column A for the current sketch block, rows 10 + N1 to 14 + N1,
    ''' matching the blocks that GG draws in the last columns.
    ''' </summary>
    Private Sub JJ(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)

        位置10 = "A" & 10 + N1 & ":" & "A" & 14 + N1
        xlSheet.Range(位置10).Select()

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
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlThin
        End With

    End Sub

End Class
