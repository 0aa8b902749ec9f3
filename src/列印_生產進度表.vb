' Lets the user pick a production factory, lists that factory's open orders, and exports them to a
' formatted Excel progress sheet. Loading the form fills the factory grid. Clicking a factory row
' stores its name in ASS and reloads the order grid filtered by that name. The export button
' copies the order grid cell by cell into a new workbook from row 4 down, records the last row
' index in N1, and then hands the sheet to BB. BB merges headers and sets widths, number formats,
' fills, borders and freeze panes, sizing its data ranges from N1. The export depends on ASS and
' N1, so a factory must be clicked before exporting.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Public Class 列印_生產進度表
    Public Property ThisWorkbook As Object
    Public Property ActiveWorkbook As Object
    ''' <summary>
    ''' Holds the order list bound to DataGridView1. ReadOnly fixes only the reference, so the same
    ''' DataSet is cleared and refilled on every factory click.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    ''' <summary>
    ''' Holds the factory list bound to 工廠_DGV. It is cleared and refilled by Set_工廠清單 in the same
    ''' way.
    ''' </summary>
    Private ReadOnly ds1 As New DataSet
    ''' <summary>
    ''' Zero-based index of the last order row written by the export. BB turns it into sheet row
    ''' bounds as N1 + 5, one row past the last data row at N1 + 4. It is not reset when the grid is
    ''' empty, so in that case the previous value, or 0, is used.
    ''' </summary>
    Private N1 As Integer = 0
    ''' <summary>
    ''' Name of the factory picked in 工廠_DGV. It filters the order query and becomes the export
    ''' sheet's name. An empty string means no factory has been picked yet.
    ''' </summary>
    Private ASS As String
    ''' <summary>
    ''' Excel objects from the last export, held in fields and passed to BB as parameters. The
    ''' export minimizes Excel and leaves it running rather than quitting it.
    ''' </summary>
    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet

    ''' <summary>
    ''' Rebuilds the factory picker, one row per factory, from orders that are not cancelled and
    ''' still have unshipped quantity. The right outer join keeps every such factory even when
    ''' METOO選擇按鈕 has no row whose 對應 matches; in that case 選擇 comes back null. The loop at the end
    ''' sets every 選擇 cell to False, so the checkbox column starts unchecked either way.
    ''' </summary>
    Private Sub Set_工廠清單()
        工廠_DGV.DataSource = Nothing : ds1.Clear()
        工廠_DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '顯示標題TXT
        工廠_DGV.ColumnHeadersHeight = 25 '欄位抬頭高度
        工廠_DGV.AllowUserToAddRows = False '不顯示底行

        ' The statement text goes into SQL1 before CmdSet_For_DGV and da.Fill are called. The fill
        ' runs between ConnOpen and conn.Close.
        ConnOpen()
        SQL1 = "SELECT METOO選擇按鈕.選擇, QQ.生產工廠
                FROM   METOO選擇按鈕 RIGHT OUTER JOIN
                      (SELECT   TOP (100) PERCENT 生產工廠 FROM 訂單控制表 WHERE (CXL = 0) AND (訂單數量 - 出貨數量 > 0) 
                       GROUP BY 生產工廠 ORDER BY 生產工廠) AS QQ ON METOO選擇按鈕.對應 = QQ.生產工廠"
        CmdSet_For_DGV()
        ' Fill appends rows to ds1's existing table. The Clear above is what stops a second load
        ' from listing each factory twice.
        da.Fill(ds1)
        工廠_DGV.DataSource = ds1.Tables(0)
        conn.Close()
        工廠_DGV.Columns(0).FillWeight = 30  '顯示比例
        工廠_DGV.Columns(1).FillWeight = 100  '顯示比例
        ' This loop runs after binding because cell values only exist once the DataSource rows are
        ' in the grid. With no open orders it runs zero times.
        For x = 0 To 工廠_DGV.Rows.Count - 1
            工廠_DGV.Rows(x).Cells("選擇").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Reloads DataGridView1 with the open orders of the factory held in ASS. Unbinding and
    ''' clearing ds first keeps the old rows from mixing with the new fill. The column aliases
    ''' chosen here are the names Button11_Click reads cells by, so renaming an alias breaks the
    ''' export.
    ''' </summary>
    Private Sub Set_訂單清單()
        DataGridView1.DataSource = Nothing : ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '顯示標題TXT
        DataGridView1.ColumnHeadersHeight = 25 '欄位抬頭高度
        DataGridView1.AllowUserToAddRows = False '不顯示底行

        ConnOpen()
        ' Single quotes in ASS are doubled so the name stays inside the string literal. The value
        ' goes into LIKE without wildcards, so a name containing no % or _ matches only that exact
        ' factory. A row counts as open when CXL is 0 or null and ordered minus shipped quantity
        ' is non-zero. Rows are sorted newest order number first, then by 客戶交期1, style number, 顏色
        ' and 楦型.
        SQL1 = "SELECT  訂單明細表抬頭.下單日 AS 接單日, 訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 
                            訂單控制表.GOODBOX AS 型體名稱, 訂單控制表.型體號碼, 訂單控制表.年份季度, 訂單控制表.TVW AS 楦型, 
                            訂單控制表.APMA確認 AS 顏色, 訂單控制表.訂單數量, 訂單控制表.工廠回復交期 AS 最後交期, 訂單控制表.BUYER, 
                            訂單控制表.材質, 訂單控制表.東莞業務備註, 訂單控制表.LEATHER AS 手剪全套, 訂單控制表.LEA_Note AS 斬刀全套, 
                            訂單控制表.面料, 訂單控制表.副料, 訂單控制表.中底, 訂單控制表.鞋墊, 訂單控制表.大底, 訂單控制表.跟, 
                            訂單控制表.包裝確認時間 AS 包裝, 訂單控制表.裁斷時間 AS 裁斷, 訂單控制表.針車時間 AS 針車, 
                            訂單控制表.成型時間 AS 成形, 訂單控制表.驗貨時間 AS 驗貨, 訂單控制表.工廠進度表備註1 AS 驗貨結果, 
                            訂單控制表.工廠進度表備註2 AS 工廠備註, 訂單控制表.驗貨報告圖片
                    FROM    訂單控制表 LEFT OUTER JOIN
                            訂單明細表抬頭 ON 訂單控制表.客戶訂單號 = 訂單明細表抬頭.客戶訂單號 AND 
                            訂單控制表.訂單流水號 = 訂單明細表抬頭.訂單流水號
                    WHERE  (訂單控制表.CXL = 0 OR
                            訂單控制表.CXL IS NULL) AND (訂單控制表.訂單數量 - 訂單控制表.出貨數量 <> 0) AND (訂單控制表.生產工廠 LIKE '" & Replace(ASS, "'", "''") & "')
                    ORDER BY   訂單控制表.訂單流水號 DESC, 訂單控制表.客戶交期1, 訂單控制表.型體號碼, 顏色, 楦型"
        CmdSet_For_DGV()
        da.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Resets ASS so the export refuses to run until a factory is clicked. The window becomes a
    ''' sizable tool window with no control box, which leaves Button1 as the way to close it.
    ''' Checkboxes 1, 3, 4, 5 and 6 are hidden, so only 2 and 7 remain visible.
    ''' </summary>
    Private Sub 生產進度表列印_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ASS = "" : Me.FormBorderStyle = FormBorderStyle.SizableToolWindow : Me.ControlBox = False
        CheckBox1.Visible = False : CheckBox3.Visible = False : CheckBox6.Visible = False : CheckBox5.Visible = False : CheckBox4.Visible = False
        Set_工廠清單()
    End Sub

#Region "匯出EXCEL dradeno 量產進度管理表"

    ''' <summary>
    ''' Makes the clicked row the single selection: that row's 選擇 is set True, every other row's is
    ''' set False, and the order grid is reloaded for it. Header clicks arrive with RowIndex -1 and
    ''' are ignored. If 生產工廠 is DBNull, ToString yields an empty string, so ASS stays empty and the
    ''' export still asks for a factory.
    ''' </summary>
    Private Sub 工廠_DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 工廠_DGV.CellClick
        If e.RowIndex = -1 Then Exit Sub
        For x = 0 To 工廠_DGV.Rows.Count - 1
            If e.RowIndex = x Then
                工廠_DGV.Rows(x).Cells("選擇").Value = True '顯示為真
                ASS = 工廠_DGV.Rows(x).Cells("生產工廠").Value.ToString
                ' This call sits inside the loop but runs only for the matching row, so the order
                ' query runs once per click.
                Set_訂單清單()
            Else
                工廠_DGV.Rows(x).Cells("選擇").Value = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Exports the order grid to a new Excel workbook. Row 1 holds the title and a note, row 2 the
    ''' group labels over N:O and P:AB, and row 3 the 28 column headings A to AB. Orders start at
    ''' row 4, and BB then formats the sheet using the row count in N1. The form closes once Excel
    ''' has been filled.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click '輸出EXCEL
        If ASS = "" Then MsgBox("請先選擇工廠") : Exit Sub
        ' Excel is started through CreateObject and made visible with alerts on, so the user
        ' watches the sheet being built.
        xlApp = CreateObject("Excel.Application")
        xlApp.Visible = True '可視
        xlApp.DisplayAlerts = True '顯示警告訊息
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized '開啟後帶到最上層
        xlBook = xlApp.Workbooks.Add ' 在指定的開啟新的活頁簿
        ' Worksheets.Add with no arguments inserts the new sheet before the active one. It
        ' therefore becomes Sheets(1), and the workbook's default sheet moves to position 2, where
        ' it is deleted after formatting.
        xlSheet = NewMethod(xlBook) '新增工作表不帶任何參數
        ' Selecting and activating the new sheet makes it the active window's sheet. BB's Select
        ' calls, FreezePanes and DisplayGridlines all act on the active window, so this must
        ' happen first.
        xlApp.Sheets(1).Select()
        xlBook.Activate()
        xlSheet.Activate() '選定工作表
        ' Excel rejects sheet names longer than 31 characters or containing characters such as / \
        ' ? * [ ] :, so a factory name like that makes this assignment throw.
        xlApp.Sheets(1).Name = ASS ' Name the first worksheet.
        xlSheet.Range("A1").Select() '選定顯示

        ' Chr(13) & Chr(10) split the note into two lines. BB later merges M1:AB1 with wrapping so
        ' both lines show.
        xlSheet.Cells(1, 13) = "淺藍色欄位為系統輸出，請勿做任何更改" & Chr(13) & Chr(10) & "淺綠色欄位為巨益辦公室填入"
        ' These labels sit at the left of ranges that BB merges: N2:O2 spans 手剪全套 and 斬刀全套, and
        ' P2:AB2 spans 面料 through 工廠備註.
        xlSheet.Cells(2, 14) = "量產樣品"
        xlSheet.Cells(2, 16) = "PRODUCTION"
        ' Row 3 headings follow the same column order as the data loop below, A=1 through AB=28.
        ' Adding a column means changing both lists and the ranges in BB.
        xlSheet.Cells(3, 1) = "接單日"
        xlSheet.Cells(3, 2) = "巨益PO#"
        xlSheet.Cells(3, 3) = "客戶PO#"
        xlSheet.Cells(3, 4) = "型體名稱"
        xlSheet.Cells(3, 5) = "型體號碼"
        xlSheet.Cells(3, 6) = "年份季度"
        xlSheet.Cells(3, 7) = "楦型"
        xlSheet.Cells(3, 8) = "顏色"
        xlSheet.Cells(3, 9) = "訂單數"
        xlSheet.Cells(3, 10) = "最後交期"
        xlSheet.Cells(3, 11) = "BUYER"
        xlSheet.Cells(3, 12) = "材質"
        xlSheet.Cells(3, 13) = "東莞業務備註"
        xlSheet.Cells(3, 14) = "手剪全套"
        xlSheet.Cells(3, 15) = "斬刀全套"
        xlSheet.Cells(3, 16) = "面料"
        xlSheet.Cells(3, 17) = "副料"
        xlSheet.Cells(3, 18) = "中底"
        xlSheet.Cells(3, 19) = "鞋墊"
        xlSheet.Cells(3, 20) = "大底"
        xlSheet.Cells(3, 21) = "跟"
        xlSheet.Cells(3, 22) = "包裝"
        xlSheet.Cells(3, 23) = "裁斷"
        xlSheet.Cells(3, 24) = "針車"
        xlSheet.Cells(3, 25) = "成型"
        xlSheet.Cells(3, 26) = "驗貨"
        xlSheet.Cells(3, 27) = "驗貨結果"
        xlSheet.Cells(3, 28) = "工廠備註"
        ' Grid row x goes to sheet row x + 4, reading each cell by its column alias from Set_訂單清單.
        ' For example, three orders fill rows 4 to 6 and leave N1 = 2. With an empty grid the loop
        ' is skipped and N1 keeps its earlier value.
        For x = 0 To DataGridView1.Rows.Count - 1
            xlSheet.Cells(x + 4, 1) = DataGridView1.Rows(x).Cells("接單日").Value
            xlSheet.Cells(x + 4, 2) = DataGridView1.Rows(x).Cells("訂單流水號").Value
            xlSheet.Cells(x + 4, 3) = DataGridView1.Rows(x).Cells("客戶訂單號").Value
            xlSheet.Cells(x + 4, 4) = DataGridView1.Rows(x).Cells("型體名稱").Value
            xlSheet.Cells(x + 4, 5) = DataGridView1.Rows(x).Cells("型體號碼").Value
            xlSheet.Cells(x + 4, 6) = DataGridView1.Rows(x).Cells("年份季度").Value
            xlSheet.Cells(x + 4, 7) = DataGridView1.Rows(x).Cells("楦型").Value
            xlSheet.Cells(x + 4, 8) = DataGridView1.Rows(x).Cells("顏色").Value
            xlSheet.Cells(x + 4, 9) = DataGridView1.Rows(x).Cells("訂單數量").Value
            xlSheet.Cells(x + 4, 10) = DataGridView1.Rows(x).Cells("最後交期").Value
            xlSheet.Cells(x + 4, 11) = DataGridView1.Rows(x).Cells("BUYER").Value
            xlSheet.Cells(x + 4, 12) = DataGridView1.Rows(x).Cells("材質").Value
            xlSheet.Cells(x + 4, 13) = DataGridView1.Rows(x).Cells("東莞業務備註").Value
            xlSheet.Cells(x + 4, 14) = DataGridView1.Rows(x).Cells("手剪全套").Value
            xlSheet.Cells(x + 4, 15) = DataGridView1.Rows(x).Cells("斬刀全套").Value
            xlSheet.Cells(x + 4, 16) = DataGridView1.Rows(x).Cells("面料").Value
            xlSheet.Cells(x + 4, 17) = DataGridView1.Rows(x).Cells("副料").Value
            xlSheet.Cells(x + 4, 18) = DataGridView1.Rows(x).Cells("中底").Value
            xlSheet.Cells(x + 4, 19) = DataGridView1.Rows(x).Cells("鞋墊").Value
            xlSheet.Cells(x + 4, 20) = DataGridView1.Rows(x).Cells("大底").Value
            xlSheet.Cells(x + 4, 21) = DataGridView1.Rows(x).Cells("跟").Value
            xlSheet.Cells(x + 4, 22) = DataGridView1.Rows(x).Cells("包裝").Value
            xlSheet.Cells(x + 4, 23) = DataGridView1.Rows(x).Cells("裁斷").Value
            xlSheet.Cells(x + 4, 24) = DataGridView1.Rows(x).Cells("針車").Value
            xlSheet.Cells(x + 4, 25) = DataGridView1.Rows(x).Cells("成形").Value
            xlSheet.Cells(x + 4, 26) = DataGridView1.Rows(x).Cells("驗貨").Value
            xlSheet.Cells(x + 4, 27) = DataGridView1.Rows(x).Cells("驗貨結果").Value
            xlSheet.Cells(x + 4, 28) = DataGridView1.Rows(x).Cells("工廠備註").Value
            xlApp.Selection.Font.Bold = True '粗型
            N1 = x
        Next

        ' BB has to run after the data is written because it sizes the data ranges from N1.
        Call BB(xlApp, xlSheet)
        xlSheet.Range("A4").Select() '選定顯示
        ' The leftover default sheet is found at index 2 and deleted by name, which depends on
        ' Excel's localized default: 工作表1 in a Chinese Excel, otherwise sheet1. Sheet name lookup
        ' ignores case, so Sheet1 also matches. Any other name at index 2 makes the Else lookup
        ' raise an error.
        If xlApp.Sheets(2).Name = "工作表1" Then
            xlApp.Sheets("工作表1").Delete()
        Else
            xlApp.Sheets("sheet1").Delete()
        End If
        ' The title is written after BB returns, into A1, which BB has merged across A1:L1 and set
        ' to 24 point.
        xlSheet.Cells(1, 1) = "dradeno 量產進度管理表"
        ' An empty print area clears any area already set, so printing falls back to the used
        ' range.
        xlSheet.PageSetup.PrintArea = "" '******列印區域********
        xlApp.Cells.Select()
        ' Excel is minimized and left open, not quit, before the form closes.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized '放到內層
        MsgBox("列印完成") : Close()
    End Sub

    ''' <summary>
    ''' Apart from finishing an export, this is the only way to close the form, since the control
    ''' box is hidden at load.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Wraps Worksheets.Add so the new sheet comes back typed as Worksheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Workbook) As Worksheet
        Return xlBook.Worksheets.Add
    End Function

    ''' <summary>
    ''' Formats the export sheet through the Selection object: each block selects a range on xlSheet
    ''' and then sets properties on myExcel.Selection. Every Select must therefore come before the
    ''' With that follows it, and xlSheet must be the active sheet. Data ranges run from row 4 to N1
    ''' + 5. In "4:" &amp; N1 + 5 the addition is evaluated first because &amp; binds looser than +,
    ''' so N1 = 2 gives "4:7". Later settings on the same cells override earlier ones.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        ' The whole sheet gets 10 point as a base before the heading and data rows are sized
        ' separately.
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
        ' A1:L1 will hold the title written after BB returns. It is merged near the end of BB.
        xlSheet.Range("A1:L1").Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 24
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
        ' Columns A to L each merge rows 2 and 3 so their header area spans both rows. M2 is
        ' merged on its own here and joined with M3 at the end of BB.
        xlSheet.Range("A2:A3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("B2:B3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("C2:C3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("D2:D3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("E2:E3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("F2:F3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("G2:G3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("H2:H3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("I2:I3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("J2:J3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("K2:K3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("L2:L3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("M2").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        ' N2:O2 and P2:AB2 take the group labels written earlier into N2 and P2.
        xlSheet.Range("N2:O2").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("P2:AB2").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        ' The header rows are top-aligned without wrapping and then set to a height of 25.
        xlSheet.Rows("2:3").Select()
        With myExcel.Selection
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Rows("2:3").Select()
        myExcel.Selection.RowHeight = 25
        ' AutoFilter on row 3 puts filter buttons on the column headings and treats the rows below
        ' as the list being filtered.
        xlSheet.Rows("3:3").Select()
        myExcel.Selection.AutoFilter()
        ' The data rows, plus one row past the last order, get 9 point text and wrapping.
        xlSheet.Rows("4:" & N1 + 5).Select()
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
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        ' A and J display dates as yyyy/mm/dd. C gets the text format "@" after its values are
        ' already in place.
        xlSheet.Columns("A:A").Select()
        myExcel.Selection.ColumnWidth = 9
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 10
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 11
        myExcel.Selection.NumberFormatLocal = "@"
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Columns("D:D").Select()
        myExcel.Selection.ColumnWidth = 11
        xlSheet.Columns("E:E").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("F:F").Select()
        myExcel.Selection.ColumnWidth = 9
        xlSheet.Columns("G:G").Select()
        myExcel.Selection.ColumnWidth = 5
        xlSheet.Columns("H:H").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 6
        myExcel.Selection.NumberFormatLocal = "#,##0 "
        xlSheet.Columns("J:J").Select()
        myExcel.Selection.ColumnWidth = 9
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Columns("K:K").Select()
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("L:L").Select()
        myExcel.Selection.ColumnWidth = 5
        xlSheet.Columns("M:M").Select()
        myExcel.Selection.ColumnWidth = 40
        ' All data rows are set 40 high with wrapping, which gives multi-line cells room to show.
        xlSheet.Rows("4:" & N1 + 5).Select()
        myExcel.Selection.RowHeight = 40
        With myExcel.Selection
            .WrapText = True
        End With
        xlSheet.Columns("M:M").Select()
        myExcel.Selection.ColumnWidth = 12
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        ' N:AA get width 9 together; AB gets the same width separately further down.
        xlSheet.Columns("N:AA").Select()
        myExcel.Selection.ColumnWidth = 9
        xlSheet.Columns("N:N").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Columns("O:O").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        ' Wrapping set over M:AB overrides the no-wrap just set on M, N and O.
        xlSheet.Columns("M:AB").Select()
        With myExcel.Selection
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        xlSheet.Columns("AB:AB").Select()
        myExcel.Selection.ColumnWidth = 9
        ' The header block A1:AB3 gets a grey-tinted theme fill and thin lines on every edge and
        ' between every cell.
        xlSheet.Range("A1:AB3").Select()
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorDark1
            .TintAndShade = -0.249977111117893
            .PatternTintAndShade = 0
        End With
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
        ' A4:K and L4:M get the same border pattern, thin outside and hairline inside, but
        ' different theme fills. The two fills mark the two blocks described by the note in M1.
        xlSheet.Range("A4:K" & N1 + 5).Select()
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
            .Weight = Excel.XlBorderWeight.xlHairline
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlHairline
        End With
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent1
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With
        xlSheet.Range("L4:M" & N1 + 5).Select()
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
            .Weight = Excel.XlBorderWeight.xlHairline
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlHairline
        End With
        ' M's width is set three times in BB: 40, then 12, then 40 here. The last assignment wins,
        ' so M ends up 40 wide.
        xlSheet.Columns("M:M").Select()
        myExcel.Selection.ColumnWidth = 40
        xlSheet.Range("L4:M" & N1 + 5).Select()
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent6
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With
        ' N4:AB gets borders only, with no fill.
        xlSheet.Range("N4:AB" & N1 + 5).Select()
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
            .Weight = Excel.XlBorderWeight.xlHairline
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlHairline
        End With

        ' The title and note rows are merged last. M1:AB1 is then left-aligned with wrapping so
        ' the two-line note fits in the 40-high row 1.
        xlSheet.Range("A1:L1").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("M1:AB1").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 40
        xlSheet.Range("M1:AB1").Select()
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
        ' Freezing at L4 keeps rows 1 to 3 and columns A to K in view while scrolling.
        xlSheet.Range("L4").Select()
        myExcel.ActiveWindow.FreezePanes = True
        myExcel.ActiveWindow.DisplayGridlines = False
        ' Column M's data cells drop to 7 point with left alignment inside the 40-wide column.
        xlSheet.Range("M4:M" & N1 + 5).Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 7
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
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
        End With
        xlSheet.Range("M1:AB1").Select()
        With myExcel.Selection.Font
            .Color = -16776961
            .TintAndShade = 0
        End With
        ' M2 and M3 are merged only now, after M2 was merged on its own earlier, so M's header
        ' area spans rows 2 and 3 like columns A to L.
        xlSheet.Range("M2:M3").Select()
        myExcel.Selection.Merge()
    End Sub

#End Region

#Region "CheckBox"

    ''' <summary>
    ''' The handlers are wired to Click, not CheckedChanged, so the Checked assignments inside them
    ''' do not fire other handlers. Ticking a box unticks a fixed set of the others, and unticking
    ''' changes nothing. Each of boxes 1 to 6 leaves one partner alone, so the pairs 1 and 6, 2 and
    ''' 5, and 3 and 4 can be ticked together.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.Click
        If (CheckBox1.Checked = True) Then
            CheckBox1.Checked = True : CheckBox2.Checked = False : CheckBox3.Checked = False : CheckBox4.Checked = False : CheckBox5.Checked = False : CheckBox7.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Of the boxes left visible at load, 2 and 7 exclude each other: ticking either one unticks
    ''' the other.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.Click
        If (CheckBox2.Checked = True) Then
            CheckBox2.Checked = True : CheckBox1.Checked = False : CheckBox3.Checked = False : CheckBox4.Checked = False : CheckBox6.Checked = False : CheckBox7.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.Click
        If (CheckBox3.Checked = True) Then
            CheckBox3.Checked = True : CheckBox1.Checked = False : CheckBox2.Checked = False : CheckBox5.Checked = False : CheckBox6.Checked = False : CheckBox7.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.Click
        If (CheckBox4.Checked = True) Then
            CheckBox4.Checked = True : CheckBox1.Checked = False : CheckBox2.Checked = False : CheckBox5.Checked = False : CheckBox6.Checked = False : CheckBox7.Checked = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.Click
        If (CheckBox5.Checked = True) Then
            CheckBox5.Checked = True : CheckBox1.Checked = False : CheckBox3.Checked = False : CheckBox4.Checked = False : CheckBox6.Checked = False : CheckBox7.Checked = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.Click
        If (CheckBox6.Checked = True) Then
            CheckBox6.Checked = True : CheckBox2.Checked = False : CheckBox3.Checked = False : CheckBox4.Checked = False : CheckBox5.Checked = False : CheckBox7.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking box 7 clears all six other boxes, and each of the other handlers clears box 7 in
    ''' turn.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.Click
        If (CheckBox7.Checked = True) Then
            CheckBox7.Checked = True : CheckBox1.Checked = False : CheckBox2.Checked = False : CheckBox3.Checked = False : CheckBox4.Checked = False : CheckBox5.Checked = False : CheckBox6.Checked = False
        End If
    End Sub
#End Region

End Class
