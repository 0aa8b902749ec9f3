' Stand-in for Microsoft SQL Server for this project (stubs/SqlServer).
' dotnet SqlServer.dll [--port N] [--data DIR] [--script FILE]
' Serves TDS on 127.0.0.1:N (1433) and runs each statement on SQLite files in DIR (./data), one per database.
' When DIR holds no database yet, FILE (CREATE DATABASE / USE / CREATE TABLE / INSERT batches split by GO) is applied first.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

Module Program
    Function Main(args As String()) As Integer
        Dim port = 1433, dir = "data", script As String = Nothing, i = 0
        While i < args.Length
            Dim v = If(i + 1 < args.Length, args(i + 1), Nothing)
            Select Case args(i)
                Case "--port" : port = CInt(v)
                Case "--data" : dir = v
                Case "--script" : script = v
                Case Else : v = Nothing
            End Select
            If v Is Nothing Then
                Console.Error.WriteLine("usage: dotnet SqlServer.dll [--port N] [--data DIR] [--script FILE]")
                Return 2
            End If
            i += 2
        End While
        DataDir = Path.GetFullPath(dir)
        Directory.CreateDirectory(DataDir)
        If script IsNot Nothing AndAlso Databases().Count = 0 Then RunScript(script)

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine($"listening on 127.0.0.1:{port}")
        Console.Out.Flush()
        Do
            Dim conn As New TdsConnection(listener.AcceptTcpClient())
            Call New Threading.Thread(AddressOf conn.Run) With {.IsBackground = True}.Start()
        Loop
    End Function

    Private Sub RunScript(file As String)
        If Not IO.File.Exists(file) Then
            Console.Error.WriteLine($"script {file} not found; starting with no database")
            Return
        End If
        Dim s As New Session, errors = 0
        s.Use("master")
        For Each batch In Regex.Split(IO.File.ReadAllText(file), "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            Try
                s.Execute(batch, Nothing, New List(Of StmtResult), Sub(e)
                                                                       errors += 1
                                                                       Console.Error.WriteLine($"script: Msg {e.Number}: {e.Message}")
                                                                   End Sub)
            Catch e As TsqlError
                errors += 1
                Console.Error.WriteLine($"script: Msg {e.Number}: {e.Message}")
            End Try
        Next
        s.Close()
        Console.Error.WriteLine($"script {file} applied, {errors} error(s)")
    End Sub
End Module
