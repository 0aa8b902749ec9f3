' Formats an Excel worksheet through Office interop for printing and places the form's picture on
' it. Each helper receives the Excel application and a worksheet, then works through Select and
' the application's Selection or ActiveSheet, so the passed sheet must be the active one. The row
' offsets N9 and N11 are shared by the border routine and the lower picture paste, so they must be
' set before either runs. Both picture helpers overwrite the system clipboard with PictureBox1's
' image. The three checkbox handlers each leave their own box checked and the other two cleared.
Partial Public Class 列印_樣品單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row offset added to 13 for the top of the bordered block in EE and for the picture row in
    ''' HH.
    ''' </summary>
    Private N9 As Integer
    ''' <summary>
    ''' Row offset added to 17 for the bottom of the bordered block in EE; with N9 = 2 and N11 = 5
    ''' the block is A15:AH22.
    ''' </summary>
    Private N11 As Integer

    ''' <summary>
    ''' Every shown method has an xlSheet parameter that shadows this field, so each uses the sheet
    ''' passed in.
    ''' </summary>
    Private xlSheet As Microsoft.Office.Interop.Excel.Worksheet

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox

    Private Sub EE(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' Since & binds more loosely than +, the sums are computed before joining; N9 = 0 and N11
        ' = 0 give "A13:AH17".
        xlSheet.Range("A" & 13 + N9 & ":AH" & 17 + N11).Select()

        ' Clearing both diagonals keeps earlier diagonal lines from showing inside the box.
        myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone

        ' Edge borders on a multi-cell selection frame only the outside of the block, leaving
        ' inner cell borders as they were.
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium
        End With

        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium
        End With

        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium
        End With

        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlMedium
        End With

    End Sub

    Private Sub FF(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)
        ' The print area is columns A to AH, so every used row in them prints.
        xlSheet.Columns("A:AH").Select()
        myExcel.ActiveSheet.PageSetup.PrintArea = "$A:$AH"

        ' With PrintCommunication off, the page setup changes are held and sent together when it
        ' is turned back on, which speeds up the long list of assignments.
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            ' Rows 1 to 12 repeat at the top of each printed page.
            .PrintTitleRows = "$1:$12"
            .PrintTitleColumns = ""
        End With
        myExcel.Application.PrintCommunication = True
        myExcel.ActiveSheet.PageSetup.PrintArea = "$A:$AH"

        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            ' The left, right and bottom margins are 0.5 cm and the top margin is 1 cm, given in
            ' inches for InchesToPoints.
            .LeftMargin = myExcel.Application.InchesToPoints(0.196850393700787)
            .RightMargin = myExcel.Application.InchesToPoints(0.196850393700787)
            .TopMargin = myExcel.Application.InchesToPoints(0.393700787401575)
            .BottomMargin = myExcel.Application.InchesToPoints(0.196850393700787)
            .HeaderMargin = myExcel.Application.InchesToPoints(0)
            .FooterMargin = myExcel.Application.InchesToPoints(0)
            .PrintHeadings = False
            .PrintGridlines = False
            .PrintQuality = 600
            .CenterHorizontally = True
            .CenterVertically = False
            .Draft = False
            .FirstPageNumber = Microsoft.Office.Interop.Excel.Constants.xlAutomatic
            .BlackAndWhite = False
            ' With Zoom off, the sheet is scaled to one page wide, and FitToPagesTall of 0 leaves
            ' the number of pages downward unlimited.
            .Zoom = False
            .FitToPagesWide = 1
            .FitToPagesTall = 0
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
        myExcel.Application.PrintCommunication = True
    End Sub

    Private Sub GG(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)

        ' The paste reads from the clipboard, so this step must come first.
        Clipboard.SetDataObject(PictureBox1.Image)

        xlSheet.Range("AB" & 5).Select()
        ' The picture lands at the selected cell, and selecting it lets the next line size it
        ' through Selection.
        myExcel.ActiveSheet.Pictures.Paste.Select()
        ' The height is in points.
        myExcel.Selection.ShapeRange.Height = 79

    End Sub

    Private Sub HH(ByVal myExcel As Microsoft.Office.Interop.Excel.Application, ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)

        Clipboard.SetDataObject(PictureBox1.Image)

        ' The picture goes on the top row of the block that EE frames.
        xlSheet.Range("AB" & N9 + 13).Select()
        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 59

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting all three boxes makes them behave as a single choice.
        CheckBox3.Checked = True
        CheckBox1.Checked = False
        CheckBox2.Checked = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox3.Checked = False
        CheckBox1.Checked = True
        CheckBox2.Checked = False
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox3.Checked = False
        CheckBox1.Checked = False
        CheckBox2.Checked = True
    End Sub
End Class
