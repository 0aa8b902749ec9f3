' Stand-in for Excel (not Microsoft's code), written from the program's calls: the plain window
' shown while Application.Visible is True, one tab a sheet, each a grid of the cell values.

Friend Class ExcelWindow
    Inherits Form

    Private ReadOnly _app As Application
    Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
    Private ReadOnly _timer As New Timer With {.Interval = 500}
    Private _shown As Integer = -1

    Friend Sub New(app As Application)
        _app = app
        Size = New System.Drawing.Size(1000, 700)
        Controls.Add(_tabs)
        AddHandler _timer.Tick, Sub() ShowBooks()
        _timer.Start()
        ShowBooks()
    End Sub

    ''' <summary>Rebuilds the tabs when the workbooks have changed since they were last shown.</summary>
    Friend Sub ShowBooks()
        If _shown = _app.Version Then Return
        _shown = _app.Version
        Text = String.Join(", ", _app.Workbooks.List.Select(Function(b) b.Name)) & " - Excel"
        For Each page As TabPage In _tabs.TabPages
            page.Dispose()
        Next
        _tabs.TabPages.Clear()
        For Each book In _app.Workbooks.List
            For Each ws In book.Sheets.List
                Dim page As New TabPage(ws.Name)
                page.Controls.Add(Grid(ws))
                _tabs.TabPages.Add(page)
                If ws.IsActive Then _tabs.SelectedTab = page
            Next
        Next
    End Sub

    Private Shared Function Grid(ws As Worksheet) As DataGridView
        Dim view As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersWidth = 60}
        Dim rows = If(ws.Values.Count = 0, 1, ws.Values.Keys.Max(Function(k) k.Item1))
        Dim cols = If(ws.Values.Count = 0, 1, ws.Values.Keys.Max(Function(k) k.Item2))
        For c = 1 To cols
            view.Columns.Add(Addr.ColName(c), Addr.ColName(c))
        Next
        view.Rows.Add(rows)
        For r = 1 To rows
            view.Rows(r - 1).HeaderCell.Value = CStr(r)
        Next
        For Each kv In ws.Values
            view.Rows(kv.Key.Item1 - 1).Cells(kv.Key.Item2 - 1).Value = CStr(kv.Value)
        Next
        Return view
    End Function

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then _timer.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
