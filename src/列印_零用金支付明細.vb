''' <summary>
''' Loads petty-cash payment detail rows into a hidden grid and exports them to a new Excel
''' workbook. On load the year drop-down is filled, CheckBox1 is checked and Set_清單 runs; it chooses
''' either the shared 列印用SQL text or a year-filtered query, then binds the result to DataGridView1.
''' Button11 writes the header row, calls AA to format the header and set column widths and formats,
''' copies every grid row into the sheet, then calls BB, which uses N1 to border the data block. The
''' two check boxes act as a mutually exclusive pair, and a change to either box or to the year
''' reruns Set_清單.
''' </summary>
Public Class 列印_零用金支付明細
    ''' <summary>
    ''' Cleared and refilled by each Set_清單 call; its first table is the grid's data source and
    ''' therefore the source of every exported row.
    ''' </summary>
    Private ReadOnly ds As DataSet = New DataSet
    Private ReadOnly ds1 As DataSet = New DataSet
    ''' <summary>
    ''' Set only inside the export loop: N1 ends as the last zero-based grid row index and N2 as
    ''' that row's Excel row (N1 + 3). With an empty grid the loop never runs, so both keep their
    ''' earlier values (0 before any export).
    ''' </summary>
    Private N1 As Integer
    Private N2 As Integer

#Region "清單設定"
    Private Sub Set_清單()
        ' The grid is detached before ds is cleared, so it is no longer bound while the old rows
        ' are removed and the new table is filled.
        DataGridView1.DataSource = Nothing '清單欄位設定
        ds.Clear() '清除ds
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing '設定標題可調整動態平衡
        DataGridView1.ColumnHeadersHeight = 25 '標題行列高度 = 25
        DataGridView1.AllowUserToAddRows = False '不顯示最後多餘行

        ConnOpen() '開啟資料庫

        ' When checked, the query text stored in the shared 列印用SQL is run as is, and the year in
        ' ComboBox1 has no effect.
        If CheckBox1.Checked = True Then
            SQL1 = 列印用SQL '列印清單存檔於(列印用SQL＝列印內容SQL)
        Else
            ' Keeps rows whose approval date starts with the chosen year text (for example "2023"
            ' matches "2023/05/01..."), and drops voided reviews or approvals and rows with an
            ' empty approver. Single quotes in the year are doubled so the literal stays closed.
            ' The detail columns 會計 and 出納 are renamed 會計作業 and 出納作業, so the names 會計 and 出納 that
            ' the export reads refer to the header table's columns. Rows are sorted by serial
            ' number, newest first, then by item.
            SQL1 = _
                "SELECT 零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10) AS 申請日期, " & _
                "零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10) AS 審核日期, 零用金支付表.核准人, LEFT(零用金支付表.核准日期, 10) " & _
                "AS 核准日期, 零用金支付明細.項次, 零用金支付明細.用途, 零用金支付明細.金額, 零用金支付明細.會計 AS 會計作業, 零用金支付明細.出納 " & _
                "AS 出納作業, 零用金支付明細.備註, 零用金支付表.會計, 零用金支付表.作帳日期, 零用金支付表.出納, 零用金支付表.出納日期, " & _
                "零用金支付明細.現金, 零用金支付明細.備用金, 零用金支付明細.公帳 FROM 零用金支付表 RIGHT OUTER JOIN 零用金支付明細 ON " & _
                "零用金支付表.流水號 = 零用金支付明細.流水號 WHERE (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.核准人 NOT LIKE N'') " & _
                "AND (零用金支付表.核准人 NOT LIKE N'作廢%') AND (零用金支付表.核准日期 LIKE N'" + ComboBox1.Text.Replace("'", "''") + "%')  ORDER BY   零用金支付表.流水號 DESC, 零用金支付明細.項次"
        End If

        ' Finally closes the connection even if the command or the fill throws; the exception
        ' still reaches the caller.
        Try
            CmdSet_For_DGV() '執行Cmd
            da.Fill(ds) '執行Da
            DataGridView1.DataSource = ds.Tables(0) '顯示內容
        Finally
            conn.Close() '關閉資料庫
        End Try
    End Sub
#End Region

