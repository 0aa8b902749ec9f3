' Formats a block of worksheet cells and resets the page setup of an Excel workbook through COM
' interop, presumably ahead of printing. DD first selects columns B to E from row 19 to row N1 +
' 19. It then sets alignment, wrapping and font through myExcel.Selection, so the selection must
' come first. Next it clears print titles, print area and every header and footer, and sets the
' margins. Finally it scales the active sheet to fit on one page.
Partial Class 列印_樣品單_NEW
    Inherits System.Windows.Forms.Form


    Private Sub DD(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)

        ' With N1 = 5, the range string becomes "B19:E24". Select only works on the active sheet,
        ' and every formatting block below acts on this selection.
        xlSheet.Range("B19:E" & N1 + 19).Select()


        ' Wrapping makes long text grow the row height instead of spilling past column E. Setting
        ' MergeCells to False unmerges any merged cells inside the range.
        With myExcel.Selection
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlLeft
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .WrapText = True
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
            .MergeCells = False
        End With


        ' Theme colour Light1 with TintAndShade 0 gives the default text colour.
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

        ' With PrintCommunication off, Excel batches these page-setup writes instead of talking to
        ' the printer driver for each property. Turning it back on applies them.
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .PrintTitleRows = ""
            .PrintTitleColumns = ""
        End With
        myExcel.Application.PrintCommunication = True

        ' An empty print area makes Excel print the sheet's whole used range.
        myExcel.ActiveSheet.PageSetup.PrintArea = ""
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = myExcel.Application.InchesToPoints(0.25)
            .RightMargin = myExcel.Application.InchesToPoints(0.25)
            .TopMargin = myExcel.Application.InchesToPoints(0.75)
            .BottomMargin = myExcel.Application.InchesToPoints(0.75)
            .HeaderMargin = myExcel.Application.InchesToPoints(0.3)
            .FooterMargin = myExcel.Application.InchesToPoints(0.3)
            .PrintHeadings = False
            .PrintGridlines = False
            .CenterHorizontally = False
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Microsoft.Office.Interop.Excel.Constants.xlAutomatic
            .BlackAndWhite = False
            ' Zoom must be False for FitToPagesWide and FitToPagesTall to take effect, which
            ' shrinks the output to a single page.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = 1
            .OddAndEvenPagesHeaderFooter = False
            .DifferentFirstPageHeaderFooter = False
            .ScaleWithDocHeaderFooter = True
            .AlignMarginsHeaderFooter = True
            ' The even-page and first-page header and footer texts are also emptied, in case those
            ' separate sets are switched on elsewhere.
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
        myExcel.Application.PrintCommunication = True

    End Sub


End Class
