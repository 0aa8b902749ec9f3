' Builds a sample pricing line sheet in a new Excel workbook from the rows returned by the query
' held in 列印用SQL. On load, the form fills a hidden grid. Button11 then walks the grid and writes
' one sheet row per grid row, starting at row 4. Consecutive rows that share SO and 版次 form one
' block: the block's identifying columns are merged, and its first row receives the style's design
' picture. The fields N3, N4 and N1 hold the block's first row, the block's last row and the last
' written row, which is how the loop passes positions to CC, BB and GG. Each helper therefore
' reads whatever those fields held when it was called, and pictures reach Excel through the
' clipboard from the hidden PictureBox1.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel
Public Class 列印_樣品報價單
    ''' <summary>
    ''' Holds the rows shown in DataGridView1; Set_訂單清單1 clears it before each fill so that rows
    ''' from an earlier fill are not kept.
    ''' </summary>
    Dim ds1 As New DataSet()
    ''' <summary>
    ''' Last sheet row written by the loop. BB borders A4:P up to this row, so three grid rows give
    ''' N1 = 6 and borders on A4:P6.
    ''' </summary>
    Dim N1 As Integer
    ''' <summary>
    ''' First sheet row of the current SO/版次 block. GG pastes the picture at column A of this row,
    ''' and CC merges downward from it.
    ''' </summary>
    Dim N3 As Integer
    ''' <summary>
    ''' Last sheet row of the current block. Each continuation row moves it down by one, so CC's
    ''' merges cover the whole block.
    ''' </summary>
    Dim N4 As Integer
    ''' <summary>
    ''' Scratch range address shared by BB, CC and GG; each of them rebuilds it before use.
    ''' </summary>
    Dim 位置1 As String
    Private Sub Set_訂單清單1()
        ' Unbinds the grid before clearing the data set it was bound to, then rebinds it after the
        ' fill.
        DataGridView1.DataSource = Nothing : ds1.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        DataGridView1.AllowUserToAddRows = False
        ConnOpen()
        ' The query text is taken from the shared 列印用SQL. Button11 reads grid cells by the names
        ' SEASON, CUST, STYLE, 版次, 項次 and others, so the query must return columns with exactly
        ' those names.
        SQL1 = 列印用SQL
        CmdSet_For_DGV()
        da.Fill(ds1)
        DataGridView1.DataSource = ds1.Tables(0)
        conn.Close()
    End Sub
    '載入
    Private Sub 列印_樣品報價單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grids and the picture box only carry data and images for the export; the user never
        ' sees them.
        DataGridView1.Visible = False
        DataGridView2.Visible = False
        PictureBox1.Visible = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.ControlBox = False
        Call Set_訂單清單1()
    End Sub
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    ''' <summary>
    ''' Starts Excel, adds a sheet, formats it with AA, then writes one sheet row per grid row. CC
    ''' closes each block, GG places its picture, and BB borders the data area at the end.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Excel is made visible and maximised so the sheet can be watched while it fills; it is
        ' minimised again once the loop ends.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        ' Rows 1–3 hold the title, subtitle and column headers. Data therefore starts at row 4,
        ' and grid row i lands on sheet row i + 4.
        xlSheet.Cells(1, 1) = "EXAMPLE FOOTWEAR INC."
        xlSheet.Cells(2, 1) = "PRICING LINESHEET-lot"
        xlSheet.Cells(3, 1) = "SKETCH"
        xlSheet.Cells(3, 2) = "SEASON"
        xlSheet.Cells(3, 3) = "CUST"
        xlSheet.Cells(3, 4) = "FCTY"
        xlSheet.Cells(3, 5) = "STYLE"
        xlSheet.Cells(3, 6) = "STYLENAME"
        xlSheet.Cells(3, 7) = "COLOR"
        xlSheet.Cells(3, 8) = "SO"
        xlSheet.Cells(3, 9) = "Edition"
        xlSheet.Cells(3, 10) = "Item"
        xlSheet.Cells(3, 11) = "MATERIALS"
        xlSheet.Cells(3, 12) = "MATERIAL_CLASS"
        xlSheet.Cells(3, 13) = "OUTSOLE"
        xlSheet.Cells(3, 14) = "INSOLE"
        xlSheet.Cells(3, 15) = "FC"
        xlSheet.Cells(3, 16) = "REMARK"
        '新增表格大小設定
        AA(xlApp, xlSheet)

        ' Each row falls into one of three cases: the first row opens the first block; a row
        ' matching the previous row's SO and 版次 extends the current block; any other row closes
        ' the current block and opens a new one.
        For i = 0 To DataGridView1.Rows.Count - 1
            ' The first row has no previous row to compare with, so it always writes every column
            ' and starts a block.
            If i = 0 Then '如果為第一筆
                xlSheet.Cells(i + 4, 2) = DataGridView1.Rows.Item(i).Cells("SEASON").Value
                xlSheet.Cells(i + 4, 3) = DataGridView1.Rows.Item(i).Cells("CUST").Value
                xlSheet.Cells(i + 4, 4) = DataGridView1.Rows.Item(i).Cells("FCTY").Value
                xlSheet.Cells(i + 4, 5) = DataGridView1.Rows.Item(i).Cells("STYLE").Value
                xlSheet.Cells(i + 4, 6) = DataGridView1.Rows.Item(i).Cells("STYLENAME").Value
                xlSheet.Cells(i + 4, 7) = DataGridView1.Rows.Item(i).Cells("COLOR").Value
                xlSheet.Cells(i + 4, 8) = DataGridView1.Rows.Item(i).Cells("SO").Value
                xlSheet.Cells(i + 4, 9) = DataGridView1.Rows.Item(i).Cells("版次").Value
                xlSheet.Cells(i + 4, 10) = DataGridView1.Rows.Item(i).Cells("項次").Value
                xlSheet.Cells(i + 4, 11) = DataGridView1.Rows.Item(i).Cells("MATERIALS").Value
                xlSheet.Cells(i + 4, 12) = DataGridView1.Rows.Item(i).Cells("MATERIAL_CLASS").Value
                xlSheet.Cells(i + 4, 13) = DataGridView1.Rows.Item(i).Cells("OUTSOLE").Value
                xlSheet.Cells(i + 4, 14) = DataGridView1.Rows.Item(i).Cells("INSOLE").Value
                xlSheet.Cells(i + 4, 15) = DataGridView1.Rows.Item(i).Cells("FC").Value
                xlSheet.Cells(i + 4, 16) = DataGridView1.Rows.Item(i).Cells("REMARK").Value
                '更換圖片並且合併
                N3 = i + 4
                ' With N3 and N4 on the same row, a block of one row merges only single cells when
                ' CC runs.
                N4 = i + 4
                PictureBox1.Image = Nothing
                ConnOpen()
                ' Looks up a 設計圖 picture for this customer, style number and style name. SqlText
                ' doubles single quotes so that values stay inside their literals, but because the
                ' comparison is LIKE, any % or _ in the data acts as a wildcard.
                SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("CUST").Value) & "' AND 形體號 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLE").Value) & "' AND 形體名 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLENAME").Value) & "' AND 類別 LIKE N'" & "設計圖" & "'"
                CmdSet_For_dr()
                ' The first query only decides between pasting a picture and writing the
                ' placeholder text. When a match exists, the same query is run again and its image
                ' is loaded.
                If dr.Read = True Then
                    PictureBox1.Image = Nothing
                    ConnOpen()
                    SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("CUST").Value) & "' AND 形體號 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLE").Value) & "' AND 形體名 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLENAME").Value) & "' AND 類別 LIKE N'" & "設計圖" & "'"
                    CmdSet_For_dr()
                    Dim bit_in() As Byte
                    Dim mstream_in As System.IO.MemoryStream
                    ' TOP(1) returns at most one row, so the loop sets the image at most once.
                    Do While dr.Read = True
                        bit_in = CType(dr("圖片"), Byte())
                        mstream_in = New System.IO.MemoryStream(bit_in)
                        PictureBox1.Image = Image.FromStream(mstream_in)
                    Loop
                    conn.Close()
                    ' Runs only after the image is loaded, because GG copies PictureBox1.Image to
                    ' the clipboard.
                    GG(xlApp, xlSheet)
                Else
                    ' Column A gets this text instead of a picture, and CC later merges it across
                    ' the block like a picture cell.
                    xlSheet.Cells(i + 4, 1) = "系統中無圖片"
                    conn.Close()
                End If
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            ElseIf DataGridView1.Rows.Item(i - 1).Cells("SO").Value = DataGridView1.Rows.Item(i).Cells("SO").Value And DataGridView1.Rows.Item(i - 1).Cells("版次").Value = DataGridView1.Rows.Item(i).Cells("版次").Value Then '如果為以上一行的資料項次相同則新的項次往下帶並合併儲存格
                xlSheet.Cells(i + 4, 7) = DataGridView1.Rows.Item(i).Cells("COLOR").Value
                xlSheet.Cells(i + 4, 10) = DataGridView1.Rows.Item(i).Cells("項次").Value
                xlSheet.Cells(i + 4, 11) = DataGridView1.Rows.Item(i).Cells("MATERIALS").Value
                xlSheet.Cells(i + 4, 12) = DataGridView1.Rows.Item(i).Cells("MATERIAL_CLASS").Value
                xlSheet.Cells(i + 4, 13) = DataGridView1.Rows.Item(i).Cells("OUTSOLE").Value
                xlSheet.Cells(i + 4, 14) = DataGridView1.Rows.Item(i).Cells("INSOLE").Value
                xlSheet.Cells(i + 4, 15) = DataGridView1.Rows.Item(i).Cells("FC").Value
                xlSheet.Cells(i + 4, 16) = DataGridView1.Rows.Item(i).Cells("REMARK").Value
                ' Extends the current block down to this row.
                N4 = i + 4
                '更換照片
            ElseIf DataGridView1.Rows.Item(i - 1).Cells("SO").Value <> DataGridView1.Rows.Item(i).Cells("SO").Value Or DataGridView1.Rows.Item(i - 1).Cells("版次").Value <> DataGridView1.Rows.Item(i).Cells("版次").Value Then
                CC(xlApp, xlSheet)
                xlSheet.Cells(i + 4, 2) = DataGridView1.Rows.Item(i).Cells("SEASON").Value
                xlSheet.Cells(i + 4, 3) = DataGridView1.Rows.Item(i).Cells("CUST").Value
                xlSheet.Cells(i + 4, 4) = DataGridView1.Rows.Item(i).Cells("FCTY").Value
                xlSheet.Cells(i + 4, 5) = DataGridView1.Rows.Item(i).Cells("STYLE").Value
                xlSheet.Cells(i + 4, 6) = DataGridView1.Rows.Item(i).Cells("STYLENAME").Value
                xlSheet.Cells(i + 4, 7) = DataGridView1.Rows.Item(i).Cells("COLOR").Value
                xlSheet.Cells(i + 4, 8) = DataGridView1.Rows.Item(i).Cells("SO").Value
                xlSheet.Cells(i + 4, 9) = DataGridView1.Rows.Item(i).Cells("版次").Value
                xlSheet.Cells(i + 4, 10) = DataGridView1.Rows.Item(i).Cells("項次").Value
                xlSheet.Cells(i + 4, 11) = DataGridView1.Rows.Item(i).Cells("MATERIALS").Value
                xlSheet.Cells(i + 4, 12) = DataGridView1.Rows.Item(i).Cells("MATERIAL_CLASS").Value
                xlSheet.Cells(i + 4, 13) = DataGridView1.Rows.Item(i).Cells("OUTSOLE").Value
                xlSheet.Cells(i + 4, 14) = DataGridView1.Rows.Item(i).Cells("INSOLE").Value
                xlSheet.Cells(i + 4, 15) = DataGridView1.Rows.Item(i).Cells("FC").Value
                xlSheet.Cells(i + 4, 16) = DataGridView1.Rows.Item(i).Cells("REMARK").Value
                '更換圖片並且合併
                N3 = i + 4
                N4 = i + 4
                PictureBox1.Image = Nothing
                ConnOpen()
                SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("CUST").Value) & "' AND 形體號 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLE").Value) & "' AND 形體名 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLENAME").Value) & "' AND 類別 LIKE N'" & "設計圖" & "'"
                CmdSet_For_dr()
                If dr.Read = True Then
                    PictureBox1.Image = Nothing
                    ConnOpen()
                    SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("CUST").Value) & "' AND 形體號 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLE").Value) & "' AND 形體名 LIKE N'" & SqlText(DataGridView1.Rows.Item(i).Cells("STYLENAME").Value) & "' AND 類別 LIKE N'" & "設計圖" & "'"
                    CmdSet_For_dr()
                    Dim bit_in() As Byte
                    Dim mstream_in As System.IO.MemoryStream
                    Do While dr.Read = True
                        bit_in = CType(dr("圖片"), Byte())
                        mstream_in = New System.IO.MemoryStream(bit_in)
                        PictureBox1.Image = Image.FromStream(mstream_in)
                    Loop
                    conn.Close()
                    GG(xlApp, xlSheet)
                Else
                    xlSheet.Cells(i + 4, 1) = "系統中無圖片"
                    conn.Close()
                End If
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            End If
            ' Applies to whatever cells Excel has selected at this moment, which is set by the
            ' last Select made in AA, CC or GG.
            xlApp.Selection.Font.Bold = True
            ' After the loop ends this holds the last data row, which BB uses.
            N1 = i + 4
        Next

        ' The last block is still open after the loop, so it is merged here and the borders are
        ' drawn. This is skipped for an empty grid, where N1, N3 and N4 were never set by the
        ' loop.
        If DataGridView1.Rows.Count > 0 Then
            CC(xlApp, xlSheet)
            BB(xlApp, xlSheet)
        End If
        ' Clears any print area so the whole used range prints.
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()

        xlSheet.Range("B1").Select()
        ' The workbook is never saved here; Excel is minimised and left open with the sheet for
        ' the user.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancel: clears the shared query text so that no stale query remains, then closes the form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        列印用SQL = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Converts the value to text and doubles each single quote, so O'Neil becomes O''Neil and can
    ''' sit inside an N'...' literal.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function
    ''' <summary>
    ''' Adds a new worksheet to the given workbook and returns it as the sheet to fill.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

    ''' <summary>
    ''' Formats the still-empty sheet: the font and wrapping for every cell, the title sizes, row
    ''' heights, column widths, the header row's borders and tinted fill, frozen panes and the
    ''' merged title rows. It runs before any data is written, so these settings become the defaults
    ''' for the data rows.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 9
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
            .HorizontalAlignment = Excel.Constants.xlBoth
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        ' Every row gets a height of 45 as the data-row default; rows 1–3 are set to their own
        ' heights just below.
        myExcel.Selection.RowHeight = 45
        xlSheet.Range("A1").Select()
        myExcel.Selection.Font.Size = 22
        xlSheet.Range("A2").Select()
        myExcel.Selection.Font.Size = 18
        xlSheet.Rows("3:3").Select()
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 25
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 30
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 8.25
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("C:G").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("H:H").Select()
        myExcel.Selection.ColumnWidth = 6.75
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 5.75
        xlSheet.Columns("J:J").Select()
        myExcel.Selection.ColumnWidth = 4
        xlSheet.Columns("K:K").Select()
        myExcel.Selection.ColumnWidth = 45
        xlSheet.Columns("L:L").Select()
        myExcel.Selection.ColumnWidth = 12.75
        xlSheet.Columns("M:M").Select()
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Columns("N:N").Select()
        myExcel.Selection.ColumnWidth = 6.6
        xlSheet.Columns("O:O").Select()
        myExcel.Selection.ColumnWidth = 6
        xlSheet.Columns("P:P").Select()
        myExcel.Selection.ColumnWidth = 30

        ' Boxes every header cell in A3:P3 with thin lines and fills the row with a light accent
        ' tint.
        xlSheet.Range("A3:P3").Select()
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
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent1
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With
        ' Selecting row 4 before freezing keeps rows 1–3 in view while scrolling through the data.
        xlSheet.Rows("4:4").Select()
        myExcel.ActiveWindow.FreezePanes = True
        ' The title and subtitle each span the full A–P width of the table.
        xlSheet.Range("A1:P1").Select()
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
        End With
        xlSheet.Range("A2:P2").Select()
        myExcel.Selection.Merge
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
        End With
    End Sub

    ''' <summary>
    ''' Draws thin borders around and inside every data cell from A4 to column P of row N1. It must
    ''' run after the loop, once N1 holds the last row.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        位置1 = "A4:P" & N1
        xlSheet.Range(位置1).Select()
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

    Private Sub CC(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        位置1 = "A" & N3 & ":A" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "B" & N3 & ":B" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "C" & N3 & ":C" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "D" & N3 & ":D" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "E" & N3 & ":E" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "F" & N3 & ":F" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "H" & N3 & ":H" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
        位置1 = "I" & N3 & ":I" & N4
        xlSheet.Range(位置1).Select()
        myExcel.Selection.Merge
    End Sub

    ''' <summary>
    ''' Puts PictureBox1's image on the clipboard and pastes it onto the active sheet. The paste
    ''' lands at the selected cell, which is why A of row N3 is selected first.
    ''' </summary>
    Private Sub GG(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        ' Replaces whatever the user had on the clipboard.
        Clipboard.SetDataObject(PictureBox1.Image)
        位置1 = "A" & N3
        xlSheet.Range(位置1).Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        ' Sets the pasted picture's width to 8 points.
        myExcel.Selection.ShapeRange.Width = 8
    End Sub

End Class
