' Builds a sample label for the current order and hands it to Excel. On load it queries header
' data into a hidden grid and copies that grid's first row into read-only text boxes, fills the
' color and category drop-downs, and loads the material grid. Picking a color fetches the size and
' serial number. Picking a category, once both of those are known, reloads the material grid with
' every row unchecked. The generate button appends the checked materials as a numbered list to the
' box for the chosen category, and the print button writes every field into a new worksheet that
' AA then formats.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Public Class 列印_樣品貼標
    ''' <summary>
    ''' ds is the binding source for 標籤1_dgv and ds1 for 標籤2_dgv; each is cleared before its grid is
    ''' reloaded.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    ''' <summary>
    ''' These hold the Excel instance, workbook and sheet created by the print button; each click
    ''' replaces all three.
    ''' </summary>
    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
#Region "DataGridView設定"
    ''' <summary>
    ''' Unbinds the grid before clearing ds, so a reload replaces the earlier rows instead of adding
    ''' to them.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        標籤1_dgv.DataSource = Nothing
        ds.Clear()
        標籤1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        標籤1_dgv.ColumnHeadersHeight = 25
        標籤1_dgv.AllowUserToAddRows = False
    End Sub

    Private Sub Set_DGV1載入後設定()
        ' Set_清單 calls SQL_標籤1清單 just before this fill, and the fill relies on that order; conn is
        ' closed once the table is loaded.
        da.Fill(ds)
        標籤1_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' The three steps must run in this order: reset the grid, run the query, then fill and bind.
    ''' </summary>
    Private Sub Set_清單()
        Call Set_DGV1載入前設定()
        Call SQL_標籤1清單()
        Call Set_DGV1載入後設定()
    End Sub

    Private Sub Set_DGV2載入前設定()
        標籤2_dgv.DataSource = Nothing
        ds1.Clear()
        標籤2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        標籤2_dgv.ColumnHeadersHeight = 25
        標籤2_dgv.AllowUserToAddRows = False
    End Sub

    Private Sub Set_DGV2載入後設定()
        da.Fill(ds1)
        標籤2_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        ' Runs after binding, when the bound columns are in place to be indexed.
        Call Set_grid2()
    End Sub

    Private Sub Set_清單2()
        Call Set_DGV2載入前設定()
        Call SQL_標籤2清單()
        Call Set_DGV2載入後設定()
    End Sub

    ''' <summary>
    ''' FillWeight values are relative: 40:300:170 out of 510 gives column 1 about 59% of the width
    ''' (300/510) and column 0 about 8%.
    ''' </summary>
    Private Sub Set_grid2()
        標籤2_dgv.Columns(0).FillWeight = 40
        標籤2_dgv.Columns(1).FillWeight = 300
        標籤2_dgv.Columns(2).FillWeight = 170
    End Sub

    ''' <summary>
    ''' Items is cleared first, so reloading never duplicates entries; every row of the result adds
    ''' one color, and conn is closed only after the last read.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        Call SQL_顏色下拉清單()
        Color_cb.Items.Clear()
        While dr.Read
            Color_cb.Items.Add(dr("顏色"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox2下拉表單資料載入()
        Call SQL_貼標對應名稱下拉()
        大項_cb.Items.Clear()
        While dr.Read
            大項_cb.Items.Add(dr("貼標對應名稱"))
        End While
        conn.Close()
    End Sub
    ''' <summary>
    ''' 標籤1_dgv is hidden because it only carries the header values copied on load. The disabled
    ''' boxes can't be typed in, so the material boxes change only through the generate and clear
    ''' buttons.
    ''' </summary>
    Private Sub Set_格式設定()
        標籤1_dgv.Visible = False
        流水號_tb.Visible = False
        ShoeName_tb.Enabled = False
        StyleNo_tb.Enabled = False
        Upper_tb.Enabled = False
        Season_tb.Enabled = False
        Size_tb.Enabled = False
        Date_tb.Enabled = False
        SO_tb.Enabled = False
        Customer_tb.Enabled = False
        Lining_tb.Enabled = False
        SockLining_tb.Enabled = False
        Bottom_tb.Enabled = False
    End Sub
#End Region
#Region "資料生成設定"
    ''' <summary>
    ''' The grids and drop-downs are loaded before the header boxes are filled, because the boxes
    ''' read from the freshly bound 標籤1_dgv.
    ''' </summary>
    Private Sub 列印_樣品貼標_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.ControlBox = False
        Call Set_清單()
        Call Set_清單2()
        Call ComboBox1下拉表單資料載入()
        Call ComboBox2下拉表單資料載入()
        Call Set_格式設定()

        ' Only the first result row is used, so the header shows one order even if the query
        ' returns several rows.
        ShoeName_tb.Text = 標籤1_dgv.Rows(0).Cells("型體名稱").Value
        StyleNo_tb.Text = 標籤1_dgv.Rows(0).Cells("型體號碼").Value
        Season_tb.Text = 標籤1_dgv.Rows(0).Cells("季節").Value
        Date_tb.Text = 標籤1_dgv.Rows(0).Cells("制單時間").Value
        SO_tb.Text = 標籤1_dgv.Rows(0).Cells("SO").Value
        Customer_tb.Text = 標籤1_dgv.Rows(0).Cells("客戶").Value
    End Sub

    ''' <summary>
    ''' Only the first row returned is read. If there is none, Size_tb and the hidden 流水號_tb keep
    ''' their earlier values.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Color_cb.SelectedIndexChanged
        Call SQL_樣品訂單清單連動()
        If dr.Read Then
            Size_tb.Text = dr("SIZE")
            流水號_tb.Text = dr("流水號")
        End If
        conn.Close()
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 大項_cb.SelectedIndexChanged
        ' The material grid is reloaded only after a color has supplied both size and serial
        ' number; until then, changing the category does nothing.
        If Size_tb.Text = "" Or 流水號_tb.Text = "" Then
            Exit Sub
        Else
            Call Set_清單2()
            ' Every row's 選擇 checkbox is reset, so each category starts with nothing checked.
            For ii As Integer = 0 To 標籤2_dgv.Rows.Count - 1 Step +1
                標籤2_dgv.Rows(ii).Cells("選擇").Value = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' For example, with 大項_cb set to "UPPER" and two rows checked, Upper_tb gets "1. name/desc 2.
    ''' name/desc " appended to whatever text it already holds.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 資料生成_bt.Click
        ' j counts the items appended in this click alone. A second click starts again at "1."
        ' after the existing text, which is why each box has its own clear button.
        Dim j As Integer = 0
        For ii As Integer = 0 To 標籤2_dgv.Rows.Count - 1 Step +1
            ' The category text must match one of the four exact strings below; any other value
            ' appends nothing even when rows are checked.
            If 標籤2_dgv.Rows(ii).Cells("選擇").Value = True Then
                If 大項_cb.Text = "UPPER" Then
                    Upper_tb.Text = Upper_tb.Text & CStr(j + 1) & ". " & 標籤2_dgv.Rows(ii).Cells("材料名稱").Value & "/" & 標籤2_dgv.Rows(ii).Cells("材料說明").Value & " "
                    j += 1
                End If
                If 大項_cb.Text = "LINING" Then
                    Lining_tb.Text = Lining_tb.Text & CStr(j + 1) & ". " & 標籤2_dgv.Rows(ii).Cells("材料名稱").Value & "/" & 標籤2_dgv.Rows(ii).Cells("材料說明").Value & " "
                    j += 1
                End If
                If 大項_cb.Text = "SOCK LINING" Then
                    SockLining_tb.Text = SockLining_tb.Text & CStr(j + 1) & ". " & 標籤2_dgv.Rows(ii).Cells("材料名稱").Value & "/" & 標籤2_dgv.Rows(ii).Cells("材料說明").Value & " "
                    j += 1
                End If
                If 大項_cb.Text = "BOTTOM" Then
                    Bottom_tb.Text = Bottom_tb.Text & CStr(j + 1) & ". " & 標籤2_dgv.Rows(ii).Cells("材料名稱").Value & "/" & 標籤2_dgv.Rows(ii).Cells("材料說明").Value & " "
                    j += 1
                End If
            End If
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 清除1_bt.Click
        Upper_tb.Text = ""
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 清除2_bt.Click
        Lining_tb.Text = ""
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 清除3_bt.Click
        SockLining_tb.Text = ""
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 清除4_bt.Click
        Bottom_tb.Text = ""
    End Sub
#End Region

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 確認列印_bt.Click
        ' Starts a new Excel instance through late binding and adds a workbook to it for this
        ' label.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        ' The new sheet is activated before AA runs, because AA works through Selection and
        ' ActiveSheet; those must point at this sheet.
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        ' Column A holds the labels for rows 1 to 8 and column B their values. Rows 3 to 6 hold
        ' the material lists, which AA merges across B to F.
        xlSheet.Cells(1, 1) = "Shoe Name : "
        xlSheet.Cells(2, 1) = "Style No : "
        xlSheet.Cells(3, 1) = "Upper : "
        xlSheet.Cells(4, 1) = "Lining : "
        xlSheet.Cells(5, 1) = "Sock Lining : "
        xlSheet.Cells(6, 1) = "Bottom : "
        xlSheet.Cells(7, 1) = "Season : "
        xlSheet.Cells(8, 1) = "Customer : "

        xlSheet.Cells(1, 2) = ShoeName_tb.Text
        xlSheet.Cells(2, 2) = StyleNo_tb.Text
        xlSheet.Cells(3, 2) = Upper_tb.Text
        xlSheet.Cells(4, 2) = Lining_tb.Text
        xlSheet.Cells(5, 2) = SockLining_tb.Text
        xlSheet.Cells(6, 2) = Bottom_tb.Text
        xlSheet.Cells(7, 2) = Season_tb.Text
        xlSheet.Cells(8, 2) = Customer_tb.Text

        ' Size, date and S/O share rows 7 and 8 with season and customer, placed in columns C to
        ' F.
        xlSheet.Cells(7, 3) = "Size : "
        xlSheet.Cells(7, 4) = Size_tb.Text

        xlSheet.Cells(1, 5) = "PURPOSE"
        xlSheet.Cells(2, 5) = "Color : "
        xlSheet.Cells(7, 5) = "Date : "
        xlSheet.Cells(8, 5) = "S/O# : "

        xlSheet.Cells(2, 6) = Color_cb.Text
        xlSheet.Cells(7, 6) = Date_tb.Text
        xlSheet.Cells(8, 6) = SO_tb.Text
        ' Formatting runs after the values are written, so the merges in AA keep the text already
        ' in column B.
        Call AA(xlApp, xlSheet)

        ' An empty print area lets Excel print the whole used range of the sheet.
        xlSheet.PageSetup.PrintArea = ""

        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' Excel is left open with the sheet unsaved and is minimized before the message and the
        ' form closing.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized

        MsgBox("列印完成")
        Call Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 取消列印_bt.Click
        列印用SQL = ""
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Formats the active sheet in place through Selection, so it assumes xlSheet is the active
    ''' sheet in myExcel.
    ''' </summary>
    Friend Shared Sub AA(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet)
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            '字型
            .Name = "微軟正黑體"
            '大小
            .Size = 10
            '字型是否刪除線
            .Strikethrough = False
            '設定上標
            .Superscript = False
            '設定下標
            .Subscript = False
            '設定外框
            .OutlineFont = False
            '設定陰影
            .Shadow = False
            '線樣式
            .Underline = Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Excel.XlThemeFont.xlThemeFontNone
        End With
        ' Column widths sum to 12 + 3×8 + 8 + 9 = 53 characters across A to F, which with the
        ' fit-to-one-page setting below decides the print scale.
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("B:D").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("E:E").Select()
        myExcel.Selection.ColumnWidth = 8
        xlSheet.Columns("F:F").Select()
        myExcel.Selection.ColumnWidth = 9
        '設定列高2
        xlSheet.Rows("1:8").Select()
        ' All eight used rows get the same height of 25 points, enough for wrapped material text
        ' to show a second line.
        myExcel.Selection.RowHeight = 25
        '儲存格合併
        xlSheet.Range("B2:D2").Select()
        ' B2:D2 holds the style number and stops at D, leaving E2 and F2 for the color label and
        ' value.
        myExcel.Selection.Merge
        '水平設定
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With

        '儲存格合併
        xlSheet.Range("B3:F3").Select()
        ' Rows 3 to 6 are merged from B to F so the long numbered material lists can wrap across
        ' the full label width.
        myExcel.Selection.Merge
        '水平設定
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With

        '儲存格合併
        xlSheet.Range("B4:F4").Select()
        myExcel.Selection.Merge
        '水平設定
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With

        '儲存格合併
        xlSheet.Range("B5:F5").Select()
        myExcel.Selection.Merge
        '水平設定
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With

        '儲存格合併
        xlSheet.Range("B6:F6").Select()
        myExcel.Selection.Merge
        '水平設定
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With
        '關閉格線
        myExcel.ActiveWindow.DisplayGridlines = False

        '頁面設定
        myExcel.Application.PrintCommunication = False 'Application 物件的 PrintCommunication 屬性
        '可用於加快格式設定和印表機設定變更的速度
        With myExcel.ActiveSheet.PageSetup
            .PrintTitleRows = "" '標題列
            .PrintTitleColumns = "" '標題行
        End With
        myExcel.Application.PrintCommunication = True '列印通訊
        ' Cleared again here, after the title rows and columns are committed.
        myExcel.ActiveSheet.PageSetup.PrintArea = "" '設定列印範圍
        myExcel.Application.PrintCommunication = False 'Application 物件的 PrintCommunication 屬性
        '可用於加快格式設定和印表機設定變更的速度
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = "" '左方
            .CenterHeader = "" '中間
            .RightHeader = "" '右面
            .LeftFooter = "" '左方
            .CenterFooter = "" '中間
            .RightFooter = "" '右面
            ' These margins work out to 6 mm on the left (0.2362 in × 25.4) and 2 mm on the other
            ' sides.
            .LeftMargin = myExcel.Application.InchesToPoints(0.236220472440945) '邊緣左
            .RightMargin = myExcel.Application.InchesToPoints(0.078740157480315) '邊緣右
            .TopMargin = myExcel.Application.InchesToPoints(0.078740157480315) '邊緣上
            .BottomMargin = myExcel.Application.InchesToPoints(0.078740157480315) '邊緣下
            .HeaderMargin = myExcel.Application.InchesToPoints(0) '邊緣頭
            .FooterMargin = myExcel.Application.InchesToPoints(0) '邊緣尾

            .PrintHeadings = False '標題
            .PrintGridlines = False '格線
            .PrintQuality = 203 '解析度

            .CenterHorizontally = True '水平置中
            .CenterVertically = True '垂直置中

            .Draft = False '草稿
            .PaperSize = 262 '大小
            .FirstPageNumber = Excel.Constants.xlAutomatic '起始頁碼
            .Order = Excel.XlOrder.xlDownThenOver '列印順序
            .BlackAndWhite = False '黑白
            ' With Zoom set to False, the two FitToPages values of 1 scale the whole sheet to
            ' exactly one page.
            .Zoom = False '縮小列印的工作表
            .FitToPagesWide = 1 '設定列印的頁寬
            .FitToPagesTall = 1 '設定列印的頁高
            .OddAndEvenPagesHeaderFooter = False '奇數偶數頁不同的頁首/尾
            .DifferentFirstPageHeaderFooter = False '首頁不同的頁首/尾
            .ScaleWithDocHeaderFooter = True '隨文件縮放頁首/尾
            .AlignMarginsHeaderFooter = True '與頁邊界對齊
            With .EvenPage '偶數頁
                .LeftHeader.Text = "" '左方
                .CenterHeader.Text = "" '中間
                .RightHeader.Text = "" '右面
                .LeftFooter.Text = "" '左方
                .CenterFooter.Text = "" '中間
                .RightFooter.Text = "" '右面
            End With
            With .FirstPage '第一頁
                .LeftHeader.Text = "" '左方
                .CenterHeader.Text = "" '中間
                .RightHeader.Text = "" '右面
                .LeftFooter.Text = "" '左方
                .CenterFooter.Text = "" '中間
            End With
        End With
        ' Turns communication back on, so every page setting above is applied in one batch.
        myExcel.Application.PrintCommunication = True '列印通訊
    End Sub

    ''' <summary>
    ''' Worksheets.Add inserts a new sheet before the active one and returns it, so the label never
    ''' goes on the workbook's default sheet.
    ''' </summary>
    Private Shared Function NewMethod(ByVal xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function
End Class
