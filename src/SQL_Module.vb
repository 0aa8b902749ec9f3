''' <summary>
''' 共用資料存取：一條共用連線 conn、一個共用命令 cmd、DataAdapter da 與讀取器 dr。
''' 每個 SQL_ 程序先 ConnOpen，寫入 SQL1，再以 CmdSet_For_dr 或 CmdSet_For_DGV 收尾。
''' </summary>
Module SQL_Module
    Public conn As New SqlClient.SqlConnection
    Public cmd As New SqlClient.SqlCommand
    Public da As New SqlClient.SqlDataAdapter
    Public dr As SqlClient.SqlDataReader
    Public SQL1 As String
    Public ConString As String
    Public ConString2 As String

    ''' <summary>開啟主資料庫連線；已開啟時沿用，開在圖片資料庫上時改回主資料庫。</summary>
    Public Sub ConnOpen()
        連線開啟(ConString)
    End Sub

    ''' <summary>開啟圖片資料庫（ConString2）連線；連線開在其他資料庫時先關閉再切換。</summary>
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

    ''' <summary>以共用 cmd 執行 SQL1，結果放入 dr；新增、修改、刪除也經由這裡。</summary>
    Public Sub CmdSet_For_dr()
        讀取器關閉()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        dr = cmd.ExecuteReader()
    End Sub

    ''' <summary>把共用 cmd 交給 da.SelectCommand，由呼叫端 da.Fill。</summary>
    Public Sub CmdSet_For_DGV()
        讀取器關閉()
        cmd.Connection = conn
        cmd.CommandText = SQL1
        da.SelectCommand = cmd
    End Sub
End Module
