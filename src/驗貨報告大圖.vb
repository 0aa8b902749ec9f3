''' <summary>驗貨報告大圖: shows enlarged the inspection report picture (驗貨報告, 圖片庫) of the row clicked in 量產出貨明細表.</summary>
Public Class 驗貨報告大圖
    Private Sub 驗貨報告大圖_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PictureBox1.Image = Nothing
        If 驗貨報告 = "" Then Exit Sub
        PA1 = 圖片庫
        PA2 = 驗貨報告
        SQL_量產訂單管理系統.SQL_驗貨報告()
        Do While dr.Read
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(CType(dr("驗貨報告"), Byte())))
        Loop
        conn.Close()
    End Sub
End Class
