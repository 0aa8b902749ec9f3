' Builds a new Excel workbook from DataGridView2 by adding one worksheet at row indices 0, 4, 8
' and 12 and running 列印1 once on each new sheet. Before each call the form fields N2 and Q1 are
' reset, and xlApp, xlBook and xlSheet point to the sheet just added, so 列印1 works through this
' shared state. AA pastes PictureBox1's image into a sheet through the clipboard.
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop

Partial Public Class 列印_樣品單_NEW
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents DataGridView2 As DataGridView

    Dim N2 As Integer '多列印部分
    Dim Q1 As Integer

    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 確認列印_bt.Click

        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlApp.Visible = True '顯示EXCEL
        xlApp.Application.WindowState = -4137    'EXCEL全螢幕


        N2 = 0
        xlSheet = CType(xlBook.ActiveSheet, Excel.Worksheet)
        ' Only indices 0, 4, 8 and 12 start a sheet, so at most four sheets are made. With no
        ' rows, xlSheet stays the workbook's starting active sheet.
        For C As Integer = 0 To DataGridView2.Rows.Count - 1 Step 1

            If C = 0 Then
                xlSheet = NewMethod(xlBook)
                ' Worksheets.Add inserts the new sheet before the active one and activates it, so
                ' Sheets(1) is the sheet just added.
                xlApp.Sheets(1).Name = "第一頁"
                ' N2 is the row index plus 3, so C = 4 gives 7, and it is set before 列印1 runs.
                N2 = 3
                xlBook.Activate()
                xlSheet.Activate()
                Call 列印1()
                Q1 = 0
            ElseIf C = 4 Then
                xlSheet = NewMethod(xlBook)
                xlApp.Sheets(1).Name = "第二頁"
                N2 = 7
                xlBook.Activate()
                xlSheet.Activate()
                Call 列印1()
                Q1 = 0
            ElseIf C = 8 Then
                xlSheet = NewMethod(xlBook)
                xlApp.Sheets(1).Name = "第三頁"
                N2 = 11
                xlBook.Activate()
                xlSheet.Activate()
                Call 列印1()
                Q1 = 0
            ElseIf C = 12 Then
                xlSheet = NewMethod(xlBook)
                xlApp.Sheets(1).Name = "第四頁"
                N2 = 15
                xlBook.Activate()
                xlSheet.Activate()
                Call 列印1()
                Q1 = 0
            End If

        Next

        ' This only affects the last sheet assigned to xlSheet.
        xlSheet.PageSetup.PrintArea = "" '重新設定列印範圍    


        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()

        xlApp.Application.WindowState = -4140    'EXCEL最小化   

        MsgBox("列印完成")
        Me.Close()

    End Sub

    Private Shared Function NewMethod(xlBook As Excel.Workbook) As Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function

    Private Sub AA(myExcel As Excel.Application, xlSheet As Excel.Worksheet) 'myExcel是已開啟的Excel Application,xlSheet是要貼圖片的工作表

        ' The image reaches Excel through the clipboard, so anything that writes to the clipboard
        ' before Paste changes what is inserted.
        Windows.Forms.Clipboard.SetDataObject(PictureBox1.Image) '將圖片物件存於剪貼簿
        xlSheet.Cells(1, 1).Select() '選取要插入圖片的儲存格
        System.Threading.Thread.Sleep(100)
        ' Paste puts the picture's top-left corner at the selected cell.
        xlSheet.Range("E5").Select()
        myExcel.ActiveSheet.Paste() '將剪貼簿的圖片插入Excel
        '設定圖片大小,並對齊
        If PictureBox1.Image.Height < PictureBox1.Image.Width Then '如果圖片的寬大於高
            myExcel.Selection.ShapeRange.Width = 120 '將寬設定為120
        Else
            myExcel.Selection.ShapeRange.Height = 120 '將高設定為120
        End If
        myExcel.Selection.ShapeRange.IncrementLeft(2) '向右移2
        myExcel.Selection.ShapeRange.IncrementTop(2) '向下移2

    End Sub


End Class
