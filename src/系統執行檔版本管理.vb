''' <summary>
''' Shows the database's certified version number, lets the user overwrite it, and displays two web
''' folders under Target and a user-chosen local folder in three browser controls. Each SQL_ call is
''' followed by reading the shared dr and closing the shared conn before the next query runs.
''' </summary>
Public Class 系統執行檔版本管理
    Private Sub 系統執行檔版本管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        SQL_查詢系統認證版本號()

        If dr.Read Then
            資料庫版本號_lb.Text = "資料庫版本號 : " & dr("系統認證版本號")
            版本號_tb.Text = dr("系統認證版本號")
        End If
        conn.Close()

        ' Builds the two folder addresses from entries 0 and 2 of AA, each ending in a slash.
        Target1 = Target & AA(0) & "/"
        Target2 = Target & AA(2) & "/"
        WebBrowser1.Url = New Uri(Target1)
        WebBrowser3.Url = New Uri(Target2)

        ' If the dialog is cancelled, WebBrowser2 stays empty until a folder is picked with
        ' 讀取料夾路徑_bt.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        '修改版本號
        SQL_修改版本號管理()
        ' conn is closed before the next query, so the label and textbox are refreshed from a new
        ' read of the stored number.
        conn.Close()

        SQL_修改系統認證版本號()
        If dr.Read Then
            資料庫版本號_lb.Text = "資料庫版本號 : " & dr("系統認證版本號")
            版本號_tb.Text = dr("系統認證版本號")
        End If
        conn.Close()
        MsgBox("修改完成")
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles 讀取料夾路徑_bt.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub
End Class
