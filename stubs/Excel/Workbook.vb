' Stand-in for Excel (not Microsoft's code), written from the program's calls: a workbook kept in
' memory, its sheets collection and its worksheets.
Imports System.Runtime.InteropServices

Public Class Workbook
    Friend ReadOnly App As Application
    Friend ReadOnly Name As String
    Friend ActiveWs As Worksheet
    Private _made As Integer

    Friend Sub New(app As Application, name As String)
        Me.App = app
        Me.Name = name
        Sheets = New Sheets(Me)
    End Sub

    Public ReadOnly Property Sheets As Sheets

    Public ReadOnly Property Worksheets As Sheets
        Get
            Return Sheets
        End Get
    End Property

    Public ReadOnly Property ActiveSheet As Object
        Get
            Return ActiveWs
        End Get
    End Property

    Public Sub Activate()
        App.ActiveBook = Me
    End Sub

    ''' <summary>Puts a new sheet before Before, after After, or else before the active sheet, and activates it.
    ''' Without a name it is called 工作表N, N counting the sheets this workbook has made.</summary>
    Friend Function AddSheet(before As Worksheet, after As Worksheet, Optional name As String = Nothing) As Worksheet
        _made += 1
        Dim ws As New Worksheet(Me, If(name, "工作表" & _made))
        Dim list = Sheets.List
        Dim at = If(after IsNot Nothing, list.IndexOf(after) + 1,
                    If(before IsNot Nothing, list.IndexOf(before), Math.Max(list.IndexOf(ActiveWs), 0)))
        list.Insert(at, ws)
        ActiveWs = ws
        Changed()
        Return ws
    End Function

    Friend Sub Changed()
        App.Version += 1
    End Sub
End Class

Public Class Sheets
    Private ReadOnly _book As Workbook
    Friend ReadOnly List As New List(Of Worksheet)

    Friend Sub New(book As Workbook)
        _book = book
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    ''' <summary>A sheet by 1-based position, or by name ignoring case.</summary>
    Default Public ReadOnly Property Item(Index As Object) As Object
        Get
            Dim found As Worksheet
            If TypeOf Index Is String Then
                found = List.Find(Function(w) String.Equals(w.Name, Index, StringComparison.OrdinalIgnoreCase))
            Else
                Dim i = CInt(Index)
                found = If(i >= 1 AndAlso i <= List.Count, List(i - 1), Nothing)
            End If
            If found Is Nothing Then Throw New COMException("索引超出範圍: " & CStr(Index), &H8002000B)
            Return found
        End Get
    End Property

    Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Object
        Return _book.AddSheet(Before, After)
    End Function
End Class

Public Class Worksheet
    Friend ReadOnly Book As Workbook
    Friend ReadOnly Values As New Dictionary(Of (Integer, Integer), Object)
    Friend ReadOnly Window As New Window
    Friend Selection As Object
    Friend ActiveCell As Range
    Private ReadOnly _ranges As New Dictionary(Of String, Range)
    Private ReadOnly _pictures As New Pictures(Me)
    Private _name As String

    Friend Sub New(book As Workbook, name As String)
        Me.Book = book
        _name = name
        Cells = New Range(Me, {1, 1, Addr.MaxRow, Addr.MaxCol})
        Columns = New Range(Me, {1, 1, Addr.MaxRow, Addr.MaxCol}) With {.Kind = 1}
        Rows = New Range(Me, {1, 1, Addr.MaxRow, Addr.MaxCol}) With {.Kind = 2}
        ActiveCell = Me.Range("A1")
        Selection = ActiveCell
    End Sub

    Public ReadOnly Property Cells As Range
    Public ReadOnly Property Columns As Range
    Public ReadOnly Property Rows As Range
    Public ReadOnly Property PageSetup As New PageSetup
    Public Property AutoFilterMode As Boolean

    ''' <summary>Excel's rules for a sheet name: 1 to 31 characters, none of : \ / ? * [ ], not used by another sheet.</summary>
    Public Property Name As String
        Get
            Return _name
        End Get
        Set(value As String)
            If value = "" OrElse value.Length > 31 OrElse value.IndexOfAny(":\/?*[]".ToCharArray()) >= 0 OrElse
               Book.Sheets.List.Exists(Function(w) w IsNot Me AndAlso String.Equals(w.Name, value, StringComparison.OrdinalIgnoreCase)) Then
                Throw New COMException("工作表名稱不正確: " & value)
            End If
            _name = value
            Book.Changed()
        End Set
    End Property

    ''' <summary>One or more areas by address ("B1", "A1:C3", "A:A", "8:9", "A2:B2,C9:C15"), or the areas of a Range.</summary>
    Public Function Range(Cell1 As Object) As Range
        If TypeOf Cell1 Is Range Then Return DirectCast(Cell1, Range)
        Return RangeOf(CStr(Cell1).Split(","c).Select(AddressOf Addr.ParseArea).ToList())
    End Function

    ''' <summary>The one Range kept for these areas, so formats set through it can be read back at the same address.</summary>
    Friend Function RangeOf(areas As List(Of Integer())) As Range
        Dim r As New Range(Me, areas.ToArray())
        Dim kept As Range = Nothing
        If _ranges.TryGetValue(r.Address, kept) Then Return kept
        _ranges(r.Address) = r
        Return r
    End Function

    Friend ReadOnly Property IsActive As Boolean
        Get
            Return Book.App.ActiveBook Is Book AndAlso Book.ActiveWs Is Me
        End Get
    End Property

    Public Sub Activate()
        Book.Activate()
        Book.ActiveWs = Me
        Book.Changed()
    End Sub

    Public Sub [Select](Optional Replace As Object = Nothing)
        Activate()
    End Sub

    ''' <summary>Removes the sheet (never the last one); when it was the active one, the next sheet (or the one before) becomes active.</summary>
    Public Sub Delete()
        Dim list = Book.Sheets.List
        If list.Count = 1 Then Throw New COMException("活頁簿中至少要有一張工作表")
        Dim i = list.IndexOf(Me)
        list.RemoveAt(i)
        If Book.ActiveWs Is Me Then Book.ActiveWs = list(Math.Min(i, list.Count - 1))
        Book.Changed()
    End Sub

    Friend Sub SetValue(row As Integer, col As Integer, value As Object)
        If value Is Nothing OrElse TypeOf value Is DBNull Then
            Values.Remove((row, col))
        Else
            Values((row, col)) = value
        End If
        Book.Changed()
    End Sub

    ''' <summary>The worksheet's pictures; Pictures.Paste adds the clipboard image at the active cell.</summary>
    Public Function Pictures(Optional Index As Object = Nothing) As Object
        If Index Is Nothing Then Return _pictures
        Return _pictures(Index)
    End Function

    ''' <summary>Pastes the clipboard image at the active cell and selects it.</summary>
    Public Sub Paste(Optional Destination As Object = Nothing, Optional Link As Object = Nothing)
        _pictures.Paste().Select()
    End Sub
End Class
