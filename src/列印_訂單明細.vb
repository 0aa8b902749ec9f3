' Builds an Excel workbook for one order: one sheet per attachment picture, then an order sheet
' with a header block, a size-breakdown table and a totals row, formatted for printing. On load
' the form fills DataGridView2 with the order's attachment keys and a hidden DataGridView1 with
' the order lines, and Button11 reads both back while it drives Excel through COM interop. The
' fields N1, N2, M0 and M1 carry column and row positions from Button11 into BB. BB also uses the
' xlApp and xlBook fields directly, so it can only run after Button11 has created the workbook and
' filled and activated the order sheet. Button11 ends by minimizing Excel and closing the form;
' Button1 closes the form without touching Excel.
Imports System.IO
Imports Microsoft.Office.Interop

Public Class 列印_訂單明細
    ''' <summary>
    ''' Holds the order-line rows bound to DataGridView1; ReadOnly fixes only the reference, so
    ''' Set_訂單清單 clears and refills this same DataSet instead of replacing it.
    ''' </summary>
    ReadOnly ds As DataSet = New Data.DataSet
    ''' <summary>
    ''' Holds the attachment key rows bound to DataGridView2, refilled in place by Set_清單2 in the
    ''' same way as ds.
    ''' </summary>
    ReadOnly ds2 As DataSet = New Data.DataSet
    ''' <summary>
    ''' 1-based Excel column cursor for the size columns. It starts at 5 (column E) because columns
    ''' A to D hold Item Number, Product Name, Color and DM. The header pass relies on this
    ''' initializer, while the data rows and the totals row reset it to 5 themselves.
    ''' </summary>
    Dim N1 As Integer = 5
    ''' <summary>
    ''' Set to the index of the last DataGridView1 row written, then raised by 3. After that, N2 +
    ''' 17 is the totals row and N2 + 14 is the last data row. It stays 0 when the grid has no rows.
    ''' </summary>
    Dim N2 As Integer
    ''' <summary>
    ''' M0 and M1 hold the column letters that BB derives from N1, bounding the span merged from the
    ''' 備註 column rightwards.
    ''' </summary>
    Dim M0 As String
    Dim M1 As String
    ''' <summary>
    ''' Shared between Button11 and BB; after each Add, xlSheet refers to the sheet just inserted.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    ''' <summary>
    ''' Unbinding the grid and clearing ds before Fill keeps a repeat call from appending to old
    ''' rows. Button11 later looks up this grid's cells by column name (ItemNumber, ProductName,
    ''' Color, DM, the size labels "4" to "14", TOTAL, 備註), so the filled table has to carry those
    ''' column names.
    ''' </summary>
    Private Sub Set_訂單清單()
        DataGridView1.DataSource = Nothing
        ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        DataGridView1.AllowUserToAddRows = False
        SQL_量產訂單管理系統.SQL_訂單清單1()
        da.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Lists the attachment rows whose 訂單流水號 matches 列印用SQL1, ordered by 附件數. That order sets the
    ''' order in which Button11 builds and numbers the attachment sheets.
    ''' </summary>
    Private Sub Set_清單2()
        DataGridView2.DataSource = Nothing
        ds2.Clear()
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView2.ColumnHeadersHeight = 25
        DataGridView2.AllowUserToAddRows = False
        ConnOpen()
        ' Single quotes in the key are doubled so the value stays inside the N'...' literal. No
        ' wildcard is added, but any % or _ already in the value still acts as a LIKE pattern.
        SQL1 = "SELECT 訂單流水號, 附件數 FROM 訂單附件資料 WHERE 訂單流水號 LIKE N'" & Replace(列印用SQL1, "'", "''") & "' ORDER BY 附件數"
        CmdSet_For_DGV()
        da.Fill(ds2)
        DataGridView2.DataSource = ds2.Tables(0)
        conn.Close()
    End Sub

    ''' <summary>
    ''' Only hides DataGridView1; its rows stay bound and are still read cell by cell in Button11.
    ''' </summary>
    Private Sub Set_格式設定()
        DataGridView1.Visible = False
    End Sub

    ''' <summary>
    ''' Both grids must be filled here, because Button11 builds the whole workbook from their rows
    ''' and does not query the order lines itself.
    ''' </summary>
    Private Sub 列印_訂單明細_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removing the control box takes away the title-bar close button, which leaves Button1 and
        ' Button11 as the form's own ways to close.
        FormBorderStyle = FormBorderStyle.SizableToolWindow
        ControlBox = False

        Set_清單2()
        Set_訂單清單()
        Set_格式設定()
    End Sub

    ''' <summary>
    ''' Creates the workbook in two phases. First, every DataGridView2 row gets its own sheet with
    ''' the stored picture pasted in. Then one order sheet is filled cell by cell, using N1 as a
    ''' moving column and N2 to remember the last row, and BB formats it. Each Worksheets.Add puts
    ''' the new sheet in front, so the order sheet ends up first.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' CreateObject starts a separate Excel instance; making it visible and maximized means the
        ' sheets appear as they are built.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        ' One pass per attachment row: add a sheet, load that attachment's picture into
        ' PictureBox2, then paste it in through AA.
        For I = 0 To DataGridView2.Rows.Count - 1
            ' Worksheets.Add inserts the new sheet before the active one and makes it active.
            ' Because each new sheet is activated before the next Add, the newest sheet is
            ' Sheets(1) in this loop. Since & binds more loosely than +, I = 0 gives the name
            ' "附件_1".
            xlSheet = NewMethod(xlBook)
            xlApp.Sheets(1).Name = "附件_" & I + 1
            xlBook.Activate()
            xlSheet.Activate()

            ' Clearing first means that a pass whose query returns no row leaves PictureBox2.Image
            ' as Nothing instead of the previous picture.
            PictureBox2.Image = Nothing
            ConnOpen()
            ' Both key values from the grid row are quote-doubled like the key in Set_清單2, and
            ' TOP(1) limits the result to a single picture.
            SQL1 = "SELECT TOP(1) 圖片 FROM 訂單附件資料 
                    WHERE 訂單流水號 LIKE N'" & Replace(Convert.ToString(DataGridView2.Rows(I).Cells("訂單流水號").Value), "'", "''") & "' AND 附件數 LIKE N'" & Replace(Convert.ToString(DataGridView2.Rows(I).Cells("附件數").Value), "'", "''") & "'"
            CmdSet_For_dr()
            ' With TOP(1) this body runs at most once per attachment.
            While dr.Read
                Dim photos As Byte() = New Byte((-1)) {}
                photos = CType(dr("圖片"), Byte())
                Dim ms As MemoryStream
                ' Image.FromStream needs its stream to stay readable for the image's lifetime, and
                ' ms is left open for that reason.
                ms = New MemoryStream(photos)
                PictureBox2.Image = Image.FromStream(ms)
            End While
            conn.Close()
            ' Zoom only changes how the picture shows on the form; AA copies PictureBox2.Image
            ' itself, not the scaled display.
            PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
            'NewMethod已新增了工作頁，所以才能做下列作業

            AA(xlApp, xlSheet)
        Next

        ' The order sheet is added after all attachment sheets, so it becomes the first and active
        ' sheet. BB then formats it through ActiveSheet and the current selection.
        xlSheet = NewMethod(xlBook)
        xlApp.Sheets(1).Name = "訂單"
        xlBook.Activate()
        xlSheet.Activate()

        ' CC has to run before C2 receives OD(0), so that the text format is already set when the
        ' value arrives.
        CC(xlApp, xlSheet)
        ' Header block layout: labels go in columns A, D, H and M, and values go in C, F, J and N.
        ' BB merges these into fixed label and value spans, so moving a cell here also means
        ' changing BB's range lists.
        xlSheet.Cells(2, 1) = "Number"
        xlSheet.Cells(2, 3) = OD(0)
        xlSheet.Cells(3, 1) = "Created Date"
        ' OD(20) is written twice, to C3 here and to N4 below; OD(21) is likewise written to both
        ' F2 and N5.
        xlSheet.Cells(3, 3) = OD(20)
        xlSheet.Cells(4, 1) = "Brand"
        xlSheet.Cells(4, 3) = OD(2)
        xlSheet.Cells(5, 1) = "Vendor Name"
        xlSheet.Cells(5, 3) = OD(3)
        xlSheet.Cells(7, 1) = "Mode Of Delivery"
        xlSheet.Cells(7, 3) = OD(4)
        xlSheet.Cells(8, 1) = "Delivery Terms"
        xlSheet.Cells(8, 3) = OD(5)
        xlSheet.Cells(9, 1) = "Ship from name Ship from address"
        xlSheet.Cells(9, 3) = OD(6)

        xlSheet.Cells(2, 4) = "Org. Ship Date"
        xlSheet.Cells(2, 6) = OD(21)
        xlSheet.Cells(3, 4) = "From Port"
        xlSheet.Cells(3, 6) = OD(8)
        xlSheet.Cells(4, 4) = "To Port"
        xlSheet.Cells(4, 6) = OD(9)
        xlSheet.Cells(5, 4) = "Shipping Carrier"
        xlSheet.Cells(5, 6) = OD(10)
        xlSheet.Cells(6, 4) = "Customer Requisition"
        xlSheet.Cells(6, 6) = OD(39)
        xlSheet.Cells(7, 4) = "Vendor Reference"
        xlSheet.Cells(7, 6) = OD(11)
        xlSheet.Cells(8, 4) = "訂單屬性"
        xlSheet.Cells(8, 6) = OD(45)

        xlSheet.Cells(3, 8) = "Customer Name"
        xlSheet.Cells(3, 10) = OD(13)
        xlSheet.Cells(4, 8) = "Ship Date"
        xlSheet.Cells(4, 10) = OD(14)
        xlSheet.Cells(8, 8) = "Delivery Address"
        xlSheet.Cells(8, 10) = OD(17)

        ' M2 receives OD(18), which BB merges across M2:O2; BB also uses OD(18) as the first part
        ' of the page footer.
        xlSheet.Cells(2, 13) = OD(18)
        xlSheet.Cells(3, 13) = "工廠："
        xlSheet.Cells(3, 14) = OD(19)
        xlSheet.Cells(4, 13) = "下單日："
        xlSheet.Cells(4, 14) = OD(20)
        xlSheet.Cells(5, 13) = "交期："
        xlSheet.Cells(5, 14) = OD(21)
        xlSheet.Cells(6, 13) = OD(40)

        ' Row 16 is the table header, and the order lines start at row 17.
        xlSheet.Cells(16, 1) = "Item Number"
        xlSheet.Cells(16, 2) = "Product Name"
        xlSheet.Cells(16, 3) = "Color"
        xlSheet.Cells(16, 4) = "DM"

        ' A size column is added only when its OD entry is non-zero, so the columns pack leftwards
        ' from E with no gaps. The OD indexes are tested in a fixed non-numeric order (43, 44, 22
        ' to 34, 41, 35, 42, 36, 37) that yields ascending labels 4 to 14. The data rows and the
        ' totals row repeat this exact sequence of tests. Example: if only OD(22), OD(24) and
        ' OD(26) are non-zero, then 5 goes in E, 6 in F, 7 in G, and N1 ends at 8.
        If OD(43) <> 0 Then
            xlSheet.Cells(16, N1) = "4"
            N1 += 1
        End If
        If OD(44) <> 0 Then
            xlSheet.Cells(16, N1) = "4.5"
            N1 += 1
        End If
        If OD(22) <> 0 Then
            xlSheet.Cells(16, N1) = "5"
            N1 += 1
        End If
        If OD(23) <> 0 Then
            xlSheet.Cells(16, N1) = "5.5"
            N1 += 1
        End If
        If OD(24) <> 0 Then
            xlSheet.Cells(16, N1) = "6"
            N1 += 1
        End If
        If OD(25) <> 0 Then
            xlSheet.Cells(16, N1) = "6.5"
            N1 += 1
        End If
        If OD(26) <> 0 Then
            xlSheet.Cells(16, N1) = "7"
            N1 += 1
        End If
        If OD(27) <> 0 Then
            xlSheet.Cells(16, N1) = "7.5"
            N1 += 1
        End If
        If OD(28) <> 0 Then
            xlSheet.Cells(16, N1) = "8"
            N1 += 1
        End If
        If OD(29) <> 0 Then
            xlSheet.Cells(16, N1) = "8.5"
            N1 += 1
        End If
        If OD(30) <> 0 Then
            xlSheet.Cells(16, N1) = "9"
            N1 += 1
        End If
        If OD(31) <> 0 Then
            xlSheet.Cells(16, N1) = "9.5"
            N1 += 1
        End If
        If OD(32) <> 0 Then
            xlSheet.Cells(16, N1) = "10"
            N1 += 1
        End If
        If OD(33) <> 0 Then
            xlSheet.Cells(16, N1) = "10.5"
            N1 += 1
        End If
        If OD(34) <> 0 Then
            xlSheet.Cells(16, N1) = "11"
            N1 += 1
        End If
        If OD(41) <> 0 Then
            xlSheet.Cells(16, N1) = "11.5"
            N1 += 1
        End If
        If OD(35) <> 0 Then
            xlSheet.Cells(16, N1) = "12"
            N1 += 1
        End If
        If OD(42) <> 0 Then
            xlSheet.Cells(16, N1) = "12.5"
            N1 += 1
        End If
        If OD(36) <> 0 Then
            xlSheet.Cells(16, N1) = "13"
            N1 += 1
        End If
        If OD(37) <> 0 Then
            xlSheet.Cells(16, N1) = "14"
            N1 += 1
        End If

        ' TOTAL takes the first column after the sizes and 備註 the next one; in the example above
        ' they are H (8) and I (9).
        xlSheet.Cells(16, N1) = "TOTAL"
        xlSheet.Cells(16, N1 + 1) = "備註"

        For I = 0 To DataGridView1.Rows.Count - 1
            xlSheet.Cells(I + 17, 1) = DataGridView1.Rows(I).Cells("ItemNumber").Value
            xlSheet.Cells(I + 17, 2) = DataGridView1.Rows(I).Cells("ProductName").Value
            xlSheet.Cells(I + 17, 3) = DataGridView1.Rows(I).Cells("Color").Value
            xlSheet.Cells(I + 17, 4) = DataGridView1.Rows(I).Cells("DM").Value

            ' N1 is reset to 5 for every row, so that this row's size values fall under the header
            ' columns written above.
            N1 = 5
            If OD(43) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("4").Value
                N1 += 1
            End If
            If OD(44) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("4.5").Value
                N1 += 1
            End If
            If OD(22) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("5").Value
                N1 += 1
            End If
            If OD(23) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("5.5").Value
                N1 += 1
            End If
            If OD(24) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("6").Value
                N1 += 1
            End If
            If OD(25) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("6.5").Value
                N1 += 1
            End If
            If OD(26) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("7").Value
                N1 += 1
            End If
            If OD(27) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("7.5").Value
                N1 += 1
            End If
            If OD(28) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("8").Value
                N1 += 1
            End If
            If OD(29) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("8.5").Value
                N1 += 1
            End If
            If OD(30) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("9").Value
                N1 += 1
            End If
            If OD(31) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("9.5").Value
                N1 += 1
            End If
            If OD(32) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("10").Value
                N1 += 1
            End If
            If OD(33) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("10.5").Value
                N1 += 1
            End If
            If OD(34) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("11").Value
                N1 += 1
            End If
            If OD(41) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("11.5").Value
                N1 += 1
            End If
            If OD(35) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("12").Value
                N1 += 1
            End If
            If OD(42) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("12.5").Value
                N1 += 1
            End If
            If OD(36) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("13").Value
                N1 += 1
            End If
            If OD(37) <> 0 Then
                xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("14").Value
                N1 += 1
            End If

            ' After the same sequence of tests, N1 has the same value it had after the header
            ' pass, so TOTAL and 備註 line up with their headings.
            xlSheet.Cells(I + 17, N1) = DataGridView1.Rows(I).Cells("TOTAL").Value
            xlSheet.Cells(I + 17, N1 + 1) = DataGridView1.Rows(I).Cells("備註").Value
            ' This sets Bold on whatever the current Excel selection is; nothing in this loop
            ' changes the selection.
            With xlApp.Selection.Font
                .Bold = True
            End With
            ' After the loop N2 holds the last row index; for example, four lines give N2 = 3.
            N2 = I
        Next

        ' After N2 += 3 the totals row is at N2 + 17, which is the last index plus 20, with two
        ' empty rows in between. With four lines (indexes 0 to 3), the data fills rows 17 to 20,
        ' N2 becomes 6 and the totals go in row 23.
        N1 = 5
        N2 += 3
        ' N1 was reset to 5, so this cell is the DM column, just left of the first size column.
        xlSheet.Cells(N2 + 17, N1 - 1) = "合計"

        '全零則不印
        If OD(43) <> 0 Then
            ' The totals row writes the OD values themselves, so each size column's total is the
            ' same number that decided whether that column exists.
            xlSheet.Cells(N2 + 17, N1) = OD(43)
            N1 += 1
        End If
        If OD(44) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(44)
            N1 += 1
        End If
        If OD(22) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(22)
            N1 += 1
        End If
        If OD(23) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(23)
            N1 += 1
        End If
        If OD(24) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(24)
            N1 += 1
        End If
        If OD(25) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(25)
            N1 += 1
        End If
        If OD(26) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(26)
            N1 += 1
        End If
        If OD(27) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(27)
            N1 += 1
        End If
        If OD(28) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(28)
            N1 += 1
        End If
        If OD(29) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(29)
            N1 += 1
        End If
        If OD(30) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(30)
            N1 += 1
        End If
        If OD(31) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(31)
            N1 += 1
        End If
        If OD(32) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(32)
            N1 += 1
        End If
        If OD(33) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(33)
            N1 += 1
        End If
        If OD(34) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(34)
            N1 += 1
        End If
        If OD(41) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(41)
            N1 += 1
        End If
        If OD(35) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(35)
            N1 += 1
        End If
        If OD(42) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(42)
            N1 += 1
        End If
        If OD(36) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(36)
            N1 += 1
        End If
        If OD(37) <> 0 Then
            xlSheet.Cells(N2 + 17, N1) = OD(37)
            N1 += 1
        End If

        ' OD(38) lands in the TOTAL column, because N1 has advanced past exactly the same size
        ' columns as the header.
        xlSheet.Cells(N2 + 17, N1) = OD(38)

        ' BB turns N1 into column letters, with N1 now set to the TOTAL column + 3. In the
        ' three-size example, TOTAL is in 8, N1 becomes 11, M0 = "I" (the 備註 column) and M1 = "K".
        N1 += 3
        BB(xlApp, xlSheet)
        ' An empty print area means the sheet's used range prints; BB has already set page scaling
        ' to fit one page.
        xlSheet.PageSetup.PrintArea = ""
        ' Selecting all cells and then B1 leaves a single-cell selection on the order sheet.
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' The workbook is neither saved nor closed here; Excel stays open and minimized with all
        ' the sheets built above.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        Close()
    End Sub


    ''' <summary>
    ''' Clears 列印用SQL and closes the form without creating anything in Excel.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        列印用SQL = ""
        Close()
    End Sub

    ''' <summary>
    ''' Returns the sheet created by Worksheets.Add, cast from the object that Add returns.
    ''' </summary>
    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return CType(xlBook.Worksheets.Add(), Excel.Worksheet)
    End Function

    ''' <summary>
    ''' Pastes PictureBox2's image at A1 of the given sheet through the clipboard. It then scales
    ''' the pasted shape so that its longer side is 900 points and nudges it slightly away from the
    ''' corner. The paste lands on myExcel.ActiveSheet, so the caller must have activated xlSheet
    ''' first, as Button11 does.
    ''' </summary>
    Private Sub AA(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        Clipboard.SetDataObject(PictureBox2.Image)
        xlSheet.Cells(1, 1).Select()
        ' The 100 ms pause separates the clipboard write from the paste, and A1 is selected again
        ' afterwards so that the paste is anchored at the top-left cell.
        System.Threading.Thread.Sleep(100)
        xlSheet.Range("A1").Select()
        myExcel.ActiveSheet.Paste()
        ' The longer dimension is set to 900 points. A 1200×800 image counts as landscape, so its
        ' width becomes 900; square or portrait images get height 900 instead.
        If PictureBox2.Image.Height < PictureBox2.Image.Width Then
            myExcel.Selection.ShapeRange.Width = 900
        Else
            myExcel.Selection.ShapeRange.Height = 900
        End If

        ' Moves the picture 2 points right and 2 points down so it sits inside the sheet edge
        ' rather than on it.
        myExcel.Selection.ShapeRange.IncrementLeft(2)
        myExcel.Selection.ShapeRange.IncrementTop(2)
    End Sub

    ''' <summary>
    ''' Formats the order sheet that Button11 has just filled: fonts, column widths, row heights,
    ''' alignment, borders, fills, merges, and page setup for landscape printing on one page. It
    ''' reads N1 and N2 as Button11 left them and works almost entirely through the Excel selection,
    ''' so each Select must come before the With block that uses it.
    ''' </summary>
    Private Sub BB(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        If N1 = 6 Then : M0 = "D" : M1 = "F" : End If
        If N1 = 7 Then : M0 = "E" : M1 = "G" : End If
        If N1 = 8 Then : M0 = "F" : M1 = "H" : End If
        If N1 = 9 Then : M0 = "G" : M1 = "I" : End If
        If N1 = 10 Then : M0 = "H" : M1 = "J" : End If
        If N1 = 11 Then : M0 = "I" : M1 = "K" : End If
        If N1 = 12 Then : M0 = "J" : M1 = "L" : End If
        If N1 = 13 Then : M0 = "K" : M1 = "M" : End If
        If N1 = 14 Then : M0 = "L" : M1 = "N" : End If
        If N1 = 15 Then : M0 = "M" : M1 = "O" : End If
        If N1 = 16 Then : M0 = "N" : M1 = "P" : End If
        If N1 = 17 Then : M0 = "O" : M1 = "Q" : End If
        If N1 = 18 Then : M0 = "P" : M1 = "R" : End If
        If N1 = 19 Then : M0 = "Q" : M1 = "S" : End If
        If N1 = 20 Then : M0 = "R" : M1 = "T" : End If
        If N1 = 21 Then : M0 = "S" : M1 = "U" : End If
        If N1 = 22 Then : M0 = "T" : M1 = "V" : End If
        If N1 = 23 Then : M0 = "U" : M1 = "W" : End If
        If N1 = 24 Then : M0 = "V" : M1 = "X" : End If
        If N1 = 25 Then : M0 = "W" : M1 = "Y" : End If
        If N1 = 26 Then : M0 = "X" : M1 = "Z" : End If
        If N1 = 27 Then : M0 = "Y" : M1 = "AA" : End If
        If N1 = 28 Then : M0 = "Z" : M1 = "AB" : End If
        If N1 = 29 Then : M0 = "AA" : M1 = "AC" : End If
        If N1 = 30 Then : M0 = "AB" : M1 = "AD" : End If

        ' Applies one font, at size 9, to every cell of the sheet before any per-range formatting.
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

        ' Fixed widths for the text columns. E:Z gets width 6, while columns past Z keep Excel's
        ' default width.
        xlSheet.Columns("A:A").Select
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("B:B").Select
        myExcel.Selection.ColumnWidth = 18
        xlSheet.Columns("C:C").Select
        myExcel.Selection.ColumnWidth = 20
        xlSheet.Columns("D:D").Select
        myExcel.Selection.ColumnWidth = 10
        xlSheet.Columns("E:Z").Select
        myExcel.Selection.ColumnWidth = 6

        ' N2 + 14 is the last data row, so the 25-point height, the left alignment and the borders
        ' below cover the header and the data rows but not the totals row.
        xlSheet.Rows("16:16").Select
        myExcel.Selection.RowHeight = 30
        xlSheet.Rows("17:" & N2 + 14).Select
        myExcel.Selection.RowHeight = 25

        xlSheet.Range("A17" & ":" & "D" & N2 + 14).Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With

        ' Reapplies the alignment to the same A17:D selection; since this block runs last, its
        ' wrap setting is the one that stays.
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With

        ' The thousands format covers only columns E and F, from row 17 down to the totals row at
        ' N2 + 17.
        xlSheet.Range("E17" & ":" & "F" & N2 + 17).Select
        myExcel.Selection.NumberFormatLocal = "#,##0"

        ' Puts thin borders on every edge and inner line from the header row to the last data row,
        ' across columns A to M1.
        xlSheet.Range("A16" & ":" & M1 & N2 + 14).Select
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

        ' Shades the header row from A to M1 with a tint of the theme's accent colour.
        xlSheet.Range("A16" & ":" & M1 & "16").Select
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent1
            .TintAndShade = 0.599993896298105
            .PatternTintAndShade = 0
        End With

        xlSheet.Range("A16" & ":" & M1 & "16").Select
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

        ' Merges the 備註 heading cell across M0:M1, so it spans three columns.
        xlSheet.Range(M0 & "16" & ":" & M1 & "16").Select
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
        myExcel.Selection.Merge()
        ' Each data row's 備註 cell is merged across M0:M1 the same way and left-aligned. With no
        ' order lines, N2 + 14 is 17, so the loop runs once on the empty row 17.
        For Y = 17 To N2 + 14
            xlSheet.Range(M0 & Y & ":" & M1 & Y).Select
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
            myExcel.Selection.Merge()

            With myExcel.Selection
                .HorizontalAlignment = Excel.Constants.xlLeft
                .VerticalAlignment = Excel.Constants.xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = Excel.Constants.xlContext
                .MergeCells = True
            End With
        Next

        ' Multi-area selection: Merge merges each listed area on its own, giving label spans in
        ' A:B with the value cells in C beside them. Activating C9 changes only the active cell,
        ' not the selection.
        xlSheet.Range("A2:B2,A3:B3,A4:B4,A5:B6,C5:C6,A7:B7,A8:B8,A9:B15,C9:C15").Select
        xlSheet.Range("C9").Activate()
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
        myExcel.Selection.Merge()
        ' Merges the middle column group: labels in D:E and values in F:G for rows 2 to 6 and row
        ' 8. Row 7 is merged separately further down.
        xlSheet.Range("D2:E2,D3:E3,D4:E4,D5:E5,D6:E6,D8:E8,F2:G2,F3:G3,F4:G4,F5:G5,F6:G6,F8:G8").Select
        xlSheet.Range("F6").Activate()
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
        myExcel.Selection.Merge()
        xlSheet.Range("H2:I2,H3:I3,H4:I4,H5:I5,H6:I7,H8:I15,J2:L2,J3:L3,J4:L4,J5:L5,J6:L7,J8:L15").Select
        xlSheet.Range("J8").Activate()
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
        myExcel.Selection.Merge()

        ' Merges M2:O2 for the value in M2, and merges the N:O value cells beside the labels in M3
        ' to M5.
        xlSheet.Range("M2:O2,N3:O3,N4:O4,N5:O5").Select
        xlSheet.Range("N5").Activate()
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
        myExcel.Selection.Merge()

        ' Three alignment blocks are applied to A2:O15 in turn; the last one wins, leaving the
        ' header block left- and top-aligned with wrapping on.
        xlSheet.Range("A2" & ":" & "O15").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlCenter
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With

        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With

        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With
        ' Fills the label areas (A2:B15, D2:E8, H2:I15 and M3:M5) with a light accent tint so they
        ' stand apart from the values.
        xlSheet.Range("A2:B15,D2:E8,H2:I15,M3:M5").Select
        xlSheet.Range("M3").Activate()
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent4
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With
        xlSheet.Range("A1").Select
        ' Gridlines are turned off for the active window, which shows the order sheet at this
        ' point.
        myExcel.ActiveWindow.DisplayGridlines = False

        ' Row 7 holds the D7 label and the F7 value; both are merged with wrapping, and row 7 is
        ' then autofitted. D7 gets the label fill again after the merge.
        xlSheet.Range("D7:E7,F7:G7").Select
        xlSheet.Range("F7").Activate()
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("D7:D7").Select
        With myExcel.Selection.Interior
            .Pattern = Excel.Constants.xlBoth
            .PatternColorIndex = Excel.Constants.xlAutomatic
            .ThemeColor = Excel.XlThemeColor.xlThemeColorAccent4
            .TintAndShade = 0.799981688894314
            .PatternTintAndShade = 0
        End With

        xlSheet.Rows("7:7").Select
        xlSheet.Rows("7:7").EntireRow.AutoFit()
        xlSheet.Range("F10").Select
        xlSheet.Range("D7:G7").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
        End With

        ' The earlier merges C9:C15 and J8:L15 are undone here and rebuilt wider, as C9:E15 and
        ' J8:N15, so the two multi-line values in C9 and J8 get more width.
        xlSheet.Range("C9:D15").Select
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
        myExcel.Selection.UnMerge()
        xlSheet.Range("J8:M15").Select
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
        myExcel.Selection.UnMerge()

        xlSheet.Range("C9:E15").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Range("J8:N15").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()

        ' Left- and top-aligns the two widened blocks after merging them; the alignment set just
        ' before each merge was centred.
        xlSheet.Range("C9:E15").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With
        xlSheet.Range("J8:N15").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlLeft
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = True
        End With

        xlSheet.Rows("8:9").Select
        xlSheet.Rows("8:9").EntireRow.AutoFit()
        xlSheet.Range("C1").Select
        ' With PrintCommunication set to False, page-setup changes are held and then sent together
        ' when it is set back to True. Three setup passes follow, each overwriting the one before.
        ' The third pass decides the result: 0.25-inch side margins, and Zoom set to False with
        ' FitToPagesWide and FitToPagesTall both 1, which scales the printout to a single page.
        xlApp.Application.PrintCommunication = False
        With xlBook.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        xlApp.Application.PrintCommunication = True
        xlBook.ActiveSheet.PageSetup.PrintArea = ""
        xlApp.Application.PrintCommunication = False
        With xlBook.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = xlApp.Application.InchesToPoints(0.7)
            .RightMargin = xlApp.Application.InchesToPoints(0.7)
            .TopMargin = xlApp.Application.InchesToPoints(0.75)
            .BottomMargin = xlApp.Application.InchesToPoints(0.75)
            .HeaderMargin = xlApp.Application.InchesToPoints(0.3)
            .FooterMargin = xlApp.Application.InchesToPoints(0.3)
            .PrintHeadings = False
            .PrintGridlines = False
            .CenterHorizontally = False
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Excel.Constants.xlAutomatic
            .BlackAndWhite = False
            .Zoom = 100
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
        xlApp.Application.PrintCommunication = True
        xlApp.Application.PrintCommunication = False
        With xlBook.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        xlApp.Application.PrintCommunication = True
        xlBook.ActiveSheet.PageSetup.PrintArea = ""
        xlApp.Application.PrintCommunication = False
        With xlBook.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = xlApp.Application.InchesToPoints(0.708661417322835)
            .RightMargin = xlApp.Application.InchesToPoints(0.708661417322835)
            .TopMargin = xlApp.Application.InchesToPoints(0.748031496062992)
            .BottomMargin = xlApp.Application.InchesToPoints(0.748031496062992)
            .HeaderMargin = xlApp.Application.InchesToPoints(0.31496062992126)
            .FooterMargin = xlApp.Application.InchesToPoints(0.31496062992126)
            .PrintHeadings = False
            .PrintGridlines = False
            .CenterHorizontally = False
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Excel.Constants.xlAutomatic
            .BlackAndWhite = False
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
        xlApp.Application.PrintCommunication = True
        xlApp.Application.PrintCommunication = False
        With xlBook.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        xlApp.Application.PrintCommunication = True
        xlBook.ActiveSheet.PageSetup.PrintArea = ""
        xlApp.Application.PrintCommunication = False
        With xlBook.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = xlApp.Application.InchesToPoints(0.25)
            .RightMargin = xlApp.Application.InchesToPoints(0.25)
            .TopMargin = xlApp.Application.InchesToPoints(0.75)
            .BottomMargin = xlApp.Application.InchesToPoints(0.75)
            .HeaderMargin = xlApp.Application.InchesToPoints(0.3)
            .FooterMargin = xlApp.Application.InchesToPoints(0.3)
            .PrintHeadings = False
            .PrintGridlines = False
            .CenterHorizontally = False
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Excel.Constants.xlAutomatic
            .BlackAndWhite = False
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
        xlApp.Application.PrintCommunication = True
        ' 2 is xlLandscape.
        xlBook.ActiveSheet.PageSetup.Orientation = 2
        ' The centre footer joins OD(18) and OD(0) with a hyphen.
        xlBook.ActiveSheet.PageSetup.CenterFooter = OD(18) & "-" & OD(0)
        ' Merges M6:N6 for the value in M6, then sets row 6 to a fixed 12.75-point height.
        xlSheet.Range("M6" & ":" & "N6").Select
        With myExcel.Selection
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlTop
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Excel.Constants.xlContext
            .MergeCells = False
        End With
        myExcel.Selection.Merge()
        xlSheet.Rows("6:6").Select
        xlSheet.Range("O6").Activate()
        myExcel.Selection.RowHeight = 12.75
        xlSheet.Range("O7").Select
    End Sub

    ''' <summary>
    ''' Setting the "@" text format on C2 makes Excel keep whatever is written there afterwards as
    ''' text rather than convert it; Button11 therefore calls this before writing C2.
    ''' </summary>
    Private Sub CC(myExcel As Microsoft.Office.Interop.Excel.Application, xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        xlSheet.Range("C2").Select
        myExcel.Selection.NumberFormatLocal = "@"
    End Sub
End Class
