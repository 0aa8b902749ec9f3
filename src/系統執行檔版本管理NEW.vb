''' <summary>
''' Shows the stored system certification version number and runs the update routines on demand;
''' each SQL routine leaves results in the shared dr, which the handler reads before closing the
''' shared conn.
''' </summary>
Public Class 系統執行檔版本管理NEW
    Private Sub 系統執行檔版本管理_Load(sender As Object, e As EventArgs) Handles MyBase.Load '系統執行檔版本管理  載入
        Call SQL_基本資料管理.SQL_查詢系統認證版本號()
        If dr.Read() Then
            資料庫版本號_lb.Text = "資料庫版本號 : " & dr("系統認證版本號")
            版本號_tb.Text = dr("系統認證版本號")
        End If
        conn.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        Call SQL_基本資料管理.SQL_修改版本號管理1()
        conn.Close()
        ' The value is read back after the update so the label and text box show what is now
        ' stored.
        Call SQL_基本資料管理.SQL_修改系統認證版本號()
        If dr.Read() Then
            資料庫版本號_lb.Text = "資料庫版本號 : " & dr("系統認證版本號")
            版本號_tb.Text = dr("系統認證版本號")
        End If
        conn.Close()
        MsgBox("修改完成")
    End Sub
End Class
