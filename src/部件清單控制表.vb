' Shows a parts list from the database in 清單_dgv and lets the user add parts, delete them and save
' the 樣品單用選擇 checkbox column back. A part code is handled as a two-character category prefix
' followed by a name, and the combo boxes are filled from data readers. The connection, adapter
' and reader (conn, da, dr) are shared fields that the SQL_ calls use. Each routine closes conn
' when it is done. Adding is a two-step flow: 新增_bt enables 確認新增_bt, and a successful add switches
' the buttons back.
Imports System.Data.SqlClient
Public Class 部件清單控制表

#Region "變數設定"
    Dim ds As New DataSet
#End Region

    ''用來設定清單內容--載入
    Private Sub Set_清單()
        清單_dgv.DataSource = Nothing
        ' The grid is unbound and ds is emptied first, so the refill replaces the old rows instead
        ' of adding to them.
        ds.Clear()
        清單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單_dgv.ColumnHeadersHeight = 25
        清單_dgv.AllowUserToAddRows = False '--用來抑制使用者自己輸入資料
        SQL_部件清單()
        ' Fill reads from da right after SQL_部件清單 runs, so that call must come first. The grid
        ' then binds to the first table.
        da.Fill(ds)
        清單_dgv.DataSource = ds.Tables(0)
        conn.Close()
        清單_dgv.Columns(0).Width = 200
        清單_dgv.Columns(1).Width = 100
        清單_dgv.Columns(2).Width = 100

        ' Database nulls in the checkbox column are shown as unchecked (False), so each row has a
        ' real true/false value before it is saved.
        For i = 0 To 清單_dgv.Rows.Count - 1
            If 清單_dgv.Rows(i).Cells("樣品單用選擇").Value Is DBNull.Value Then
                清單_dgv.Rows(i).Cells("樣品單用選擇").Value = False
            End If
        Next

    End Sub

    Dim ds1 As New DataSet
    Private Sub ComboBox1下拉表單資料載入()
        SQL_下拉部件類別1()
        部件大項分類_cb.Items.Clear() '--清除之前的資料
        ' Every row the reader returns adds one item. The list is cleared first, so reloading it
        ' after an add or a row click does not duplicate entries.
        Do While dr.Read
            部件大項分類_cb.Items.Add(dr.Item("部件類別"))
        Loop
        conn.Close()
    End Sub

    Dim ds2 As New DataSet
    Private Sub ComboBox2下拉表單資料載入()
        SQL_下拉部件類別2()
        貼標對應名稱_cb.Items.Clear() '--清除之前的資料
        Do While dr.Read
            貼標對應名稱_cb.Items.Add(dr.Item("貼標對應名稱"))
        Loop
        conn.Close()
    End Sub

    Private Sub 部件清單控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.ControlBox = True
        部件_cb.Enabled = False
        確認新增_bt.Enabled = False

        ' 部件_cb stays disabled, so only code fills it. 確認新增_bt stays off until 新增_bt is pressed.
        ComboBox2下拉表單資料載入()
        ComboBox1下拉表單資料載入()
        Set_清單()

    End Sub
    Dim ds4 As New DataSet
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 部件大項分類_cb.SelectedIndexChanged

        部件_cb.Text = Microsoft.VisualBasic.Left(部件大項分類_cb.Text, 2)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單_dgv.CellClick
        ' A click on the column header row gives index -1, and nothing is loaded for it.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            部件_cb.Text = Microsoft.VisualBasic.Left(清單_dgv.Rows(e.RowIndex).Cells("部件").Value, 2)
            ' The 部件 value is split in two. The first two characters go to 部件_cb, and the text
            ' from the third character onward goes to 部件1_cb. For example, "AB螺絲" gives "AB" and
            ' "螺絲". The category lookup then shows the first matching 部件類別, if there is one.
            SQL_讀取部件大項分類()

            If dr.Read Then
                部件大項分類_cb.Text = dr.Item("部件類別")


            End If
            部件1_cb.Text = Microsoft.VisualBasic.Mid(清單_dgv.Rows(e.RowIndex).Cells("部件").Value, 3, 100)
            ComboBox2下拉表單資料載入()
            貼標對應名稱_cb.Text = Convert.ToString(清單_dgv.Rows(e.RowIndex).Cells("貼標對應名稱").Value)
        End If
    End Sub

    Dim ds5 As New DataSet
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 清空_bt.Click
        ComboBox2下拉表單資料載入()

    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        ComboBox2下拉表單資料載入()
        ComboBox1下拉表單資料載入()
        部件_cb.Text = ""
        部件1_cb.Text = ""
        新增_bt.Enabled = False
        確認新增_bt.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 確認新增_bt.Click
        ' Both the two-character prefix and the name are required before anything is queried.
        If 部件_cb.Text = "" Or 部件1_cb.Text = "" Then
            MsgBox("部件大項資料沒有選擇或是部件名稱空白")

        Else

            SQL_查閱部件清單()

            ' If the lookup returns any row, the part counts as a duplicate, so nothing is
            ' inserted.
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                conn.Close()
                dr.Close()
                SQL_新增部件清單()
                MsgBox("新增完成")
                Set_清單()
                conn.Close()
                dr.Close()
                新增_bt.Enabled = True
                確認新增_bt.Enabled = False
            End If

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        Dim MyResult As MsgBoxResult
        ' Style 1 shows OK and Cancel buttons, and OK returns 1.
        MyResult = MsgBox("確定要刪除該筆資料?", 1) ' --定義確認取消的視窗

        If MyResult = 1 Then
            ' --按下確認時才執行刪除指令
            SQL_刪除部件清單()
            MsgBox("刪除完成")
            Set_清單()

        End If
        ' --目的只是為了把視窗開著的連線關掉
        conn.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 儲存修改_bt.Click
        Dim myrows As Integer = 清單_dgv.Rows.Count - 1

        ' Each row is written with its own update call. The total row count is stored in 資料數 for
        ' the progress bar.
        For 記數列 As Integer = 0 To myrows
            資料數 = 清單_dgv.Rows.Count
            MyModule1.進度條()

            ' The row's checkbox value and part code are put in PA5 and PA6 just before the update
            ' call for that row.
            PA5 = 清單_dgv.Rows(記數列).Cells("樣品單用選擇").Value
            PA6 = 清單_dgv.Rows(記數列).Cells("部件").Value
            SQL_更改部件清單()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0 '--進度列歸零
        最終數 = 0
        MsgBox("存檔完成")
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 全部選擇_bt.Click
        Dim myrows As Integer = 清單_dgv.Rows.Count - 1

        ' This only changes the grid cells. The database is updated only when 儲存修改_bt is pressed.
        For 記數列 As Integer = 0 To myrows

            清單_dgv.Rows(記數列).Cells("樣品單用選擇").Value = True
        Next
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles 全部取消選_bt.Click
        Dim myrows As Integer = 清單_dgv.Rows.Count - 1

        For 記數列 As Integer = 0 To myrows

            清單_dgv.Rows(記數列).Cells("樣品單用選擇").Value = False
        Next
    End Sub
End Class
