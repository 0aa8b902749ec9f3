Imports Excel = Microsoft.Office.Interop.Excel
''' <summary>
''' Loads a petty-cash slip's header row and detail rows when the form opens, then, on button click,
''' writes them into a new Excel sheet with a total, borders and an optional approval-signature
''' picture, and closes the form. Load fills ds with the details and ds1 with the header, both
''' through the shared connection, command and adapter helpers, so the click handler depends on Load
''' having run first. The signature bytes come from a reader opened by SQL_簽名檔管理3, which is called
''' only after PA is set.
''' </summary>
Public Class 列印_零用金支付單
    ''' <summary>
    ''' ds holds the detail rows and ds1 the slip header; both are filled in Load and read in
    ''' Button11_Click.
    ''' </summary>
    ReadOnly ds As New DataSet, ds1 As New DataSet
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet

    ''' <summary>列印用SQL is the query for the slip number, 列印用SQL2 the one for the details, 簽核圖片編號 the approval signature; all set by 零用金支付單一覽表.</summary>
    Private Sub 列印_零用金支付單_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        ControlBox = False
        DataGridView1.AllowUserToAddRows = False
        ds.Clear()
        ConnOpen()
        SQL1 = 列印用SQL2
        CmdSet_For_DGV()
        da.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        conn.Close()
        ds1.Clear()
        ConnOpen()
        SQL1 = "SELECT 流水號, 部門, 申請人, LEFT(申請日期, 10) AS 申請日期, 審核人, LEFT(審核日期, 10) AS 審核日期, 核准人, LEFT(核准日期, 10) AS 核准日期, 簽名編碼 FROM 零用金支付表 WHERE 流水號 = @P1"
        ' The parameter is added before CmdSet_For_DGV and Fill, and SQL1 is assigned before them
        ' too; Fill runs whatever cmd holds at that point.
        cmd.Parameters.AddWithValue("@P1", 列印用SQL)
        CmdSet_For_DGV()
        da.Fill(ds1)
        ' Clearing stops @P1 from staying on cmd for the next query that uses it.
        cmd.Parameters.Clear()
        conn.Close()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlBook.Activate()
        xlSheet = xlBook.Worksheets.Add()
        xlSheet.Activate()
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        xlSheet.Cells(1, 1) = "範例公司-零用金支付單"
        ' With no header row, a new empty row from the same table is used, so the column lookups
        ' below work instead of failing on Rows(0).
        Dim 單 = If(ds1.Tables(0).Rows.Count > 0, ds1.Tables(0).Rows(0), ds1.Tables(0).NewRow)
        xlSheet.Cells(2, 1) = "單號" : xlSheet.Cells(2, 2) = 單("流水號")
        xlSheet.Cells(2, 3) = "部門" : xlSheet.Cells(2, 4) = 單("部門")
        xlSheet.Cells(3, 1) = "申請人" : xlSheet.Cells(3, 2) = 單("申請人")
        xlSheet.Cells(3, 3) = "申請日期" : xlSheet.Cells(3, 4) = 單("申請日期")
        xlSheet.Cells(4, 1) = "審核人" : xlSheet.Cells(4, 2) = 單("審核人")
        xlSheet.Cells(4, 3) = "審核日期" : xlSheet.Cells(4, 4) = 單("審核日期")
        xlSheet.Cells(5, 1) = "核准人" : xlSheet.Cells(5, 2) = 單("核准人")
        xlSheet.Cells(5, 3) = "核准日期" : xlSheet.Cells(5, 4) = 單("核准日期")
        xlSheet.Cells(6, 1) = "驗證碼" : xlSheet.Cells(6, 2) = 單("簽名編碼")
        xlSheet.Cells(8, 1) = "項次"
        xlSheet.Cells(8, 2) = "用途"
        xlSheet.Cells(8, 3) = "金額"
        xlSheet.Cells(8, 4) = "備註"
        ' 列 starts on the heading row and is increased before each write, so three details land in
        ' rows 9 to 11 and the total in row 12.
        Dim 列 As Integer = 8
        Dim 合計 As Double = 0
        For Each 明細 As DataRow In ds.Tables(0).Rows
            列 += 1
            xlSheet.Cells(列, 1) = 明細("項次")
            xlSheet.Cells(列, 2) = 明細("用途")
            xlSheet.Cells(列, 3) = 明細("金額")
            xlSheet.Cells(列, 4) = 明細("備註")
            合計 += Val(明細("金額").ToString)
        Next
        列 += 1
        xlSheet.Cells(列, 2) = "合計"
        xlSheet.Cells(列, 3) = 合計

        xlSheet.Cells.Font.Name = "微軟正黑體"
        xlSheet.Range("A1").Font.Size = 16
        xlSheet.Range("A1").Font.Bold = True
        xlSheet.Range("A8:D8").Font.Bold = True
        xlSheet.Range("C9:C" & 列).Style = "Comma"
        For Each 邊 In {Excel.XlBordersIndex.xlEdgeLeft, Excel.XlBordersIndex.xlEdgeTop, Excel.XlBordersIndex.xlEdgeBottom,
                       Excel.XlBordersIndex.xlEdgeRight, Excel.XlBordersIndex.xlInsideVertical, Excel.XlBordersIndex.xlInsideHorizontal}
            xlSheet.Range("A2:D6,A8:D" & 列).Borders(邊).LineStyle = Excel.XlLineStyle.xlContinuous
        Next
        xlSheet.Range("A:A").ColumnWidth = 10
        xlSheet.Range("B:B").ColumnWidth = 40
        xlSheet.Range("C:C").ColumnWidth = 14
        xlSheet.Range("D:D").ColumnWidth = 40

        xlSheet.Cells(列 + 2, 3) = "核准簽名"
        PA = 簽核圖片編號
        SQL_簽名檔管理3()
        PictureBox1.Image = Nothing
        ' Each row read replaces the picture, so only the last row's signature is kept.
        Do While dr.Read
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(CType(dr("簽名檔圖片"), Byte())))
        Loop
        conn.Close()
        If PictureBox1.Image IsNot Nothing Then
            Clipboard.SetDataObject(PictureBox1.Image)
            xlSheet.Range("D" & (列 + 2)).Select()
            ' Paste goes to the active sheet, which is xlSheet, at the selected cell in column D
            ' beside the 核准簽名 label.
            xlApp.ActiveSheet.Pictures.Paste.Select()
        End If

        xlSheet.PageSetup.PrintArea = ""
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
