Imports System.Diagnostics
Imports System.Net.Sockets
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Started once for the whole test run: the SQL Server stand-in (a new empty folder, with the scripts of src/Database applied) and the FTP server,
''' and the server address of the login settings pointed at the stand-in. Tests prepare and check data over their own connection.
''' </summary>
<SetUpFixture>
Public Class 測試環境
    Public Shared 根目錄, 資料夾, FTP資料夾 As String
    Public Shared 連接埠 As Integer
    ''' <summary>
    ''' Kept so 結束 can stop both processes.
    ''' </summary>
    Private Shared 資料庫程序, FTP程序 As Process

    <OneTimeSetUp>
    Public Sub 啟動()
        根目錄 = TestContext.CurrentContext.TestDirectory
        ' Walks up from the test output folder to the first folder containing src/JALRORIA.vbproj.
        Do Until File.Exists(Path.Combine(根目錄, "src", "JALRORIA.vbproj"))
            根目錄 = Path.GetDirectoryName(根目錄)
        Loop
        資料夾 = Path.Combine(Path.GetTempPath(), "jalroria-test-" & Guid.NewGuid.ToString("N").Substring(0, 8))
        FTP資料夾 = Path.Combine(資料夾, "ftp")
        Directory.CreateDirectory(FTP資料夾)
        連接埠 = 空閒連接埠()
        Dim 替身 = Path.Combine(根目錄, "stubs", "SqlServer", "bin", "Release", "net10.0", "SqlServer.dll")
        Dim 腳本 = Path.Combine(根目錄, "src", "Database", "BRINOMEX-MES-SYS.sql")
        資料庫程序 = 啟動程序("dotnet", $"""{替身}"" --port {連接埠} --data ""{資料夾}"" --script ""{腳本}""", 連接埠)
        ' The FTP folders are created only after the database is up, because their names come from
        ' its seed table.
        For Each 列 As DataRow In 查詢("SELECT 資料夾名稱 FROM FTP資料夾管理").Rows
            Directory.CreateDirectory(Path.Combine(FTP資料夾, 列(0).ToString))
        Next
        Dim FTP埠 = 空閒連接埠()
        ' The server address is written into the database after the FTP server starts, since its
        ' port is chosen at run time.
        FTP程序 = 啟動程序("/usr/bin/python3", $"-m pyftpdlib -i 127.0.0.1 -p {FTP埠} -d ""{FTP資料夾}"" -u jalroria -P jalroria -w", FTP埠)
        執行("UPDATE FTP資料庫管理 SET FTP地址 = @P1", $"ftp://127.0.0.1:{FTP埠}/")
        Global.JALRORIA.My.MySettings.Default.伺服器IP = "127.0.0.1," & 連接埠
        對話框.清除()
    End Sub

    <OneTimeTearDown>
    Public Sub 結束()
        ' Stops each process only if it is still running, then waits up to 5 seconds for it to
        ' exit.
        For Each 程序 In {FTP程序, 資料庫程序}
            If 程序 IsNot Nothing AndAlso Not 程序.HasExited Then 程序.Kill()
            程序?.WaitForExit(5000)
        Next
        ' Deletes the whole run folder, including the database data and FTP files.
        Directory.Delete(資料夾, True)
    End Sub

    Private Shared Function 空閒連接埠() As Integer
        ' Port 0 makes the OS choose a free port. The listener is stopped at once so the child
        ' process can bind that port.
        Dim 監聽 As New TcpListener(Net.IPAddress.Loopback, 0)
        監聽.Start()
        Dim 埠 = CType(監聽.LocalEndpoint, Net.IPEndPoint).Port
        監聽.Stop()
        Return 埠
    End Function

    ''' <summary>
    ''' Output is redirected and read asynchronously. The port is then polled up to 300 times, 100
    ''' ms apart, about 30 seconds in all.
    ''' </summary>
    Private Shared Function 啟動程序(檔名 As String, 參數 As String, 埠 As Integer) As Process
        Dim 程序 = Process.Start(New ProcessStartInfo(檔名, 參數) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        程序.BeginOutputReadLine()
        程序.BeginErrorReadLine()
        For i = 1 To 300
            Try
                Using 用戶端 As New TcpClient("127.0.0.1", 埠)
                    ' A successful connection means the server is listening, and Using closes the
                    ' probe at once.
                    Return 程序
                End Using
            Catch ex As SocketException
                ' If the process has died, polling stops early and falls through to the exception.
                If 程序.HasExited Then Exit For
                Thread.Sleep(100)
            End Try
        Next
        Throw New InvalidOperationException(檔名 & " 未能在連接埠 " & 埠 & " 啟動")
    End Function

    Public Shared Function 連線字串(Optional 資料庫 As String = "BRINOMEX-MES-SYS") As String
        ' Pooling is off, so disposing a connection really closes it rather than keeping it in a
        ' pool.
        Return $"Data Source=127.0.0.1,{連接埠};Initial Catalog={資料庫};User ID=test;Password=test;Pooling=false"
    End Function

    ''' <summary>Runs a query over the tests' own connection; the parameters are @P1, @P2... in order.</summary>
    Public Shared Function 查詢(SQL As String, ParamArray 參數() As Object) As DataTable
        ' The reader is loaded fully into the table before Using disposes the command and
        ' connection.
        Using 連線 As New SqlClient.SqlConnection(連線字串()), 命令 = 新命令(連線, SQL, 參數)
            Dim 表 As New DataTable
            連線.Open()
            表.Load(命令.ExecuteReader())
            Return 表
        End Using
    End Function

    Public Shared Function 執行(SQL As String, ParamArray 參數() As Object) As Integer
        Using 連線 As New SqlClient.SqlConnection(連線字串()), 命令 = 新命令(連線, SQL, 參數)
            連線.Open()
            ' Returns the number of rows affected.
            Return 命令.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Function 新命令(連線 As SqlClient.SqlConnection, SQL As String, 參數() As Object) As SqlClient.SqlCommand
        Dim 命令 As New SqlClient.SqlCommand(SQL, 連線)
        ' Names follow position: the first argument becomes @P1. AddWithValue takes the parameter
        ' type from the value.
        For i = 0 To 參數.Length - 1
            命令.Parameters.AddWithValue("@P" & (i + 1), 參數(i))
        Next
        Return 命令
    End Function
End Class
