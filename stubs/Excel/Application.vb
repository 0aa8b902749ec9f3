' Stand-in for Excel (not Microsoft's code), written from the program's calls: the Application
' that CreateObject("Excel.Application") makes, its Workbooks, and the Window.
Imports System.IO
Imports System.Runtime.InteropServices
Imports ExcelDataReader

<ProgId("Excel.Application")>
Public Class Application
    ''' <summary>Every Application made in this process, oldest first, so a test can read what a job built.</summary>
    Public Shared ReadOnly Property Instances As New List(Of Application)

    Public ReadOnly Property Workbooks As Workbooks
    ''' <summary>
    ''' Stored only; nothing here reads it, so no prompt ever appears, unlike Excel.
    ''' </summary>
    Public Property DisplayAlerts As Boolean = True
    Public Property PrintCommunication As Boolean = True
    Public Property CutCopyMode As Object
    Friend ActiveBook As Workbook
    Friend Version As Integer
    Private _visible As Boolean
    Private _state As XlWindowState
    Private _window As ExcelWindow

    Public Sub New()
        Workbooks = New Workbooks(Me)
        Instances.Add(Me)
    End Sub

    Public ReadOnly Property Application As Application
        Get
            Return Me
        End Get
    End Property

    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(value As Boolean)
            _visible = value
            If value AndAlso (_window Is Nothing OrElse _window.IsDisposed) Then _window = New ExcelWindow(Me)
            If _window Is Nothing OrElse _window.IsDisposed Then Return
            If value Then
                ShowState()
                _window.Show()
            Else
                _window.Hide()
            End If
        End Set
    End Property

    Public Property WindowState As XlWindowState
        Get
            Return _state
        End Get
        Set(value As XlWindowState)
            _state = value
            ShowState()
        End Set
    End Property

    Private Sub ShowState()
        If _window Is Nothing OrElse _window.IsDisposed Then Return
        _window.ShowBooks()
        _window.WindowState = If(_state = XlWindowState.xlMaximized, FormWindowState.Maximized,
                                 If(_state = XlWindowState.xlMinimized, FormWindowState.Minimized, FormWindowState.Normal))
    End Sub

    Public Function InchesToPoints(Inches As Double) As Double
        Return Inches * 72
    End Function

    Public ReadOnly Property ActiveSheet As Object
        Get
            Return If(ActiveBook Is Nothing, Nothing, ActiveBook.ActiveWs)
        End Get
    End Property

    Private ReadOnly Property Active As Worksheet
        Get
            If ActiveBook Is Nothing Then Throw New COMException("沒有開啟的活頁簿")
            Return ActiveBook.ActiveWs
        End Get
    End Property

    Public ReadOnly Property Sheets As Sheets
        Get
            Return Active.Book.Sheets
        End Get
    End Property

    Public ReadOnly Property Worksheets As Sheets
        Get
            Return Sheets
        End Get
    End Property

    Public ReadOnly Property Cells As Range
        Get
            Return Active.Cells
        End Get
    End Property

    Public Function Range(Cell1 As Object) As Range
        Return Active.Range(Cell1)
    End Function

    Public ReadOnly Property Selection As Object
        Get
            Return Active.Selection
        End Get
    End Property

    ''' <summary>
    ''' With no workbook this throws through Active, whereas Excel's ActiveWindow gives Nothing when
    ''' no window is open.
    ''' </summary>
    Public ReadOnly Property ActiveWindow As Window
        Get
            Return Active.Window
        End Get
    End Property

    ''' <summary>
    ''' Only closes the stub's window; the workbooks stay listed, whereas Excel's Quit ends the
    ''' application.
    ''' </summary>
    Public Sub Quit()
        _visible = False
        If _window IsNot Nothing AndAlso Not _window.IsDisposed Then _window.Close()
        _window = Nothing
    End Sub
End Class

Public Class Workbooks
    Private ReadOnly _app As Application
    Friend ReadOnly List As New List(Of Workbook)

    Friend Sub New(app As Application)
        _app = app
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    ''' <summary>
    ''' Takes only a 1-based position; Excel also finds a workbook by its name, which CInt cannot
    ''' turn into a number here.
    ''' </summary>
    Default Public ReadOnly Property Item(Index As Object) As Workbook
        Get
            Return List(CInt(Index) - 1)
        End Get
    End Property

    ''' <summary>A blank workbook of one sheet, 工作表1, made the active one.</summary>
    Public Function Add(Optional Template As Object = Nothing) As Workbook
        ' Template is ignored here, unlike Excel, which makes the new workbook from it.
        Dim book As New Workbook(_app, "活頁簿" & (List.Count + 1))
        book.AddSheet(Nothing, Nothing)
        List.Add(book)
        book.Activate()
        Return book
    End Function

    ''' <summary>Reads a real .xls or .xlsx file: sheet names and cell values (Double, String, Boolean, Date).</summary>
    Public Function Open(Filename As String) As Workbook
        Dim book As New Workbook(_app, Path.GetFileName(Filename))
        Using stream = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite),
              reader = ExcelReaderFactory.CreateReader(stream)
            Do
                Dim ws = book.AddSheet(Nothing, book.Sheets.List.LastOrDefault(), reader.Name)
                Dim row = 0
                While reader.Read()
                    row += 1
                    For col = 0 To reader.FieldCount - 1
                        Dim v = reader.GetValue(col)
                        If v IsNot Nothing Then ws.Values((row, col + 1)) = v
                    Next
                End While
            Loop While reader.NextResult()
        End Using
        book.ActiveWs = book.Sheets.List(0)
        List.Add(book)
        book.Activate()
        Return book
    End Function
End Class

''' <summary>The view settings the program sets on the active sheet's window, kept as they are set.</summary>
Public Class Window
    Public Property DisplayGridlines As Boolean = True
    Public Property FreezePanes As Boolean
    Public Property ScrollRow As Integer = 1
    Public Property ScrollColumn As Integer = 1
    Public Property Zoom As Object = 100
End Class
