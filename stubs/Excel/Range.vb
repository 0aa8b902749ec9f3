' Stand-in for Excel (not Microsoft's code), written from the program's calls: a range of cells
' on a worksheet. Values live in the worksheet; formats are kept as plain records on the Range
' kept for the address they were set through (Worksheet.RangeOf).
Imports System.Runtime.InteropServices

Public Class Range
    Private ReadOnly _sheet As Worksheet
    ''' <summary>Each area as {first row, first column, last row, last column}.</summary>
    Friend ReadOnly Areas As Integer()()
    ''' <summary>How a lone number indexes it: 0 cells, 1 columns (Worksheet.Columns), 2 rows (Worksheet.Rows).</summary>
    Friend Kind As Integer
    Private ReadOnly _borders As New Dictionary(Of Integer, Border)

    Friend Sub New(sheet As Worksheet, ParamArray areas As Integer()())
        _sheet = sheet
        Me.Areas = areas
    End Sub

    Friend ReadOnly Property Address As String
        Get
            Return String.Join(",", Areas.Select(AddressOf Addr.AreaAddress))
        End Get
    End Property

    ''' <summary>Cells(row, column) relative to the first cell; a lone text is an address on the sheet
    ''' ("A:A", "8:9"); a lone number is a column, a row or a cell, after Kind. Setting writes the value.</summary>
    Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
        Get
            Return Part(RowIndex, ColumnIndex)
        End Get
        Set(value As Object)
            Part(RowIndex, ColumnIndex).Value = value
        End Set
    End Property

    Private Function Part(rowIndex As Object, columnIndex As Object) As Range
        Dim a = Areas(0)
        If columnIndex IsNot Nothing Then Return Cell(a(0) + CInt(rowIndex) - 1, a(1) + CInt(columnIndex) - 1)
        If TypeOf rowIndex Is String Then Return _sheet.Range(rowIndex)
        Dim i = CInt(rowIndex) - 1
        Select Case Kind
            Case 1 : Return _sheet.RangeOf({New Integer() {1, a(1) + i, Addr.MaxRow, a(1) + i}}.ToList())
            Case 2 : Return _sheet.RangeOf({New Integer() {a(0) + i, 1, a(0) + i, Addr.MaxCol}}.ToList())
        End Select
        Dim width = a(3) - a(1) + 1
        Return Cell(a(0) + i \ width, a(1) + i Mod width)
    End Function

    Private Function Cell(row As Integer, col As Integer) As Range
        Return _sheet.RangeOf({New Integer() {row, col, row, col}}.ToList())
    End Function

    ''' <summary>The first cell's value; setting writes every cell. A formula text is kept as written.</summary>
    Public Property Value As Object
        Get
            Dim v As Object = Nothing
            _sheet.Values.TryGetValue((Areas(0)(0), Areas(0)(1)), v)
            Return v
        End Get
        Set(value As Object)
            For Each a In Areas
                For r = a(0) To a(2)
                    For c = a(1) To a(3)
                        _sheet.SetValue(r, c, value)
                    Next
                Next
            Next
        End Set
    End Property

    ''' <summary>Makes this the sheet's selection, its first cell the active cell. As in Excel, only on the active sheet.</summary>
    Public Sub [Select]()
        If Not _sheet.IsActive Then Throw New COMException("Range 類別的 Select 方法失敗: 工作表 " & _sheet.Name & " 不是作用中的工作表")
        _sheet.Selection = Me
        _sheet.ActiveCell = Cell(Areas(0)(0), Areas(0)(1))
    End Sub

    ''' <summary>Inside the selection only the active cell moves; elsewhere it selects this range.</summary>
    Public Sub Activate()
        Dim sel = TryCast(_sheet.Selection, Range)
        Dim r = Areas(0)(0), c = Areas(0)(1)
        If _sheet.IsActive AndAlso sel IsNot Nothing AndAlso sel.Areas.Any(Function(a) r >= a(0) AndAlso r <= a(2) AndAlso c >= a(1) AndAlso c <= a(3)) Then
            _sheet.ActiveCell = Cell(r, c)
        Else
            [Select]()
        End If
    End Sub

    ''' <summary>Merges each area by itself, as Excel does with a multi-area selection.</summary>
    Public Sub Merge(Optional Across As Object = Nothing)
        SetMerged(True)
    End Sub

    Public Sub UnMerge()
        SetMerged(False)
    End Sub

    Private Sub SetMerged(merged As Boolean)
        _mergeCells = merged
        For Each a In Areas
            _sheet.RangeOf({a}.ToList())._mergeCells = merged
        Next
    End Sub

    Private _mergeCells As Object = False
    Public Property MergeCells As Object
        Get
            Return _mergeCells
        End Get
        Set(value As Object)
            SetMerged(CBool(value))
        End Set
    End Property

    Public ReadOnly Property Borders(Optional Index As Object = Nothing) As Border
        Get
            Dim key = If(Index Is Nothing, 0, CInt(Index))
            If Not _borders.ContainsKey(key) Then _borders(key) = New Border
            Return _borders(key)
        End Get
    End Property

    Public ReadOnly Property Font As New Font
    Public ReadOnly Property Interior As New Interior
    Public Property HorizontalAlignment As Object
    Public Property VerticalAlignment As Object
    Public Property WrapText As Object
    Public Property Orientation As Object
    Public Property AddIndent As Object
    Public Property IndentLevel As Object
    Public Property ShrinkToFit As Object
    Public Property ReadingOrder As Object
    Public Property ColumnWidth As Object
    Public Property RowHeight As Object
    Public Property NumberFormatLocal As Object
    Public Property Style As Object

    ''' <summary>Switches the worksheet's filter arrows on or off, as a call with no arguments does.</summary>
    Public Function AutoFilter() As Object
        _sheet.AutoFilterMode = Not _sheet.AutoFilterMode
        Return True
    End Function

    Public ReadOnly Property EntireColumn As Range
        Get
            Return _sheet.RangeOf(Areas.Select(Function(a) New Integer() {1, a(1), Addr.MaxRow, a(3)}).ToList())
        End Get
    End Property

    Public ReadOnly Property EntireRow As Range
        Get
            Return _sheet.RangeOf(Areas.Select(Function(a) New Integer() {a(0), 1, a(2), Addr.MaxCol}).ToList())
        End Get
    End Property

    ''' <summary>Sets ColumnWidth (in characters) to fit the longest value in these columns, or
    ''' RowHeight (15 points a line) to fit the most lines in these rows.</summary>
    Public Function AutoFit() As Object
        Dim texts = _sheet.Values.Where(Function(kv) Areas.Any(Function(a) kv.Key.Item1 >= a(0) AndAlso kv.Key.Item1 <= a(2) AndAlso kv.Key.Item2 >= a(1) AndAlso kv.Key.Item2 <= a(3))).Select(Function(kv) CStr(kv.Value)).ToList()
        If Areas(0)(0) = 1 AndAlso Areas(0)(2) = Addr.MaxRow Then
            ColumnWidth = If(texts.Count = 0, 8.43, texts.Max(Function(t) t.Split(ChrW(10)).Max(Function(l) l.Length)) + 1)
        Else
            RowHeight = 15 * If(texts.Count = 0, 1, texts.Max(Function(t) t.Split(ChrW(10)).Length))
        End If
        Return True
    End Function
End Class

Public Class Border
    Public Property LineStyle As Object
    Public Property Weight As Object
    Public Property ColorIndex As Object
    Public Property TintAndShade As Object
End Class

Public Class Font
    Public Property Name As Object
    Public Property Size As Object
    Public Property Bold As Object
    Public Property Color As Object
    Public Property Strikethrough As Object
    Public Property Superscript As Object
    Public Property Subscript As Object
    Public Property OutlineFont As Object
    Public Property Shadow As Object
    Public Property Underline As Object
    Public Property ThemeColor As Object
    Public Property TintAndShade As Object
    Public Property ThemeFont As Object
End Class

Public Class Interior
    Public Property Pattern As Object
    Public Property PatternColorIndex As Object
    Public Property ThemeColor As Object
    Public Property TintAndShade As Object
    Public Property PatternTintAndShade As Object
End Class

''' <summary>Cell addresses: "B3", "$A$1:C4", "A:B", "8:9".</summary>
Friend Module Addr
    Friend Const MaxRow As Integer = 1048576
    Friend Const MaxCol As Integer = 16384

    Friend Function ParseArea(text As String) As Integer()
        Dim ends = text.Replace("$", "").Trim().ToUpperInvariant().Split(":"c)
        Dim a = ParseRef(ends(0)), b = ParseRef(ends(ends.Length - 1))
        Dim r1 = Math.Min(a(0), b(0)), r2 = Math.Max(a(0), b(0)), c1 = Math.Min(a(1), b(1)), c2 = Math.Max(a(1), b(1))
        If r1 = 0 Then r1 = 1 : r2 = MaxRow
        If c1 = 0 Then c1 = 1 : c2 = MaxCol
        Return {r1, c1, r2, c2}
    End Function

    ''' <summary>{row, column} of "B3"; 0 for a part left out, as in "B" or "3".</summary>
    Private Function ParseRef(text As String) As Integer()
        Dim col = 0, i = 0
        While i < text.Length AndAlso Char.IsLetter(text(i))
            col = col * 26 + AscW(text(i)) - 64
            i += 1
        End While
        Dim row = If(i < text.Length, Integer.Parse(text.Substring(i)), 0)
        If col = 0 AndAlso row = 0 OrElse row > MaxRow OrElse col > MaxCol Then Throw New COMException("位址不正確: " & text)
        Return {row, col}
    End Function

    Friend Function ColName(col As Integer) As String
        Dim s = ""
        While col > 0
            s = ChrW(65 + (col - 1) Mod 26) & s
            col = (col - 1) \ 26
        End While
        Return s
    End Function

    Friend Function AreaAddress(a As Integer()) As String
        Dim wholeRows = a(1) = 1 AndAlso a(3) = MaxCol, wholeCols = a(0) = 1 AndAlso a(2) = MaxRow
        If wholeRows Then Return a(0) & ":" & a(2)
        If wholeCols Then Return ColName(a(1)) & ":" & ColName(a(3))
        Dim first = ColName(a(1)) & a(0)
        Return If(a(0) = a(2) AndAlso a(1) = a(3), first, first & ":" & ColName(a(3)) & a(2))
    End Function
End Module
