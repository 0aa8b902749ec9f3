' Manages an MDI parent window: menu handlers open numbered child windows, arrange or close every
' child, and close the form itself. The counter m_ChildFormNumber is shared by all new windows.
' Set_清單 refreshes the debug grid by unbinding it, clearing ds, running the list query, filling ds
' through da, binding the first table and then closing conn.
Imports System.Data.SqlClient
Partial Public Class JALRORIA
    Inherits System.Windows.Forms.Form

    Private Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click
        ' 創建新視窗，其為此應用程式的子視窗
        Dim ChildForm As New System.Windows.Forms.Form()
        ' 將子窗體的父窗體設為自己
        ChildForm.MdiParent = Me
        ' The counter goes up before the title is set, so the first window is "視窗 1". It never
        ' goes down, so numbers are not reused after windows close.
        m_ChildFormNumber = m_ChildFormNumber + 1
        ChildForm.Text = "視窗 " & m_ChildFormNumber
        ChildForm.Show()
    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub
  
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' 關閉所有子窗體
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub Set_清單()

        除錯_dgv.DataSource = Nothing

        ' The grid is unbound before the DataSet is cleared, so fresh rows replace earlier results
        ' rather than adding to them.
        ds.Clear()
        除錯_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        除錯_dgv.ColumnHeadersHeight = 25

        '禁用最少一行操作
        除錯_dgv.AllowUserToAddRows = False

        ' The list query runs before da.Fill, and the grid binds only to Tables(0).
        Call SQL_樣品訂單管理.SQL_除錯清單()
        da.Fill(ds)
        除錯_dgv.DataSource = ds.Tables(0)

        ' The widths below expect at least four result columns, indexes 0 to 3.
        conn.Close()


        '設定儲存格欄寬
        除錯_dgv.Columns(0).Width = 120
        除錯_dgv.Columns(1).Width = 120
        除錯_dgv.Columns(2).Width = 120
        除錯_dgv.Columns(3).Width = 120

    End Sub


End Class