#Region "下拉表單_ComboBox1資料載入"
    ''' <summary>
    ''' Fills the year list from 年份清單, newest first; Items is cleared first so repeated calls do not
    ''' add duplicate years.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        ConnOpen() '開啟資料庫
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC" '資料庫搜尋內容設定
        CmdSet_For_dr() '執行SDR
        ComboBox1.Items.Clear() '刪除所有清單
        ' Reads until Read returns False, adding one item per row.
        Do Until dr.Read = False '開始執行資料庫 載入SQL內容 跳離SQL內容
            ComboBox1.Items.Add(dr("年份"))
        Loop
        conn.Close() '關閉資料庫
    End Sub
#End Region

    ''' <summary>
    ''' The handlers for the check boxes are wired to Click, not CheckedChanged, so setting Checked
    ''' here does not reload the list; Set_清單 is then called explicitly, once.
    ''' </summary>
    Private Sub 列印_零用金支付明細_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        ControlBox = False '關閉[控制功能表]
        ' The combo box must be filled before Set_清單, because the year query reads ComboBox1.Text.
        ComboBox1下拉表單資料載入() '下拉表單_ComboBox1資料載入
        CheckBox1.Checked = True '功能開啟 = True
        CheckBox2.Checked = False '功能關閉 = False
        Call Set_清單() '清單設定
        ' The grid is only a data holder for the export and is never shown.
        DataGridView1.Visible = False '資料清單隔離
    End Sub

#Region "列印內容EXCEL"
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private xlBook As Microsoft.Office.Interop.Excel.Workbook
    Private xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Builds the report in a new, visible Excel instance, then minimizes Excel and closes this
    ''' form; the workbook stays open and is not saved.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        xlApp = CreateObject("Excel.Application") '使用Excel類別庫
        xlBook = xlApp.Workbooks.Add '新增活頁簿
        xlApp.DisplayAlerts = True '明確指定是否要顯示特定訊息或警告訊息
        xlBook.Activate() '頁籤啟動作用
        ' The added sheet becomes the sheet that every later write and format step targets.
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate() '工作表標籤作用
        xlApp.Visible = True '確保使用者可以看到試算表
        xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized '最大化試算表

        '標題設定
        xlSheet.Cells(1, 1) = "範例公司-零用金支付明細表"
        ' Row 2 holds 19 headers in columns A to S, in the same order the data loop below writes
        ' its cells; column A, labelled 單號, receives 流水號.
        xlSheet.Cells(2, 1) = "單號"
        xlSheet.Cells(2, 2) = "部門"
        xlSheet.Cells(2, 3) = "申請人"
        xlSheet.Cells(2, 4) = "申請日期"
        xlSheet.Cells(2, 5) = "審核人"
        xlSheet.Cells(2, 6) = "審核日期"
        xlSheet.Cells(2, 7) = "核准人"
        xlSheet.Cells(2, 8) = "核准日期"
        xlSheet.Cells(2, 9) = "項次"
        xlSheet.Cells(2, 10) = "用途"
        xlSheet.Cells(2, 11) = "金額"
        xlSheet.Cells(2, 12) = "備註"
        xlSheet.Cells(2, 13) = "會計"
        xlSheet.Cells(2, 14) = "作帳日期"
        xlSheet.Cells(2, 15) = "出納"
        xlSheet.Cells(2, 16) = "出納日期"
        xlSheet.Cells(2, 17) = "現金"
        xlSheet.Cells(2, 18) = "備用金"
        xlSheet.Cells(2, 19) = "公帳"

        Call AA(xlApp, xlSheet) '設定標題格式

        ' Rows.Count has no trailing placeholder row because AllowUserToAddRows is False. Grid row
        ' n goes to Excel row n + 3, so grid row 0 lands in row 3, just under the headers.
        For n = 0 To DataGridView1.Rows.Count - 1
            xlSheet.Cells(n + 3, 1) = DataGridView1.Rows(n).Cells("流水號").Value
            xlSheet.Cells(n + 3, 2) = DataGridView1.Rows(n).Cells("部門").Value
            xlSheet.Cells(n + 3, 3) = DataGridView1.Rows(n).Cells("申請人").Value
            xlSheet.Cells(n + 3, 4) = DataGridView1.Rows(n).Cells("申請日期").Value
            xlSheet.Cells(n + 3, 5) = DataGridView1.Rows(n).Cells("審核人").Value
            xlSheet.Cells(n + 3, 6) = DataGridView1.Rows(n).Cells("審核日期").Value
            xlSheet.Cells(n + 3, 7) = DataGridView1.Rows(n).Cells("核准人").Value
            xlSheet.Cells(n + 3, 8) = DataGridView1.Rows(n).Cells("核准日期").Value
            xlSheet.Cells(n + 3, 9) = DataGridView1.Rows(n).Cells("項次").Value
            xlSheet.Cells(n + 3, 10) = DataGridView1.Rows(n).Cells("用途").Value
            xlSheet.Cells(n + 3, 11) = DataGridView1.Rows(n).Cells("金額").Value
            xlSheet.Cells(n + 3, 12) = DataGridView1.Rows(n).Cells("備註").Value
            xlSheet.Cells(n + 3, 13) = DataGridView1.Rows(n).Cells("會計").Value
            xlSheet.Cells(n + 3, 14) = DataGridView1.Rows(n).Cells("作帳日期").Value
            xlSheet.Cells(n + 3, 15) = DataGridView1.Rows(n).Cells("出納").Value
            xlSheet.Cells(n + 3, 16) = DataGridView1.Rows(n).Cells("出納日期").Value
            xlSheet.Cells(n + 3, 17) = DataGridView1.Rows(n).Cells("現金").Value
            xlSheet.Cells(n + 3, 18) = DataGridView1.Rows(n).Cells("備用金").Value
            xlSheet.Cells(n + 3, 19) = DataGridView1.Rows(n).Cells("公帳").Value
            ' At this point the selection is the whole sheet, left selected at the end of AA, so
            ' this bolds every cell, once on each pass.
            With xlApp.Selection.Font
                .Bold = True
            End With
            N2 = n + 3
            N1 = n
        Next
        ' Must follow the loop, because BB reads N1 to find the last data row.
        Call BB(xlApp, xlSheet) '設定內容格式

        With xlSheet.PageSetup
            ' An empty print area clears any set range, so printing uses the sheet's used range.
            .PrintArea = ""
        End With

        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMinimized '最小化試算表
        MsgBox("列印完成")
        Me.Close() '關閉視窗
    End Sub
