' Lays out and prints an Excel worksheet through Office interop for this form. One routine
' outlines a block of rows whose position depends on the row offsets N9 and N11. Another sets up
' the printed page, and two paste the form's picture onto the sheet. The checkbox handlers make
' two groups of three boxes act as single-choice options. The Excel routines work through the
' application's current selection and active sheet, so each selects its cells first and relies on
' the passed worksheet being the active one.
Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging

Partial Public Class 列印_預告訂單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Added to row 14 to give the first row of the block outlined by EE, and also sets the row
    ''' where HH pastes the picture.
    ''' </summary>
    Private N9 As Integer
    ''' <summary>
    ''' Added to row 18 to give the last row of the block outlined by EE.
    ''' </summary>
    Private N11 As Integer
    ''' <summary>
    ''' Each routine below takes its own xlSheet parameter, which hides this field inside them.
    ''' </summary>
    Private xlSheet As Excel.Worksheet
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox

    ''' <summary>
    ''' Builds the range from column A at row 14+N9 to column AH at row 18+N11, then draws a medium
    ''' continuous outline around it. For example, N9=2 and N11=5 give "A16:AH23". Inside borders of
    ''' the range are left as they were.
    ''' </summary>
    Private Sub EE(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet) '--------------------------PM定位
        Dim V As String
        V = "A" & 14 + Me.N9 & ":AH" & 18 + Me.N11 '定位
        CType(xlSheet, Excel.Worksheet).Range(V).Select()
        ' Both diagonals are cleared so that the selection ends up with only its outer edges
        ' drawn.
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
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
        With myExcel.Selection.Borders(Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Excel.XlBorderWeight.xlMedium
        End With
    End Sub

    ''' <summary>
    ''' Limits printing to columns A through AH and repeats rows 1 to 12 at the top of every page.
    ''' It also blanks all headers and footers and sets narrow margins of 0.5 cm, with 1 cm at the
    ''' top.
    ''' </summary>
    Private Sub FF(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet) '------------------頁面設定
        xlSheet.Columns("A:AH").Select()
        myExcel.ActiveSheet.PageSetup.PrintArea = "$A:$AH"

        ' Turning PrintCommunication off holds the page-setup changes back from the printer driver
        ' until it is turned on again, which makes the batch faster.
        myExcel.Application.PrintCommunication = False
        With myExcel.ActiveSheet.PageSetup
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
            .FirstPageNumber = Excel.Constants.xlAutomatic
            .BlackAndWhite = False
            ' Zoom must be False for the FitToPages settings to apply: one page wide, and a tall
            ' value of 0 lets the height run to as many pages as needed.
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

    ''' <summary>
    ''' Puts PictureBox1's image on the Windows clipboard, replacing whatever was there, and pastes
    ''' it with cell AB5 as the anchor. The pasted picture is then set to 79 points high.
    ''' </summary>
    Private Sub GG(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet) '-----------------------------------貼圖
        Dim V As String
        Clipboard.SetDataObject(PictureBox1.Image)

        V = "AB" & "5"
        CType(xlSheet, Excel.Worksheet).Range(V).Select()

        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 79

    End Sub

    ''' <summary>
    ''' Works like GG, but pastes at column AB on row N9+14, the first row of EE's block. For
    ''' example, N9=2 gives AB16. The picture is set to 59 points high.
    ''' </summary>
    Private Sub HH(ByVal myExcel As Excel.Application, ByVal xlSheet As Excel.Worksheet) '-----------------------------------貼圖
        Dim V As String
        Clipboard.SetDataObject(PictureBox1.Image)

        V = "AB" & (Me.N9 + 14)
        CType(xlSheet, Excel.Worksheet).Range(V).Select()

        myExcel.ActiveSheet.Pictures.Paste.Select()
        myExcel.Selection.ShapeRange.Height = 59

    End Sub
#Region " 列印選項 "

    ''' <summary>
    ''' Each handler in this group checks its own box and clears the other two, so CheckBox1 to
    ''' CheckBox3 act like radio buttons and a checked box cannot be unchecked by clicking it.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
    ''' <summary>
    ''' CheckBox4 to CheckBox6 form a second, independent group that follows the same one-checked
    ''' rule.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox4.Checked = True
        CheckBox5.Checked = False
        CheckBox6.Checked = False
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox4.Checked = False
        CheckBox5.Checked = True
        CheckBox6.Checked = False
    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = True
    End Sub

#End Region

End Class
