''' <summary>
''' Tests whether a SQL Server at a given address answers within a time limit. ConnectTest stores
''' the address and timeout in module fields, then starts the background worker, whose DoWork
''' connects using them. It then polls the shared bConnect flag every 100 ms until it is True or
''' time runs out.
''' </summary>
Module SQL_連線狀態模組
    Private WithEvents BgWorker1 As New System.ComponentModel.BackgroundWorker
    Private bConnect As Boolean
    Private ServerIP As String
    Private ConnTimeout As Integer

    Public Function ConnectTest(ByVal varServerIP As String, Optional ByVal varTimeout As Decimal = 3) As Boolean
        ' An earlier test that is still running is asked to stop, and this call reports failure
        ' without trying.
        If BgWorker1.IsBusy Then
            '存在
            BgWorker1.CancelAsync()
            Return False
        End If
        Try
            If varServerIP = "" Then '確認是否有輸入IP
                ConnectTest = False
            Else
                ServerIP = varServerIP
                If varTimeout <= 0 Then '確認逾時時間，若沒輸入則訂成三秒
                    varTimeout = 3
                End If
                ' For a timeout of 2.5 this gives a 3 second connection timeout and 25 polls of
                ' 100 ms.
                ConnTimeout = CInt(Math.Ceiling(varTimeout))
                Dim i As Integer, Loop_Int As Integer
                Loop_Int = Int(varTimeout * 10)
                ' Reset so that a success from an earlier test is not counted.
                bConnect = False
                BgWorker1.WorkerSupportsCancellation = True
                BgWorker1.RunWorkerAsync() '開始計時並連線
                For i = 1 To Loop_Int
                    System.Threading.Thread.Sleep(100) '每回圈是執行一百毫秒
                    If bConnect Then  '若連線成功及離開回圈
                        Return True
                    End If
                Next i
                ConnectTest = False
                BgWorker1.CancelAsync() '關閉計時及連線功能
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub BgWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgWorker1.DoWork
        ConnectMSSQLServer()
    End Sub
    Private Function ConnectMSSQLServer() As Boolean
        Dim conn As New SqlClient.SqlConnection
        conn.ConnectionString = "Data Source=" & ServerIP & ";Initial Catalog=" & "BRINOMEX-MES-SYS" & ";Persist Security Info=True;User ID=<SQL_USER>;Password=<SQL_PASSWORD_TEST>;Max pool size = 200;Connection Timeout=" & ConnTimeout
        Try
            conn.Open()
            bConnect = True
            conn.Close()
        Catch ex As Exception
        End Try
    End Function
End Module
