' Lays out the grid 清單1_dgv by column position. It sets which columns are read-only, their widths,
' number formats, centring and colours. It then shows one of three column groups, chosen by the
' values BB(0) to BB(3). Every setting uses a fixed index from 0 to 41, so the grid must already
' hold at least 42 columns in a fixed order before Set_grid runs, and moving a column changes
' which field each rule lands on. Last, it sets edit-on-enter mode and fills each row's 年份 cell
' from its 交期開始 value, so the rows must be loaded first for that column to be filled.
Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set_grid takes no arguments and works only on Me.清單1_dgv and the values BB(0) to BB(3). Each
    ''' step is a plain assignment, so calling it again after a reload applies the same layout and
    ''' recomputes 年份. The one exception is column visibility: when no branch below matches,
    ''' visibility keeps whatever state it had before.
    ''' </summary>
    Private Sub Set_grid()
        ' Locks columns 0–10, 12–14, 20, 22, 28, 30, 31 and 33–40. Columns 11, 15–19, 21, 23–27,
        ' 29, 32 and 41 are not set here, so they keep the ReadOnly state the grid and column
        ' already have.
        Me.清單1_dgv.Columns(0).ReadOnly = True '訂單號
        Me.清單1_dgv.Columns(1).ReadOnly = True
        Me.清單1_dgv.Columns(2).ReadOnly = True
        Me.清單1_dgv.Columns(3).ReadOnly = True
        Me.清單1_dgv.Columns(4).ReadOnly = True
        Me.清單1_dgv.Columns(5).ReadOnly = True
        Me.清單1_dgv.Columns(6).ReadOnly = True
        Me.清單1_dgv.Columns(7).ReadOnly = True
        Me.清單1_dgv.Columns(8).ReadOnly = True
        Me.清單1_dgv.Columns(9).ReadOnly = True
        Me.清單1_dgv.Columns(10).ReadOnly = True
        Me.清單1_dgv.Columns(12).ReadOnly = True
        Me.清單1_dgv.Columns(13).ReadOnly = True
        Me.清單1_dgv.Columns(14).ReadOnly = True
        Me.清單1_dgv.Columns(20).ReadOnly = True
        Me.清單1_dgv.Columns(22).ReadOnly = True
        Me.清單1_dgv.Columns(28).ReadOnly = True
        Me.清單1_dgv.Columns(30).ReadOnly = True
        Me.清單1_dgv.Columns(31).ReadOnly = True
        Me.清單1_dgv.Columns(33).ReadOnly = True
        Me.清單1_dgv.Columns(34).ReadOnly = True
        Me.清單1_dgv.Columns(35).ReadOnly = True
        Me.清單1_dgv.Columns(36).ReadOnly = True
        Me.清單1_dgv.Columns(37).ReadOnly = True
        Me.清單1_dgv.Columns(38).ReadOnly = True
        Me.清單1_dgv.Columns(39).ReadOnly = True
        Me.清單1_dgv.Columns(40).ReadOnly = True

        ' Widths are in pixels. Columns 15, 23 and 24 get no width because they are hidden just
        ' below, and columns 33–38 keep the width they already had.
        Me.清單1_dgv.Columns(0).Width = 90
        Me.清單1_dgv.Columns(1).Width = 100
        Me.清單1_dgv.Columns(2).Width = 115
        Me.清單1_dgv.Columns(3).Width = 80
        Me.清單1_dgv.Columns(4).Width = 90
        Me.清單1_dgv.Columns(5).Width = 90
        Me.清單1_dgv.Columns(6).Width = 100
        Me.清單1_dgv.Columns(7).Width = 50   '單位
        Me.清單1_dgv.Columns(8).Width = 60   '數量
        Me.清單1_dgv.Columns(9).Width = 70
        Me.清單1_dgv.Columns(10).Width = 70
        Me.清單1_dgv.Columns(11).Width = 60
        Me.清單1_dgv.Columns(12).Width = 80
        Me.清單1_dgv.Columns(13).Width = 100
        Me.清單1_dgv.Columns(14).Width = 80
        ' Column 15 is hidden here, and none of the three visibility branches below sets it, so it
        ' stays hidden in every view.
        Me.清單1_dgv.Columns(15).Visible = False
        Me.清單1_dgv.Columns(16).Width = 60 '報關數量
        Me.清單1_dgv.Columns(17).Width = 60 '報關幣別
        Me.清單1_dgv.Columns(18).Width = 65 '匯率
        Me.清單1_dgv.Columns(19).Width = 60 '關稅
        Me.清單1_dgv.Columns(20).Width = 70
        Me.清單1_dgv.Columns(21).Width = 80
        Me.清單1_dgv.Columns(22).Width = 70
        ' Columns 23 and 24, like 15, are never changed by the visibility branches, so they stay
        ' hidden in all three views.
        Me.清單1_dgv.Columns(23).Visible = False
        Me.清單1_dgv.Columns(24).Visible = False
        Me.清單1_dgv.Columns(25).Width = 168
        Me.清單1_dgv.Columns(26).Width = 60
        Me.清單1_dgv.Columns(27).Width = 60
        Me.清單1_dgv.Columns(28).Width = 80
        Me.清單1_dgv.Columns(29).Width = 100
        Me.清單1_dgv.Columns(30).Width = 80
        Me.清單1_dgv.Columns(31).Width = 80 '實售金額
        Me.清單1_dgv.Columns(31).Width = 100
        Me.清單1_dgv.Columns(32).Width = 263
        Me.清單1_dgv.Columns(39).Width = 70
        Me.清單1_dgv.Columns(40).Width = 85
        Me.清單1_dgv.Columns(41).Width = 57

        ' A format string only affects cells that hold a numeric value; a cell holding text is
        ' shown unchanged. "#,##0" groups thousands and rounds to a whole number, so 12345.6 shows
        ' as 12,346.
        Me.清單1_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        ' "#,##0.00" always shows two decimals, so 1234.5 shows as 1,234.50 and 7 shows as 7.00.
        Me.清單1_dgv.Columns(11).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(12).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(16).DefaultCellStyle.Format = "#,##0"
        ' Column 18 is the only one with four decimals, so 31.5 shows as 31.5000 and 0.123456 as
        ' 0.1235.
        Me.清單1_dgv.Columns(18).DefaultCellStyle.Format = "#,##0.0000"

        Me.清單1_dgv.Columns(19).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(20).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(21).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(22).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(26).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(27).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(28).DefaultCellStyle.Format = "#,##0.00"
        ' Column 29 shows whole numbers, like columns 8 and 16. Its neighbours 26–28, 30 and 31
        ' show two decimals.
        Me.清單1_dgv.Columns(29).DefaultCellStyle.Format = "#,##0"
        Me.清單1_dgv.Columns(30).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(31).DefaultCellStyle.Format = "#,##0.00"

        Me.清單1_dgv.Columns(33).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(34).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(35).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(36).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(37).DefaultCellStyle.Format = "#,##0.00"
        Me.清單1_dgv.Columns(38).DefaultCellStyle.Format = "#,##0.00"


        ' Each centred column has both its cell style and its header cell style set, so the header
        ' sits over the values. Columns 0–7, 9, 10, 13–15, 23–25 and 32 keep the default
        ' alignment.
        Me.清單1_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(11).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(16).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.清單1_dgv.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(17).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(18).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(19).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(20).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(21).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(22).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.清單1_dgv.Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(26).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(27).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(27).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(28).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(28).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(29).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.清單1_dgv.Columns(30).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(30).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(31).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(31).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.清單1_dgv.Columns(33).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(33).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(34).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(34).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(35).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(35).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(36).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(36).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(37).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(37).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.清單1_dgv.Columns(38).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(38).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(39).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(39).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(40).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(40).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(41).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.清單1_dgv.Columns(41).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' MistyRose tints columns 11, 16–19, 21, 26, 27 and 29. None of them is in the read-only
        ' list at the top of this method, so the tint falls only on columns this method leaves
        ' unlocked.
        Me.清單1_dgv.Columns(11).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(16).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(17).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(18).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(19).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(21).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(26).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(27).DefaultCellStyle.BackColor = Color.MistyRose
        Me.清單1_dgv.Columns(29).DefaultCellStyle.BackColor = Color.MistyRose

        ' Blue text goes on columns 0–10, and each of them was set read-only above.
        Me.清單1_dgv.Columns(0).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(1).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(2).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(3).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(4).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(5).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(6).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(7).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(8).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(9).DefaultCellStyle.ForeColor = Color.Blue
        Me.清單1_dgv.Columns(10).DefaultCellStyle.ForeColor = Color.Blue

        ' Red text goes on columns 12, 20, 22, 28, 30, 31 and 33–38. Each of these was also set
        ' read-only above. The order of the lines for 33–38 below has no effect, because each line
        ' sets a separate column.
        Me.清單1_dgv.Columns(12).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(20).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(22).DefaultCellStyle.ForeColor = Color.Red

        Me.清單1_dgv.Columns(28).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(30).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(31).DefaultCellStyle.ForeColor = Color.Red


        Me.清單1_dgv.Columns(33).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(36).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(34).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(37).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(35).DefaultCellStyle.ForeColor = Color.Red
        Me.清單1_dgv.Columns(38).DefaultCellStyle.ForeColor = Color.Red


        ' Each branch needs exactly one of BB(0), BB(1) and BB(2) to be True and BB(3) to be
        ' False. Any other mix matches nothing: all four False, two of them True, or BB(3) True.
        ' In that case no visibility in this block changes. All four comparisons are always
        ' evaluated, because the code uses And rather than AndAlso.
        If BB(0) = True And BB(1) = False And BB(2) = False And BB(3) = False Then
            ' First view: shows 13, 14, 16–22 and 25. No branch touches columns 0–12, so they look
            ' the same in every view.
            Me.清單1_dgv.Columns(17).Visible = True
            Me.清單1_dgv.Columns(18).Visible = True
            Me.清單1_dgv.Columns(19).Visible = True
            Me.清單1_dgv.Columns(20).Visible = True
            Me.清單1_dgv.Columns(21).Visible = True
            Me.清單1_dgv.Columns(22).Visible = True

            ' Column 25 is visible only in this first view. The other two branches hide it.
            Me.清單1_dgv.Columns(25).Visible = True


            Me.清單1_dgv.Columns(13).Visible = True '成本日期
            Me.清單1_dgv.Columns(14).Visible = True '供應商
            Me.清單1_dgv.Columns(16).Visible = True '報關數量

            ' Hides every column from 26 to 41, including 39–41, which the second view shows in
            ' part and the third view shows in full.
            Me.清單1_dgv.Columns(26).Visible = False
            Me.清單1_dgv.Columns(27).Visible = False
            Me.清單1_dgv.Columns(28).Visible = False
            Me.清單1_dgv.Columns(29).Visible = False
            Me.清單1_dgv.Columns(30).Visible = False
            Me.清單1_dgv.Columns(31).Visible = False
            Me.清單1_dgv.Columns(32).Visible = False

            Me.清單1_dgv.Columns(33).Visible = False
            Me.清單1_dgv.Columns(34).Visible = False
            Me.清單1_dgv.Columns(35).Visible = False
            Me.清單1_dgv.Columns(36).Visible = False
            Me.清單1_dgv.Columns(37).Visible = False
            Me.清單1_dgv.Columns(38).Visible = False
            Me.清單1_dgv.Columns(39).Visible = False
            Me.清單1_dgv.Columns(40).Visible = False
            Me.清單1_dgv.Columns(41).Visible = False


        ElseIf BB(0) = False And BB(1) = True And BB(2) = False And BB(3) = False Then
            ' Second view: hides the first view's group (13, 14, 16–22, 25) and shows 26–32 plus
            ' 39.
            Me.清單1_dgv.Columns(17).Visible = False
            Me.清單1_dgv.Columns(18).Visible = False
            Me.清單1_dgv.Columns(19).Visible = False
            Me.清單1_dgv.Columns(20).Visible = False
            Me.清單1_dgv.Columns(21).Visible = False
            Me.清單1_dgv.Columns(22).Visible = False

            Me.清單1_dgv.Columns(25).Visible = False
            Me.清單1_dgv.Columns(13).Visible = False '成本日期
            Me.清單1_dgv.Columns(14).Visible = False '供應商
            Me.清單1_dgv.Columns(16).Visible = False '報關數量

            Me.清單1_dgv.Columns(26).Visible = True
            Me.清單1_dgv.Columns(27).Visible = True
            Me.清單1_dgv.Columns(28).Visible = True
            Me.清單1_dgv.Columns(29).Visible = True
            Me.清單1_dgv.Columns(30).Visible = True
            Me.清單1_dgv.Columns(31).Visible = True
            ' Column 32, at width 263, is shown only in this second view.
            Me.清單1_dgv.Columns(32).Visible = True
            ' Column 39 is the only one of 39–41 shown in this view. The third view shows all
            ' three.
            Me.清單1_dgv.Columns(39).Visible = True '交貨日期
            Me.清單1_dgv.Columns(34).Visible = False
            Me.清單1_dgv.Columns(35).Visible = False
            Me.清單1_dgv.Columns(36).Visible = False
            Me.清單1_dgv.Columns(37).Visible = False
            Me.清單1_dgv.Columns(38).Visible = False

            ' Column 33 is hidden separately from 34–38 but gets the same result, so 33–38 are all
            ' hidden in this view.
            Me.清單1_dgv.Columns(33).Visible = False
            Me.清單1_dgv.Columns(40).Visible = False
            Me.清單1_dgv.Columns(41).Visible = False
        ElseIf BB(0) = False And BB(1) = False And BB(2) = True And BB(3) = False Then
            ' Third view: hides both the first view's group and the second view's group 26–32.
            Me.清單1_dgv.Columns(17).Visible = False
            Me.清單1_dgv.Columns(18).Visible = False
            Me.清單1_dgv.Columns(19).Visible = False
            Me.清單1_dgv.Columns(20).Visible = False
            Me.清單1_dgv.Columns(21).Visible = False
            Me.清單1_dgv.Columns(22).Visible = False

            Me.清單1_dgv.Columns(25).Visible = False

            Me.清單1_dgv.Columns(13).Visible = False '成本日期
            Me.清單1_dgv.Columns(14).Visible = False '供應商
            Me.清單1_dgv.Columns(16).Visible = False '報關數量

            Me.清單1_dgv.Columns(26).Visible = False
            Me.清單1_dgv.Columns(27).Visible = False
            Me.清單1_dgv.Columns(28).Visible = False
            Me.清單1_dgv.Columns(29).Visible = False
            Me.清單1_dgv.Columns(30).Visible = False
            Me.清單1_dgv.Columns(31).Visible = False
            Me.清單1_dgv.Columns(32).Visible = False

            ' Shows the red, two-decimal, read-only columns 33–38, which no other view displays.
            Me.清單1_dgv.Columns(33).Visible = True
            Me.清單1_dgv.Columns(34).Visible = True
            Me.清單1_dgv.Columns(35).Visible = True
            Me.清單1_dgv.Columns(36).Visible = True
            Me.清單1_dgv.Columns(37).Visible = True
            Me.清單1_dgv.Columns(38).Visible = True

            ' Columns 39–41 are all visible only in this third view.
            Me.清單1_dgv.Columns(39).Visible = True
            Me.清單1_dgv.Columns(40).Visible = True
            Me.清單1_dgv.Columns(41).Visible = True
        End If


        ' With EditOnEnter, a cell enters edit mode as soon as it becomes current. Any unlocked
        ' column, such as the MistyRose ones, opens for typing on a single click, without a double
        ' click or F2.
        Me.清單1_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        ' This loop runs after the layout and finds its two columns by name, not by position, so
        ' 年份 and 交期開始 must exist under those names. With no rows the loop body never runs.
        ' Rows.Count includes the new-row line when the grid allows adding rows. Every counted row
        ' needs a 交期開始 value that is not Nothing, because ToString is called on it directly.
        ' Strings.Left keeps at most four characters: text starting with four digits yields those
        ' digits, shorter text is copied whole, and a DBNull value gives an empty 年份.
        For i = 0 To 清單1_dgv.Rows.Count - 1
            清單1_dgv.Item("年份", i).Value = Strings.Left(清單1_dgv.Item("交期開始", i).Value.ToString, 4)
        Next

    End Sub

End Class
