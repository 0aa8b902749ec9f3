Imports System.IO
''' <summary>
''' List, add, edit, delete, linked pictures and grading calculation of 楦頭規格表; data access goes through SQL_製鞋系統管理.
''' </summary>
Partial Public Class 楦頭規格表

    ''' <summary>
    ''' Only ds and ds1 are filled by the loaders below. ds backs the last list and ds1 the size
    ''' list, and each is cleared and refilled on every reload.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ds = New DataSet
        ds1 = New DataSet
        ds2 = New DataSet
        ds3 = New DataSet
    End Sub

    ''' <summary>Map of the spec fields to the column names of 楦頭規格控制表 (as in SQL_更改楦頭規格控制表).</summary>
    Private Function 規格欄位() As Control()
        ' The i-th control here is paired with the i-th name in 規格欄名 when a grid row is loaded, so
        ' both arrays must keep the same 28 entries in the same order.
        Return New Control() {組別_tb, 後卡編號_tb, 前卡編號_tb, 楦底板編號_tb, 涼鞋腳床_tb, 活動中底編號_cb, 鞋底厚度_tb, 中皮軟墊厚度_tb, 後楦體寬度_tb, 楦後跟高度_tb,
                鞋頭翹度_tb, 鞋頭厚度_tb, 第四趾圖_tb, 第五指圖_tb, 地點圍度_tb, 腰圍1_tb, 腳背圖1_tb, 長跟周長1_tb, 楦底長度_tb, 前掌寬度_tb,
                前掌寬度1_tb, 著地點寬度_tb, 跟座寬度_tb, 備註_tb, 意見_tb, 結構名_tb, 碼數_cb, 楦頭直量長度_tb}
    End Function
    ''' <summary>
    ''' Names are grid column names matched to 規格欄位 by position. For example, 鞋底厚度_tb reads 鞋墊厚度,
    ''' 結構名_tb reads 楦頭名 and 碼數_cb reads 級放基準碼數.
    ''' </summary>
    Private ReadOnly 規格欄名 As String() = {"組別與尺碼", "後卡編號", "前卡編號", "楦底板編號", "涼鞋腳床", "活動中底編號", "鞋墊厚度", "中皮軟墊厚度", "後楦體寬度", "楦後跟高度",
                "鞋頭翹度", "鞋頭厚度", "第四趾圍", "第五指圍", "著地奌圍度", "腰圍", "腳背圍", "長跟周長", "楦底長度", "前掌寬度1",
                "前掌寬度2", "著地點寬度", "跟座寬度", "備註", "意見", "楦頭名", "級放基準碼數", "楦頭直量長度"}

    ''' <summary>The size check boxes, ordered by code 1 (4.5) to 22 (15.0).</summary>
    Private Function 碼數框() As CheckBox()
        ' A box's position plus one is the size code kept in AA1 to AA4. 級放計算 maps code k back to
        ' 碼數_cb.Items(k - 1), so this order must match the combo's item order.
        Return {四點五_ch, 五_ch, 五點五_ch, 六_ch, 六點五_ch, 七_ch, 七點五_ch, 八_ch, 八點五_ch, 九_ch, 九點五_ch,
                十_ch, 十點五_ch, 十一_ch, 十一點五_ch, 十二_ch, 十二點五_ch, 十三_ch, 十三點五_ch, 十四_ch, 十四點五_ch, 十五_ch}
    End Function

    Private Sub 楦頭規格表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = My.Forms.JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        Set_楦頭清單()
        ComboBox1下拉表單資料載入()
        ComboBox2下拉表單資料載入()
        ComboBox5下拉表單資料載入()
        ' These three controls hold picture numbers and the picture-number list parallel to
        ' ComboBox2; they stay hidden and are filled only in code.
        TextBox28.Visible = False
        TextBox29.Visible = False
        ComboBox3.Visible = False
        楦頭編號_tb.Enabled = False
        楦頭_tb.Enabled = False
        楦頭流水_tb.Enabled = False
        ' The handler runs with the load event's arguments, and the edit-save button is switched
        ' off after it, so it starts disabled whatever that handler enables.
        Button5_Click(sender, e)
        儲存修改_bt.Enabled = False
    End Sub

    Private Sub Set_楦頭清單()
        楦頭_dgv.DataSource = Nothing
        ' Without clearing, Fill would append the new rows to those from the previous load.
        ds.Clear()
        楦頭_dgv.AllowUserToAddRows = False
        ' The Fill and Close below rely on the adapter and connection prepared by SQL_楦頭. PA may
        ' carry a keyword set by 楦頭規格清單_bt_Click.
        SQL_楦頭()
        da.Fill(ds)
        楦頭_dgv.DataSource = ds.Tables(0)
        conn.Close()
        ' The hidden columns still hold every spec value; 楦頭_dgv_CellClick reads them by name.
        For Each 欄 As DataGridViewColumn In 楦頭_dgv.Columns
            欄.Visible = 欄.Name = "楦頭編號"
        Next
    End Sub

    Private Sub Set_尺寸清單()
        尺寸_dgv.DataSource = Nothing
        ds1.Clear()
        尺寸_dgv.AllowUserToAddRows = False
        ' Column 0 is hidden and column 1 (size) is read-only. Columns 2 to 7 are the six graded
        ' values, which 儲存修改_bt_Click writes back by position.
        SQL_楦頭規格表清單()
        da.Fill(ds1)
        尺寸_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        尺寸_dgv.Columns(0).Visible = False
        尺寸_dgv.Columns(1).ReadOnly = True
    End Sub

    Private Sub ComboBox1下拉表單資料載入()
        SQL_讀取下拉1()
        ComboBox1.Items.Clear()
        ' This consumes the reader opened by SQL_讀取下拉1, and closing conn afterwards ends it.
        While dr.Read
            ComboBox1.Items.Add(dr("楦頭編號").ToString)
        End While
        conn.Close()
    End Sub

    ''' <summary>ComboBox2 shows the style number, style name and color; the hidden ComboBox3 holds the picture numbers in the same order.</summary>
    Private Sub ComboBox2下拉表單資料載入()
        SQL_讀取下拉2()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ' Both lists get one item per row in the same order, so an index chosen in ComboBox2
        ' points at the matching picture number in ComboBox3.
        While dr.Read
            ComboBox2.Items.Add(dr("形體號") & " " & dr("形體名") & " " & dr("顏色"))
            ComboBox3.Items.Add(dr("圖片編號").ToString)
        End While
        conn.Close()
    End Sub

    Private Sub ComboBox5下拉表單資料載入()
        SQL_讀取下拉5()
        客戶編碼_cb.Items.Clear()
        While dr.Read
            客戶編碼_cb.Items.Add(dr("縮寫").ToString)
        End While
        conn.Close()
    End Sub

    ''' <summary>Reads the picture in dr's first column into the picture box; when there is a second column, writes the number into the number box.</summary>
    Private Sub 顯示圖片(圖框 As PictureBox, Optional 編號框 As TextBox = Nothing)
        圖框.Image = Nothing
        ' Every row is read, so the boxes end with the last row's values. A DBNull picture leaves
        ' the box empty or showing an earlier row's image. Each call must directly follow the SQL_
        ' call whose reader it consumes.
        While dr.Read
            If Not IsDBNull(dr(0)) Then 圖框.Image = Image.FromStream(New MemoryStream(CType(dr(0), Byte())))
            If 編號框 IsNot Nothing Then 編號框.Text = dr(1).ToString
        End While
        conn.Close()
        圖框.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>When both grading limits are chosen, checks and locks the sizes between them; AA3 and AA4 record the lower and upper bound of the range.</summary>
    Private Sub 級放範圍選擇邏輯()
        Dim 框 = 碼數框()
        ' With both ends chosen, AA3 is the lower end. With one end chosen, AA3 and AA4 both equal
        ' it, since Min would give 0. Example: AA1=5, AA2=2 gives AA3=2, AA4=5; AA1=5, AA2=0 gives
        ' AA3=AA4=5.
        Dim 兩端 As Boolean = AA1 <> 0 And AA2 <> 0
        AA3 = If(兩端, Math.Min(AA1, AA2), Math.Max(AA1, AA2))
        AA4 = Math.Max(AA1, AA2)
        ' The two end boxes are skipped so they stay as the user set them. Every other box is
        ' checked and locked only when strictly between both ends; for 2 and 5, codes 3 and 4. The
        ' reselect button is enabled once any end is set.
        For 碼 = 1 To 22
            If 碼 <> AA1 And 碼 <> AA2 Then
                框(碼 - 1).Checked = 兩端 And 碼 > AA3 And 碼 < AA4
                框(碼 - 1).Enabled = Not 框(碼 - 1).Checked
            End If
        Next
        重新選擇_bt.Enabled = AA4 <> 0
    End Sub

    ''' <summary>The size boxes from 4.5 to 12.5, with the same two-box selection rule as the boxes from 13.0 up.</summary>
    Private Sub 碼數_Click(sender As Object, e As EventArgs) Handles 四點五_ch.Click, 五_ch.Click, 五點五_ch.Click, 六_ch.Click, 六點五_ch.Click, 七_ch.Click,
            七點五_ch.Click, 八_ch.Click, 八點五_ch.Click, 九_ch.Click, 九點五_ch.Click, 十_ch.Click, 十點五_ch.Click, 十一_ch.Click, 十一點五_ch.Click, 十二_ch.Click, 十二點五_ch.Click
        Dim 框 As CheckBox = sender
        ' For example, 六_ch sits at index 3, giving code 4.
        Dim 碼 As Integer = Array.IndexOf(碼數框(), 框) + 1
        ' A new check fills AA1 first, then AA2, and a third check is undone.
        If 框.Checked Then
            If AA1 = 0 Then
                AA1 = 碼
            ElseIf AA2 = 0 Then
                AA2 = 碼
            Else
                框.Checked = False
            End If
        ElseIf AA1 = 碼 Then
            ' Unchecking an end frees its slot. Unchecking any other box while both ends are set
            ' is reverted.
            AA1 = 0
        ElseIf AA2 = 碼 Then
            AA2 = 0
        ElseIf AA1 <> 0 And AA2 <> 0 Then
            框.Checked = True
        End If
        級放範圍選擇邏輯()
    End Sub

    ''' <summary>Rebuilds the spec list of each size in the range from the main screen's base-size measurements plus the grading per half size. The straight length and the last-bottom length are graded alongside.</summary>
    Private Sub 級放計算()
        ' A last and a base size must be chosen, since the base code comes from 碼數_cb.
        If 楦頭編號_tb.Text = "" Or 碼數_cb.SelectedIndex = -1 Then
            MsgBox("請先選擇楦頭及級放基準碼數")
            Exit Sub
        End If
        ' The base code uses the same 1-based scale as the size boxes.
        Dim 基準 As Integer = 碼數_cb.SelectedIndex + 1
        Dim 底 As Double() = {Val(楦頭直量長度_tb.Text), Val(楦底長度_tb.Text), Val(著地點寬度_tb.Text), Val(地點圍度_tb.Text), Val(腰圍1_tb.Text), Val(腳背圖1_tb.Text)}
        ' Increments pair with the base values by index; the straight length and the last-bottom
        ' length both grade by 楦底板長度. Val gives 0 for non-numeric text.
        Dim 級 As Double() = {Val(楦底板長度_tb.Text), Val(楦底板長度_tb.Text), Val(楦底掌寬度_tb.Text), Val(BallTreadGirth掌圍_tb.Text), Val(WaistGirth腰圍_tb.Text), Val(InstepGirth背圍_tb.Text)}
        Dim 值(5) As String
        ' This last's existing size rows are deleted first, so afterwards the list holds only
        ' sizes AA3 to AA4.
        SQL_刪除楦頭規格表清單()
        conn.Close()
        ' Example: 基準 8, 碼 10, base 250, increment 4.2 gives 250 + 2 × 4.2 = "258.400". Sizes
        ' below the base subtract.
        For 碼 = AA3 To AA4
            For k = 0 To 5
                值(k) = Format(底(k) + (碼 - 基準) * 級(k), "0.000")
            Next
            ' Each size's row is inserted first and then updated with the six values passed in PA7
            ' to PA12, so the insert must come before the update.
            EDFR = 碼數_cb.Items(碼 - 1).ToString
            SQL_新增楦頭規格表清單()
            conn.Close()
            PA7 = 值(0) : PA8 = 值(1) : PA9 = 值(2) : PA10 = 值(3) : PA11 = 值(4) : PA12 = 值(5)
            SQL_更改楦頭規格表清單()
            conn.Close()
        Next
        Set_尺寸清單()
        MsgBox("級放計算完成")
    End Sub

    Private Sub 楦頭_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 楦頭_dgv.CellClick
        ' A click on the header row (index -1) is ignored.
        If e.RowIndex = -1 Then Exit Sub
        Dim 列 As DataGridViewRow = 楦頭_dgv.Rows(e.RowIndex)
        楦頭編號_tb.Text = 列.Cells("資料流水號").Value.ToString
        楦頭_tb.Text = 列.Cells("楦頭編號").Value.ToString
        ' Each spec control is filled from the same-position column name in 規格欄名.
        Dim 欄位 = 規格欄位()
        For i = 0 To 欄位.Length - 1
            欄位(i).Text = 列.Cells(規格欄名(i)).Value.ToString
        Next
        碼數_cb.SelectedIndex = 碼數_cb.Items.IndexOf(列.Cells("級放基準碼數").Value.ToString)
        ' When the date cell does not parse, the date picker keeps its previous value.
        If IsDate(列.Cells("日期").Value) Then DateTimePicker1.Value = CDate(列.Cells("日期").Value)
        男鞋_rb.Checked = 列.Cells("男鞋女鞋").Value.ToString = "True"
        女鞋_rb.Checked = 列.Cells("男鞋女鞋").Value.ToString = "False"
        ' The stored picture numbers are placed before the two picture queries run.
        TextBox28.Text = 列.Cells("楦頭圖號碼").Value.ToString
        TextBox29.Text = 列.Cells("鞋圖號碼").Value.ToString
        SQL_讀取圖片3()
        顯示圖片(PictureBox1)
        SQL_讀取圖片4()
        顯示圖片(PictureBox2)
        Set_尺寸清單()
    End Sub

    ''' <summary>
    ''' A size row sets the base size only while the grading button is enabled, which 編輯模式 turns on.
    ''' </summary>
    Private Sub 尺寸_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 尺寸_dgv.CellClick
        If e.RowIndex = -1 Or Not 級放計算1_bt.Enabled Then Exit Sub
        碼數_cb.Text = 尺寸_dgv.Rows(e.RowIndex).Cells("Size").Value.ToString
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        SQL_連動下拉1()
        顯示圖片(PictureBox1, TextBox28)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' ComboBox3's index is aligned before the query, so the hidden list points at the matching
        ' picture number.
        ComboBox3.SelectedIndex = ComboBox2.SelectedIndex
        SQL_連動下拉2()
        顯示圖片(PictureBox2, TextBox29)
    End Sub

    ''' <summary>Shows the three reference last pictures of the chosen gender (last numbers ML001-ML003 or WL001-WL003).</summary>
    Private Sub 男鞋女鞋_Click(sender As Object, e As EventArgs) Handles 男鞋_rb.Click, 女鞋_rb.Click
        ' For example, male gives ML001, ML002 and ML003.
        Dim 前碼 As String = If(男鞋_rb.Checked, "ML00", "WL00")
        ' Each lookup opens and closes its own connection, and all three are done before the
        ' picture queries run.
        WWD1 = 參考圖片編號(前碼 & "1")
        WWD2 = 參考圖片編號(前碼 & "2")
        全域變數.WWD3 = 參考圖片編號(前碼 & "3")
        SQL_讀取楦頭圖片()
        顯示圖片(PictureBox3)
        SQL_讀取楦頭圖片1()
        顯示圖片(PictureBox4)
        SQL_讀取楦頭圖片2()
        顯示圖片(PictureBox5)
    End Sub

    Private Function 參考圖片編號(楦頭 As String) As String
        ConnOpen()
        SQL1 = "SELECT 楦頭圖片編號 FROM 楦頭圖片庫 WHERE 楦頭編號 = @P1"
        ' The parameter is cleared right after the reader is made, so the shared cmd carries no
        ' leftover @P1. When no row is found, the result is an empty string.
        cmd.Parameters.AddWithValue("@P1", 楦頭)
        CmdSet_For_dr()
        cmd.Parameters.Clear()
        參考圖片編號 = If(dr.Read, dr(0).ToString, "")
        conn.Close()
    End Function

    ''' <summary>Enters add or edit: enables gender, picture choice, grading and the given save button; locks the list and add/edit/delete.</summary>
    Private Sub 編輯模式(儲存 As Button)
        ' The button passed in decides whether an add or an edit is saved.
        For Each 控制項 As Control In New Control() {男鞋_rb, 女鞋_rb, ComboBox1, ComboBox2, 查詢_bt, 查詢1_bt, 重新讀取_bt, 重新讀取1_bt, 級放計算1_bt, 儲存}
            控制項.Enabled = True
        Next
        For Each 控制項 As Control In New Control() {楦頭_dgv, 新增楦頭規格表_bt, 修改楦頭規格表_bt, 刪除楦頭規格表_bt}
            控制項.Enabled = False
        Next
    End Sub

    Private Sub 新增楦頭規格表_bt_Click(sender As Object, e As EventArgs) Handles 新增楦頭規格表_bt.Click
        For Each 欄 In 規格欄位()
            欄.Text = ""
        Next
        碼數_cb.SelectedIndex = -1
        楦頭_tb.Text = ""
        TextBox28.Text = ""
        TextBox29.Text = ""
        PictureBox1.Image = Nothing
        PictureBox2.Image = Nothing
        ds1.Clear()
        ' Example: last "LS00000123" gives 123 + 1 and becomes "LS00000124". With no rows, the
        ' result is "LS00000001".
        SQL_查詢最後一筆資料流水號()
        Dim 上一筆 As String = If(dr.Read, dr(0).ToString, "LS00000000")
        conn.Close()
        楦頭編號_tb.Text = "LS" & Format(Val(Microsoft.VisualBasic.Right(上一筆, 8)) + 1, "00000000")
        手動輸入_cb.Checked = False
        ' The list and the add, edit and delete buttons stay disabled until the code panel is
        ' completed through 編碼完成_bt.
        GroupBox2.Visible = True
        GroupBox2.BringToFront()
        For Each 控制項 As Control In New Control() {楦頭_dgv, 新增楦頭規格表_bt, 修改楦頭規格表_bt, 刪除楦頭規格表_bt}
            控制項.Enabled = False
        Next
    End Sub

    ''' <summary>Last number = customer code + four-digit serial (the last four digits of 資料流水號 when not typed in) + last suffix + extension field.</summary>
    Private Sub 編碼完成_bt_Click(sender As Object, e As EventArgs) Handles 編碼完成_bt.Click
        If 客戶編碼_cb.Text.Trim = "" Then
            MsgBox("客戶編碼沒有選擇")
            Exit Sub
        End If
        ' The automatic serial is the last four characters of 楦頭編號_tb, so LS00000124 gives "0124".
        ' A typed serial must match Like "####".
        If Not 手動輸入_cb.Checked Then
            楦頭流水_tb.Text = Microsoft.VisualBasic.Right(楦頭編號_tb.Text, 4)
        ElseIf Not (楦頭流水_tb.Text Like "####") Then
            MsgBox("流水號一定要四碼數字")
            Exit Sub
        End If
        楦頭_tb.Text = 客戶編碼_cb.Text.Trim & 楦頭流水_tb.Text & 楦頭後碼_cb.Text.Trim & 擴充欄位_tb.Text.Trim
        ' Any returned row means the number is taken; conn is closed on both paths.
        SQL_查詢楦頭編號()
        If dr.Read Then
            conn.Close()
            MsgBox("楦頭編號 [" & 楦頭_tb.Text & "] 已存在，請重新編碼")
            Exit Sub
        End If
        conn.Close()
        GroupBox2.Visible = False
        編輯模式(儲存新增_bt)
    End Sub

    Private Sub 儲存新增_bt_Click(sender As Object, e As EventArgs) Handles 儲存新增_bt.Click
        全域變數.DTP = Format(DateTimePicker1.Value, "yyyy/MM/dd")
        ' The control-table row is inserted first and then updated with the spec fields, with DTP
        ' set beforehand.
        SQL_新增楦頭規格控制表()
        conn.Close()
        SQL_更改楦頭規格控制表()
        conn.Close()
        MsgBox("新增完成")
        Button5_Click(sender, e)
        Set_楦頭清單()
    End Sub

    Private Sub 修改楦頭規格表_bt_Click(sender As Object, e As EventArgs) Handles 修改楦頭規格表_bt.Click
        If 楦頭編號_tb.Text = "" Then
            MsgBox("請先選擇楦頭")
            Exit Sub
        End If
        編輯模式(儲存修改_bt)
    End Sub

    ''' <summary>Saves back to the spec table, and writes each row of 尺寸_dgv back to 楦頭規格表清單.</summary>
    Private Sub 儲存修改_bt_Click(sender As Object, e As EventArgs) Handles 儲存修改_bt.Click
        全域變數.DTP = Format(DateTimePicker1.Value, "yyyy/MM/dd")
        SQL_更改楦頭規格控制表()
        conn.Close()
        尺寸_dgv.EndEdit()
        ' EndEdit above commits a cell still being edited. Each grid row is written back with
        ' cells 2 to 7 as the six values.
        For Each 列 As DataGridViewRow In 尺寸_dgv.Rows
            EDFR = 列.Cells("Size").Value.ToString
            PA7 = 列.Cells(2).Value.ToString : PA8 = 列.Cells(3).Value.ToString : PA9 = 列.Cells(4).Value.ToString
            PA10 = 列.Cells(5).Value.ToString : PA11 = 列.Cells(6).Value.ToString : PA12 = 列.Cells(7).Value.ToString
            SQL_更改楦頭規格表清單()
            conn.Close()
        Next
        MsgBox("修改完成")
        Button5_Click(sender, e)
        儲存修改_bt.Enabled = False
        Set_楦頭清單()
    End Sub

    Private Sub 刪除楦頭規格表_bt_Click(sender As Object, e As EventArgs) Handles 刪除楦頭規格表_bt.Click
        If 楦頭編號_tb.Text = "" Then
            MsgBox("請先選擇楦頭")
            Exit Sub
        End If
        If MsgBox("確定要刪除楦頭 [" & 楦頭_tb.Text & "] 的規格表、尺寸清單與楦頭圖片?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        ' The spec table, size list and picture rows are each deleted on their own connection.
        SQL_刪除楦頭規格控制表()
        conn.Close()
        SQL_刪除楦頭規格表清單()
        conn.Close()
        SQL_刪除楦頭圖片庫()
        conn.Close()
        MsgBox("刪除完成")
        楦頭編號_tb.Text = ""
        楦頭_tb.Text = ""
        ds1.Clear()
        Set_楦頭清單()
    End Sub

    Private Sub 楦頭規格清單_bt_Click(sender As Object, e As EventArgs) Handles 楦頭規格清單_bt.Click
        ' The keyword travels in the shared PA and is cleared afterwards, so later reloads are not
        ' filtered.
        PA = InputBox("請輸入要查詢的楦頭編號關鍵字（空白為全部）", "")
        Set_楦頭清單()
        PA = ""
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click, 重新讀取_bt.Click
        ' The search button prompts for a keyword, while the reload button passes an empty PA.
        PA = If(sender Is 查詢_bt, InputBox("請輸入要查詢的關鍵字", ""), "")
        ComboBox1下拉表單資料載入()
        PA = ""
    End Sub

    Private Sub 查詢1_bt_Click(sender As Object, e As EventArgs) Handles 查詢1_bt.Click, 重新讀取1_bt.Click
        PA = If(sender Is 查詢1_bt, InputBox("請輸入要查詢的關鍵字", ""), "")
        ComboBox2下拉表單資料載入()
        PA = ""
    End Sub

    Private Sub 級放計算1_bt_Click(sender As Object, e As EventArgs) Handles 級放計算1_bt.Click
        GroupBox1.Visible = True
        GroupBox1.BringToFront()
    End Sub

    Private Sub 開啟圖片分頁_Click(sender As Object, e As EventArgs) Handles 開啟楦頭圖片導入分頁_bt.Click, 開啟楦頭圖片資料庫_bt.Click, 開啟鞋型圖片導入分頁1_bt.Click, 開啟鞋型圖片資料庫_bt.Click
        PA = ""
        ' The fourth button keeps this default; the other three replace it.
        Dim 分頁 As Form = 鞋型圖片資料庫
        If sender Is 開啟楦頭圖片導入分頁_bt Then
            分頁 = 楦頭圖片導入資料庫
        ElseIf sender Is 開啟楦頭圖片資料庫_bt Then
            分頁 = 楦頭圖片資料庫
        ElseIf sender Is 開啟鞋型圖片導入分頁1_bt Then
            分頁 = 鞋型圖片導入資料庫
        End If
        分頁.MdiParent = JALRORIA
        分頁.Show()
        分頁.BringToFront()
    End Sub
End Class