#End Region

    ''' <summary>
    ''' Clears the shared query text before closing; Button11 closes the form without clearing it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        列印用SQL = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Worksheets.Add inserts a new sheet into the given workbook and returns it.
    ''' </summary>
    Private Shared Function NewMethod(ByVal xlBook As Microsoft.Office.Interop.Excel.Workbook) As Microsoft.Office.Interop.Excel.Worksheet
        Return xlBook.Worksheets.Add()
    End Function

#Region "Excel套表"
    ''' <summary>
    ''' Formats the header area and the columns: sheet-wide font, row heights, header alignment,
    ''' auto filter, title font, frozen panes, header borders, widths and number formats.
    ''' </summary>
    Private Sub AA(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' Sets the base font size (10) for the whole sheet. The title in A1 is raised to 20
        ' further down.
        xlSheet.Cells.Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 10
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = Microsoft.Office.Interop.Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Microsoft.Office.Interop.Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Microsoft.Office.Interop.Excel.XlThemeFont.xlThemeFontNone
        End With
        ' Row 1 (the title) gets height 30 and row 2 (the headers) height 25; the alignment block
        ' below applies to row 2, which is still selected.
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 25
        With myExcel.Selection
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlBoth
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlTop
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
            .MergeCells = False
        End With
        ' Called on the selected header row, so the filter drop-downs appear on row 2.
        myExcel.Selection.AutoFilter() '自動篩選
        xlSheet.Range("A1").Select()

        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 20
            .Strikethrough = False
            .Superscript = False
            .Subscript = False
            .OutlineFont = False
            .Shadow = False
            .Underline = Microsoft.Office.Interop.Excel.XlUnderlineStyle.xlUnderlineStyleNone
            .ThemeColor = Microsoft.Office.Interop.Excel.XlThemeColor.xlThemeColorLight1
            .TintAndShade = 0
            .ThemeFont = Microsoft.Office.Interop.Excel.XlThemeFont.xlThemeFontNone
        End With

        ' With row 3 selected, FreezePanes freezes rows 1 and 2, so the title and headers stay
        ' visible while scrolling.
        xlSheet.Rows("3:3").Select()
        myExcel.ActiveWindow.FreezePanes = True '凍結視窗
        ' A2:S2 spans exactly the 19 header columns; diagonals are cleared, then thin outer and
        ' inner borders are drawn.
        xlSheet.Range("A2:S2").Select()
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalDown)
            .LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalUp)
            .LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With

        ' Gridlines are hidden, so only the borders drawn here and in BB show.
        myExcel.ActiveWindow.DisplayGridlines = False '設定格線
        xlSheet.Columns("A:A").Select() '選擇欄位
        myExcel.Selection.ColumnWidth = 15.5 '改變欄寬

        xlSheet.Columns("B:B").Select()
        myExcel.Selection.ColumnWidth = 11.5

        xlSheet.Columns("C:C").Select()
        myExcel.Selection.ColumnWidth = 6

        xlSheet.Columns("D:D").Select()
        ' Date display format for the application date; F, H, N and P get the same format for the
        ' other date columns.
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        myExcel.Selection.ColumnWidth = 10

        xlSheet.Columns("E:E").Select()
        myExcel.Selection.ColumnWidth = 6

        xlSheet.Columns("F:F").Select()
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        myExcel.Selection.ColumnWidth = 10

        xlSheet.Columns("G:G").Select()
        myExcel.Selection.ColumnWidth = 6

        xlSheet.Columns("H:H").Select()
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        myExcel.Selection.ColumnWidth = 10

        xlSheet.Columns("I:I").Select()
        myExcel.Selection.ColumnWidth = 4
        ' Text format keeps the item numbers exactly as written.
        myExcel.Selection.NumberFormatLocal = "@"

        xlSheet.Columns("J:J").Select()
        myExcel.Selection.ColumnWidth = 52

        xlSheet.Columns("K:K").Select()
        myExcel.Selection.ColumnWidth = 12
        ' Comma style shows the amounts with thousands separators.
        myExcel.Selection.Style = "Comma"

        xlSheet.Columns("L:L").Select()
        myExcel.Selection.ColumnWidth = 45

        xlSheet.Columns("M:M").Select()
        myExcel.Selection.ColumnWidth = 6
        xlSheet.Columns("N:N").Select()
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        myExcel.Selection.ColumnWidth = 10

        xlSheet.Columns("O:O").Select()
        myExcel.Selection.ColumnWidth = 6
        xlSheet.Columns("P:P").Select()
        myExcel.Selection.NumberFormatLocal = "yyyy/mm/dd"
        myExcel.Selection.ColumnWidth = 10

        xlSheet.Columns("Q:S").Select()
        myExcel.Selection.ColumnWidth = 8

        ' The whole sheet is left selected with zoom at 90; the data loop's bold step relies on
        ' this selection.
        xlSheet.Cells.Select()
        myExcel.ActiveWindow.Zoom = 90
    End Sub

    ''' <summary>
    ''' Draws thin borders over the data block A3 to S(N1 + 3), matching the header borders in AA.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        Dim SS As String
        ' With five grid rows, N1 is 4 and the range is "A3:S7". With no rows, N1 keeps its old
        ' value, which is 0 the first time, giving "A3:S3".
        SS = "A3:S" & CStr(N1 + 3)
        xlSheet.Range(SS).Select()
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalDown)
            .LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalUp)
            .LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
    End Sub
#End Region

#Region "選擇項目"
    '選擇項目_CheckBox1
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        ' Clicking an already checked box would uncheck it, so both boxes are set explicitly,
        ' making the pair behave like radio buttons; the list is then reloaded from the stored
        ' query.
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        Call Set_清單() '清單設定
    End Sub

    '選擇項目_CheckBox2
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        ' Switches to the year-filtered query and reloads the list.
        CheckBox1.Checked = False
        CheckBox2.Checked = True
        Call Set_清單() '清單設定
    End Sub
#End Region

    ''' <summary>
    ''' Reloads on each year change; while CheckBox1 is checked the stored query ignores the year,
    ''' so the rows stay the same.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call Set_清單()
    End Sub
End Class
