' Stand-in for Excel (not Microsoft's code), written from the program's calls: page settings,
' kept as they are set. Nothing prints.

Public Class PageSetup
    Public Property PrintArea As String = ""
    Public Property PrintTitleRows As String = ""
    Public Property PrintTitleColumns As String = ""
    Public Property LeftHeader As String = ""
    Public Property CenterHeader As String = ""
    Public Property RightHeader As String = ""
    Public Property LeftFooter As String = ""
    Public Property CenterFooter As String = ""
    Public Property RightFooter As String = ""
    ''' <summary>
    ''' Margins start at 0 here, where a new Excel sheet has nonzero default margins.
    ''' </summary>
    Public Property LeftMargin As Double
    Public Property RightMargin As Double
    Public Property TopMargin As Double
    Public Property BottomMargin As Double
    Public Property HeaderMargin As Double
    Public Property FooterMargin As Double
    Public Property PrintHeadings As Boolean
    Public Property PrintGridlines As Boolean
    Public Property Draft As Boolean
    Public Property BlackAndWhite As Boolean
    Public Property CenterHorizontally As Boolean
    Public Property CenterVertically As Boolean
    Public Property OddAndEvenPagesHeaderFooter As Boolean
    Public Property DifferentFirstPageHeaderFooter As Boolean
    Public Property ScaleWithDocHeaderFooter As Boolean = True
    Public Property AlignMarginsHeaderFooter As Boolean = True
    Public Property PrintQuality As Object
    Public Property FirstPageNumber As Object
    Public Property Zoom As Object = 100
    ''' <summary>
    ''' Stored with no link to Zoom; in Excel these fit settings apply only while Zoom is False.
    ''' </summary>
    Public Property FitToPagesWide As Object
    Public Property FitToPagesTall As Object
    Public Property PaperSize As Object
    Public Property Order As Object
    Public Property Orientation As Object
    Public ReadOnly Property EvenPage As New Page
    Public ReadOnly Property FirstPage As New Page
End Class

Public Class Page
    Public ReadOnly Property LeftHeader As New HeaderFooter
    Public ReadOnly Property CenterHeader As New HeaderFooter
    Public ReadOnly Property RightHeader As New HeaderFooter
    Public ReadOnly Property LeftFooter As New HeaderFooter
    Public ReadOnly Property CenterFooter As New HeaderFooter
    Public ReadOnly Property RightFooter As New HeaderFooter
End Class

Public Class HeaderFooter
    Public Property Text As String = ""
End Class
