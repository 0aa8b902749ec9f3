' Lists rows from four tables full-outer-joined on the 楦頭編號 column in a grid, so a record with no
' counterpart in another table shows NULLs on that side. The Load handler places the form in its
' MDI parent, then calls Set_清單, which opens the connection if closed, fills the shared DataSet,
' binds it and closes the connection.
Imports System.Data.SqlClient


Public Class 製鞋技術資料庫除錯
    Dim conn As New SqlConnection
    Dim da As New SqlDataAdapter
    Dim cmd As New SqlCommand
    Dim ds As New DataSet

    Public Property Credentials As Net.ICredentials

    Private Sub Set_清單()
        DataGridView1.DataSource = Nothing
        ' The grid is detached before the DataSet is cleared, so a refill does not add rows to
        ' earlier results.
        ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        DataGridView1.AllowUserToAddRows = False

        ' The connection is opened only when closed, using the ConString value.
        If conn.State = ConnectionState.Closed Then
            conn.ConnectionString = ConString
            conn.Open()
        End If
        ' Rows whose picture-side last number is NULL fail NOT LIKE, so they are kept explicitly and
        ' any last without a picture record stays in the list.
        SQL1 = "SELECT  楦頭規格控制表.資料流水號, 楦頭規格控制表.楦頭編號, 楦頭規格控制表.楦頭圖號碼, 楦頭規格控制表.鞋圖號碼, 
                        楦頭規格控制表.楦頭名, 楦頭圖片庫.楦頭圖片編號, 楦頭圖片庫.楦頭編號 AS 楦圖用_楦頭編號, 
                        模具開發控制表.模具開發單號, 模具開發控制表.楦頭編號 AS 模具用_楦頭編號, 模具開發控制表.模具編號, 
                        鞋樣素描圖控制表.鞋樣素描圖編號, 鞋樣素描圖控制表.楦頭編號 AS 鞋樣用_楦頭編號, 
                        鞋樣素描圖控制表.模具編號 AS 鞋樣用_模具編號, 鞋樣素描圖控制表.型體編號, 鞋樣素描圖控制表.型體名稱
                FROM    楦頭規格控制表 FULL OUTER JOIN
                        鞋樣素描圖控制表 ON 楦頭規格控制表.楦頭編號 = 鞋樣素描圖控制表.楦頭編號 FULL OUTER JOIN
                        模具開發控制表 ON 楦頭規格控制表.楦頭編號 = 模具開發控制表.楦頭編號 FULL OUTER JOIN
                        楦頭圖片庫 ON 楦頭規格控制表.楦頭編號 = 楦頭圖片庫.楦頭編號
                WHERE  (楦頭圖片庫.楦頭編號 IS NULL) OR ((楦頭圖片庫.楦頭編號 NOT LIKE 'WL%') AND (楦頭圖片庫.楦頭編號 NOT LIKE 'ML%'))
                ORDER BY   楦頭規格控制表.楦頭編號"

        cmd.Connection = conn
        cmd.CommandText = SQL1
        da.SelectCommand = cmd
        da.Fill(ds)

        DataGridView1.DataSource = ds.Tables(0)

        conn.Close()


        ' Widths are set after binding because the grid's columns are generated from the bound
        ' table; indexes 0 and 1 are the first two columns in the SELECT list.
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(1).Width = 100

    End Sub

    Private Sub 製鞋技術資料庫除錯_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Set_清單()

    End Sub
End Class
