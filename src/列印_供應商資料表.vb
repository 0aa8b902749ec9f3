' Loads supplier rows into a hidden grid when the form opens, using the query text kept in the
' shared 列印用SQL. Button11 starts Excel and writes a title, a 22-column header and one sheet row
' per grid row into a new worksheet. BB then formats that sheet. The export loop passes the last
' row it wrote to BB through the field N2, and BB uses it to size the bordered table. The grid
' must therefore be filled by the Load step before Button11 runs.
Imports Microsoft.Office.Interop

Public Class 列印_供應商資料表
    ReadOnly ds As New DataSet
    ''' <summary>
    ''' Last sheet row written by the export loop, read by BB when it builds the border range.
    ''' </summary>
    Private N2 As Integer
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    Private Sub Set_清單()
        ' The grid is detached before ds is cleared, so it does not show the old tables while they
        ' are emptied and refilled.
        DataGridView1.DataSource = Nothing
        ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        ' Without this, the grid's blank new-row placeholder would be counted in Rows.Count and
        ' exported as an extra empty sheet row.
        DataGridView1.AllowUserToAddRows = False
        ConnOpen()
        ' The shared query text is copied into SQL1 before the command is set up, so whichever
        ' supplier list the caller chose is the one loaded.
        SQL1 = 列印用SQL
        Try
            CmdSet_For_DGV()
            ' Fills ds from the prepared command, and only the first result table is bound to the
            ' grid.
            da.Fill(ds)
            DataGridView1.DataSource = ds.Tables(0)
        Finally
            ' The connection is closed even if the fill throws, and any exception still reaches
            ' the Load handler.
            conn.Close()
        End Try
    End Sub
    Private Sub Set_格式設定()
        ' The grid only feeds the export, so it stays hidden.
        DataGridView1.Visible = False
    End Sub

    Private Sub 列印_供應商資料表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        ' With no control box shown, the form's buttons are the visible way to leave it.
        ControlBox = False
        Set_清單()
        Set_格式設定()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Starts a new Excel instance by late binding, so Excel must be installed on the machine.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = NewMethod(xlBook)
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized
        ' Row 1 holds the title, row 2 the headers, and data starts at row 3.
        xlSheet.Cells(1, 1) = "範例貿易-供應商資料表"
        xlSheet.Cells(2, 1) = "供應商編碼"
        xlSheet.Cells(2, 2) = "供應商簡稱"
        xlSheet.Cells(2, 3) = "公司名"
        xlSheet.Cells(2, 4) = "公司地址"
        xlSheet.Cells(2, 5) = "公司電話1"
        xlSheet.Cells(2, 6) = "公司電話2"
        xlSheet.Cells(2, 7) = "公司電話3"
        xlSheet.Cells(2, 8) = "公司傳真1"
        xlSheet.Cells(2, 9) = "公司傳真2"
        ' The shoe-sample supplier list keeps the vendor category in 公司傳真3, and the general list keeps
        ' the third fax number there.
        xlSheet.Cells(2, 10) = If(列印用SQL.Contains("供應商清單_一般物料"), "公司傳真3", "廠商類別")

        xlSheet.Cells(2, 11) = "聯繫人1"
        xlSheet.Cells(2, 12) = "聯繫人2"
        xlSheet.Cells(2, 13) = "聯繫人3"
        xlSheet.Cells(2, 14) = "聯繫人1職稱"
        xlSheet.Cells(2, 15) = "聯繫人2職稱"
        xlSheet.Cells(2, 16) = "聯繫人3職稱"
        xlSheet.Cells(2, 17) = "聯繫人1電話"
        xlSheet.Cells(2, 18) = "聯繫人2電話"
        xlSheet.Cells(2, 19) = "聯繫人3電話"
        xlSheet.Cells(2, 20) = "聯繫人1郵箱"
        xlSheet.Cells(2, 21) = "聯繫人2郵箱"
        xlSheet.Cells(2, 22) = "聯繫人3郵箱"
        '================================================================
        N2 = 2
        ' Grid row N goes to sheet row N + 3; for example, grid row 0 lands on row 3 under the
        ' headers. When the grid is empty the loop is skipped and N2 stays at 2.
        For N = 0 To DataGridView1.Rows.Count - 1
            ' Cells are looked up by column name, so each name must appear in the query result or
            ' the lookup throws. Sheet column 2 is filled from the 廠商 column.
            xlSheet.Cells(N + 3, 1) = DataGridView1.Rows.Item(N).Cells("供應商編碼").Value
            xlSheet.Cells(N + 3, 2) = DataGridView1.Rows.Item(N).Cells("廠商").Value
            xlSheet.Cells(N + 3, 3) = DataGridView1.Rows.Item(N).Cells("公司名").Value
            xlSheet.Cells(N + 3, 4) = DataGridView1.Rows.Item(N).Cells("公司地址").Value
            xlSheet.Cells(N + 3, 5) = DataGridView1.Rows.Item(N).Cells("公司電話1").Value
            xlSheet.Cells(N + 3, 6) = DataGridView1.Rows.Item(N).Cells("公司電話2").Value
            xlSheet.Cells(N + 3, 7) = DataGridView1.Rows.Item(N).Cells("公司電話3").Value
            xlSheet.Cells(N + 3, 8) = DataGridView1.Rows.Item(N).Cells("公司傳真1").Value
            xlSheet.Cells(N + 3, 9) = DataGridView1.Rows.Item(N).Cells("公司傳真2").Value
            xlSheet.Cells(N + 3, 10) = DataGridView1.Rows.Item(N).Cells("公司傳真3").Value

            xlSheet.Cells(N + 3, 11) = DataGridView1.Rows.Item(N).Cells("聯繫人1").Value
            xlSheet.Cells(N + 3, 12) = DataGridView1.Rows.Item(N).Cells("聯繫人2").Value
            xlSheet.Cells(N + 3, 13) = DataGridView1.Rows.Item(N).Cells("聯繫人3").Value
            xlSheet.Cells(N + 3, 14) = DataGridView1.Rows.Item(N).Cells("聯繫人1職稱").Value
            xlSheet.Cells(N + 3, 15) = DataGridView1.Rows.Item(N).Cells("聯繫人2職稱").Value
            xlSheet.Cells(N + 3, 16) = DataGridView1.Rows.Item(N).Cells("聯繫人3職稱").Value
            xlSheet.Cells(N + 3, 17) = DataGridView1.Rows.Item(N).Cells("聯繫人1電話").Value
            xlSheet.Cells(N + 3, 18) = DataGridView1.Rows.Item(N).Cells("聯繫人2電話").Value
            xlSheet.Cells(N + 3, 19) = DataGridView1.Rows.Item(N).Cells("聯繫人3電話").Value
            xlSheet.Cells(N + 3, 20) = DataGridView1.Rows.Item(N).Cells("聯繫人1郵箱").Value
            xlSheet.Cells(N + 3, 21) = DataGridView1.Rows.Item(N).Cells("聯繫人2郵箱").Value
            xlSheet.Cells(N + 3, 22) = DataGridView1.Rows.Item(N).Cells("聯繫人3郵箱").Value

            xlApp.Selection.Font.Bold = True
            N2 = N + 3
        Next
        '======================================================================
        BB(xlApp, xlSheet)
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' The workbook is minimized and left open without being saved, and this form then closes.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        列印用SQL = ""
        Close()
    End Sub

    ''' <summary>
    ''' Adds a new sheet to the workbook just created, and the export writes into that sheet.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function
    Private Sub BB(myExcel As Excel.Application, xlSheet As Excel.Worksheet)
        '----------------------------------------------------------------------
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
        xlSheet.Rows("1:1").Select
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("2:2").Select
        myExcel.Selection.RowHeight = 20
        ' Width for column A, followed by the other columns in order: B 17, C 30, D for addresses
        ' 60, E to S for phones, faxes, contacts and titles 12, and T to V for emails 30.
        xlSheet.Columns("A:A").Select
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("B:B").Select
        myExcel.Selection.ColumnWidth = 17
        xlSheet.Columns("C:C").Select
        myExcel.Selection.ColumnWidth = 30
        xlSheet.Columns("D:D").Select
        myExcel.Selection.ColumnWidth = 60
        xlSheet.Columns("E:S").Select
        myExcel.Selection.ColumnWidth = 12
        xlSheet.Columns("T:V").Select
        myExcel.Selection.ColumnWidth = 30
        '-----------------------------------------------------------------------------------
        xlSheet.Range("D3").Select()
        myExcel.ActiveWindow.FreezePanes = True
        xlSheet.Range("A1:C1").Select()
        With myExcel.Selection.Font
            .Name = "微軟正黑體"
            .Size = 14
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
        xlSheet.Range("A1:C1").Select()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            ' Merging is turned off here and then done explicitly, so the title is centered across
            ' A1 to C1.
            .MergeCells = False
        End With

        myExcel.Selection.Merge
        '=========================================================================
        '畫外框線
        Dim yyy As String
        ' N2 is the last sheet row written. For example, 5 suppliers fill rows 3 to 7, so N2 = 7
        ' and the border range is A2:V7. N2 starts at the header row 2 before the export loop, so
        ' with no rows only the header row is bordered.
        yyy = "A2:V" & N2
        xlSheet.Range(yyy).Select
        ' Diagonal lines are cleared, and the outer edges and inside lines get a thin continuous
        ' border, which draws a full grid over the header and every data row.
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
        '=========================================================================
        '儲存格上色
        xlSheet.Range("A2:V2").Select
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent2
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With
        xlSheet.Range("P12").Select
        ' Gridlines are hidden, so the drawn borders outline the table.
        myExcel.ActiveWindow.DisplayGridlines = False
        '=========================================================================
    End Sub
End Class
