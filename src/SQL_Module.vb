''' <summary>
''' Shared data access: one shared connection conn, one shared command cmd, DataAdapter da and reader dr.
''' Each SQL_ routine calls ConnOpen first, writes SQL1, then ends with CmdSet_For_dr or CmdSet_For_DGV.
''' </summary>
Module SQL_Module
    Public conn As New SqlClient.SqlConnection
    Public cmd As New SqlClient.SqlCommand
    Public da As New SqlClient.SqlDataAdapter
    Public dr As SqlClient.SqlDataReader
    Public SQL1 As String
    Public ConString As String
    Public ConString2 As String

    ''' <summary>Text for a SQL string literal: each ' is doubled.</summary>
    Friend Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>Opens the main database connection; reuses it when already open, and switches back to the main database when it is open on the picture database.</summary>
    Public Sub ConnOpen()
        連線開啟(ConString)
    End Sub

    ''' <summary>Opens the picture database (ConString2) connection; a connection open on another database is closed first, then switched.</summary>
    Public Sub ConnOpen_工程圖庫SQL()
        連線開啟(ConString2)
    End Sub

    Private Sub 連線開啟(ByVal 連線字串 As String)
        If conn.State <> ConnectionState.Closed AndAlso conn.ConnectionString <> 連線字串 Then conn.Close()
        If conn.State = ConnectionState.Closed Then
            conn.ConnectionString = 連線字串
            conn.Open()
        End If
    End Sub

    Private Sub 讀取器關閉()
        If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
    End Sub

    ''' <summary>Runs SQL1 on the shared cmd and puts the result in dr; inserts, updates and deletes also go through here.</summary>
    Public Sub CmdSet_For_dr()
        讀取器關閉()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
    End Sub

    ''' <summary>Hands the shared cmd to da.SelectCommand; the caller runs da.Fill.</summary>
    Public Sub CmdSet_For_DGV()
        讀取器關閉()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        da.SelectCommand = cmd
    End Sub

    ''' <summary>CmdSet_For_dr with the values as the parameters @P1, @P2 … of SQL1, on a command of its own (參數命令), so that the shared cmd keeps none.</summary>
    Public Sub CmdSet_For_dr(ParamArray 值() As Object)
        讀取器關閉()
        dr = 參數命令(值).ExecuteReader()
    End Sub

    ''' <summary>CmdSet_For_DGV with the values as the parameters @P1, @P2 … of SQL1, on a command of its own (參數命令), so that the shared cmd keeps none.</summary>
    Public Sub CmdSet_For_DGV(ParamArray 值() As Object)
        讀取器關閉()
        da.SelectCommand = 參數命令(值)
    End Sub

    ''' <summary>A command on conn for SQL1 whose parameters @P1, @P2 … are the values in order, each as the text that joining it into SQL1 gave.</summary>
    Private Function 參數命令(值() As Object) As SqlClient.SqlCommand
        Dim 命令 As New SqlClient.SqlCommand(SQL1, conn)
        For i = 0 To 值.Length - 1 : 命令.Parameters.AddWithValue("@P" & (i + 1), "" & 值(i)) : Next
        Return 命令
    End Function
End Module
