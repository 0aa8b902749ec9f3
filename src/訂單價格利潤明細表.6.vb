' Sets up the order price and profit detail form's grids: it fixes the look and editability of the
' 清單2_dgv columns and sets the fill weight of the first column of 未完成流水號清單_dgv. Set_grid3 works
' only by column position, so it depends on 清單2_dgv already being bound with its columns in a
' fixed order before it is called. It then chooses which group of columns to show from the flags
' BB(0) to BB(3). Last, it fills the 年份 column of each row from the 交期開始 column, so it should run
' after the rows are loaded. Set_grid1 only changes one sizing weight.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal

Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Formats 清單2_dgv in stages: read-only flags, widths, number formats, centring, background and
    ''' text colours, a flag-driven visibility group, edit mode, and then the 年份 values. Every
    ''' column is addressed by index up to 41, so the grid must hold at least 42 columns or an index
    ''' exception is thrown. Inserting or reordering a column in the data source shifts every
    ''' setting below onto the wrong column. Columns left out of the ReadOnly list stay editable.
    ''' These include 11, 16 to 19, 21, 23 to 27, 29 and 32. Every MistyRose column is one of these,
    ''' so the pink shading marks cells the user can type into. Columns 15, 21 and 22 are hidden
    ''' before the branches, and no branch shows them again.
    ''' </summary>
    Private Sub Set_grid3() '20600829



        清單2_dgv.Columns(0).ReadOnly = True
        清單2_dgv.Columns(1).ReadOnly = True
        清單2_dgv.Columns(2).ReadOnly = True
        清單2_dgv.Columns(3).ReadOnly = True
        清單2_dgv.Columns(4).ReadOnly = True
        清單2_dgv.Columns(5).ReadOnly = True
        清單2_dgv.Columns(6).ReadOnly = True
        清單2_dgv.Columns(7).ReadOnly = True
        清單2_dgv.Columns(8).ReadOnly = True
        清單2_dgv.Columns(9).ReadOnly = True
        清單2_dgv.Columns(10).ReadOnly = True
        清單2_dgv.Columns(12).ReadOnly = True
        清單2_dgv.Columns(13).ReadOnly = True
        清單2_dgv.Columns(14).ReadOnly = True

        清單2_dgv.Columns(20).ReadOnly = True
        清單2_dgv.Columns(22).ReadOnly = True
        清單2_dgv.Columns(28).ReadOnly = True

        清單2_dgv.Columns(30).ReadOnly = True
        清單2_dgv.Columns(31).ReadOnly = True
        清單2_dgv.Columns(33).ReadOnly = True
        清單2_dgv.Columns(34).ReadOnly = True
        清單2_dgv.Columns(35).ReadOnly = True
        清單2_dgv.Columns(36).ReadOnly = True
        清單2_dgv.Columns(37).ReadOnly = True
        清單2_dgv.Columns(38).ReadOnly = True
        清單2_dgv.Columns(39).ReadOnly = True
        清單2_dgv.Columns(40).ReadOnly = True

        清單2_dgv.Columns(0).Width = 90
        清單2_dgv.Columns(1).Width = 100
        清單2_dgv.Columns(2).Width = 115
        清單2_dgv.Columns(3).Width = 80
        清單2_dgv.Columns(4).Width = 90
        清單2_dgv.Columns(5).Width = 90
        清單2_dgv.Columns(6).Width = 100
        清單2_dgv.Columns(7).Width = 50
        清單2_dgv.Columns(8).Width = 60
        清單2_dgv.Columns(9).Width = 70
        清單2_dgv.Columns(10).Width = 70
        清單2_dgv.Columns(11).Width = 60
        清單2_dgv.Columns(12).Width = 80

        清單2_dgv.Columns(13).Width = 100

        清單2_dgv.Columns(14).Width = 80

        清單2_dgv.Columns(15).Visible = False


        清單2_dgv.Columns(16).Width = 60
        清單2_dgv.Columns(17).Width = 60
        清單2_dgv.Columns(18).Width = 65
        清單2_dgv.Columns(19).Width = 60

        清單2_dgv.Columns(20).Width = 70
        清單2_dgv.Columns(21).Visible = False
        清單2_dgv.Columns(22).Visible = False

        清單2_dgv.Columns(23).Width = 80

        清單2_dgv.Columns(24).Width = 70

        清單2_dgv.Columns(25).Width = 133
        清單2_dgv.Columns(26).Width = 60
        清單2_dgv.Columns(27).Width = 60
        清單2_dgv.Columns(28).Width = 80
        清單2_dgv.Columns(29).Width = 100
        清單2_dgv.Columns(30).Width = 80
        清單2_dgv.Columns(31).Width = 80
        清單2_dgv.Columns(31).Width = 100
        清單2_dgv.Columns(32).Width = 263
        清單2_dgv.Columns(39).Width = 70

        清單2_dgv.Columns(40).Width = 85
        清單2_dgv.Columns(41).Width = 57

        清單2_dgv.Columns(8).DefaultCellStyle.Format = "#,##0"
        清單2_dgv.Columns(11).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(12).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(16).DefaultCellStyle.Format = "#,##0"

        清單2_dgv.Columns(18).DefaultCellStyle.Format = "#,##0.0000"
        清單2_dgv.Columns(19).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(20).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(21).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(22).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(26).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(27).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(28).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(29).DefaultCellStyle.Format = "#,##0"
        清單2_dgv.Columns(30).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(31).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(33).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(34).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(35).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(36).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(37).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(38).DefaultCellStyle.Format = "#,##0.00"
        清單2_dgv.Columns(23).DefaultCellStyle.Format = "#,##0.00"

        清單2_dgv.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(8).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(11).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(12).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(16).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(17).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(18).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(19).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(20).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(21).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(22).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(26).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(27).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(27).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(28).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(28).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(29).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(29).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(30).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(30).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(31).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(31).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(23).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(33).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(33).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(34).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(34).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(35).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(35).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(36).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(36).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(37).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(37).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(38).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(38).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(39).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(39).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(40).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(40).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(41).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        清單2_dgv.Columns(41).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        清單2_dgv.Columns(11).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(16).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(17).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(18).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(19).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(21).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(26).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(27).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(29).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(23).DefaultCellStyle.BackColor = Color.MistyRose
        清單2_dgv.Columns(24).DefaultCellStyle.BackColor = Color.MistyRose


        清單2_dgv.Columns(0).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(1).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(2).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(3).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(4).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(5).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(6).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(7).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(8).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(9).DefaultCellStyle.ForeColor = Color.Green
        清單2_dgv.Columns(10).DefaultCellStyle.ForeColor = Color.Green

        清單2_dgv.Columns(12).DefaultCellStyle.ForeColor = Color.Red


        清單2_dgv.Columns(20).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(22).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(28).DefaultCellStyle.ForeColor = Color.Red

        清單2_dgv.Columns(30).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(31).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(33).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(36).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(34).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(37).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(35).DefaultCellStyle.ForeColor = Color.Red
        清單2_dgv.Columns(38).DefaultCellStyle.ForeColor = Color.Red

        ' Exactly one of BB(0), BB(1) and BB(2) must be True, and BB(3) must be False, for a
        ' branch to run. For example, BB = True, False, False, False shows columns 13, 14, 16 to
        ' 20 and 23 to 25, and hides 26 to 41. If two flags are True, or BB(3) is True, or none is
        ' set, no branch matches. The columns then keep whatever visibility they had from the
        ' steps above or from an earlier call. Because VB's And does not short-circuit, the first
        ' condition alone reads all four elements, so BB needs at least four entries. The second
        ' branch shows 26 to 32 and 39. The third shows 33 to 41. Neither touches columns 15, 21
        ' or 22.
        If BB(0) And Not BB(1) And Not BB(2) And Not BB(3) Then
            清單2_dgv.Columns(17).Visible = True
            清單2_dgv.Columns(18).Visible = True
            清單2_dgv.Columns(19).Visible = True
            清單2_dgv.Columns(20).Visible = True
            清單2_dgv.Columns(23).Visible = True
            清單2_dgv.Columns(24).Visible = True
            清單2_dgv.Columns(25).Visible = True

            清單2_dgv.Columns(13).Visible = True
            清單2_dgv.Columns(14).Visible = True


            清單2_dgv.Columns(16).Visible = True

            清單2_dgv.Columns(26).Visible = False
            清單2_dgv.Columns(27).Visible = False
            清單2_dgv.Columns(28).Visible = False
            清單2_dgv.Columns(29).Visible = False
            清單2_dgv.Columns(30).Visible = False
            清單2_dgv.Columns(31).Visible = False
            清單2_dgv.Columns(32).Visible = False

            清單2_dgv.Columns(33).Visible = False
            清單2_dgv.Columns(34).Visible = False
            清單2_dgv.Columns(35).Visible = False
            清單2_dgv.Columns(36).Visible = False
            清單2_dgv.Columns(37).Visible = False
            清單2_dgv.Columns(38).Visible = False
            清單2_dgv.Columns(39).Visible = False
            清單2_dgv.Columns(40).Visible = False
            清單2_dgv.Columns(41).Visible = False

        ElseIf Not BB(0) And BB(1) And Not BB(2) And Not BB(3) Then
            清單2_dgv.Columns(17).Visible = False
            清單2_dgv.Columns(18).Visible = False
            清單2_dgv.Columns(19).Visible = False
            清單2_dgv.Columns(20).Visible = False
            清單2_dgv.Columns(23).Visible = False
            清單2_dgv.Columns(24).Visible = False
            清單2_dgv.Columns(25).Visible = False

            清單2_dgv.Columns(13).Visible = False
            清單2_dgv.Columns(14).Visible = False


            清單2_dgv.Columns(16).Visible = False

            清單2_dgv.Columns(26).Visible = True
            清單2_dgv.Columns(27).Visible = True
            清單2_dgv.Columns(28).Visible = True
            清單2_dgv.Columns(29).Visible = True
            清單2_dgv.Columns(30).Visible = True
            清單2_dgv.Columns(31).Visible = True
            清單2_dgv.Columns(32).Visible = True
            清單2_dgv.Columns(39).Visible = True

            清單2_dgv.Columns(34).Visible = False
            清單2_dgv.Columns(35).Visible = False
            清單2_dgv.Columns(36).Visible = False
            清單2_dgv.Columns(37).Visible = False
            清單2_dgv.Columns(38).Visible = False

            清單2_dgv.Columns(33).Visible = False
            清單2_dgv.Columns(40).Visible = False
            清單2_dgv.Columns(41).Visible = False

        ElseIf Not BB(0) And Not BB(1) And BB(2) And Not BB(3) Then
            清單2_dgv.Columns(17).Visible = False
            清單2_dgv.Columns(18).Visible = False
            清單2_dgv.Columns(19).Visible = False
            清單2_dgv.Columns(20).Visible = False
            清單2_dgv.Columns(23).Visible = False
            清單2_dgv.Columns(24).Visible = False
            清單2_dgv.Columns(25).Visible = False

            清單2_dgv.Columns(13).Visible = False
            清單2_dgv.Columns(14).Visible = False


            清單2_dgv.Columns(16).Visible = False

            清單2_dgv.Columns(26).Visible = False
            清單2_dgv.Columns(27).Visible = False
            清單2_dgv.Columns(28).Visible = False
            清單2_dgv.Columns(29).Visible = False
            清單2_dgv.Columns(30).Visible = False
            清單2_dgv.Columns(31).Visible = False
            清單2_dgv.Columns(32).Visible = False

            清單2_dgv.Columns(33).Visible = True
            清單2_dgv.Columns(34).Visible = True
            清單2_dgv.Columns(35).Visible = True
            清單2_dgv.Columns(36).Visible = True
            清單2_dgv.Columns(37).Visible = True
            清單2_dgv.Columns(38).Visible = True
            清單2_dgv.Columns(39).Visible = True
            清單2_dgv.Columns(40).Visible = True
            清單2_dgv.Columns(41).Visible = True
        End If

        清單2_dgv.EditMode = DataGridViewEditMode.EditOnEnter


        ' EditOnEnter, set just above, puts a cell into edit mode as soon as it gets focus, but
        ' only the non-read-only columns accept input. The loop then writes the first four
        ' characters of 交期開始 into 年份 for each row. For example, a value whose text is "20230115"
        ' gives "2023". Left returns the whole string when it has fewer than four characters. The
        ' result depends on how the cell value turns into text, so a date value follows the
        ' current culture's format. A cell holding Nothing throws on ToString. A DBNull cell gives
        ' an empty 年份. With no rows, the upper bound is -1 and the loop body never runs. Both
        ' column names must exist in the grid.
        For a As Integer = 0 To 清單2_dgv.Rows.Count - 1
            清單2_dgv.Item("年份", a).Value = Microsoft.VisualBasic.Left(清單2_dgv.Item("交期開始", a).Value.ToString, 4)

        Next

    End Sub

    ''' <summary>
    ''' Sets the FillWeight of the first column of 未完成流水號清單_dgv to 100. The weight is relative to
    ''' the other columns' weights, and it only affects width when that column's AutoSizeMode
    ''' resolves to Fill. Column 0 must exist when this runs, or an index exception is thrown.
    ''' </summary>
    Private Sub Set_grid1()
        未完成流水號清單_dgv.Columns(0).FillWeight = 100

    End Sub

End Class
