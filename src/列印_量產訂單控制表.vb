' Exports order-control records to an Excel workbook, one formatted worksheet per order group,
' showing only the columns the user ticks. Button11 starts Excel and calls the 列印 routines in
' reverse sheet order. Each 列印 routine adds a sheet, writes its title, sets one OPEXC flag and
' calls Set_循環列印. Set_循環列印 writes the ticked headers in row 3, calls Set_訂單清單 to query rows into
' the hidden grid, copies them from row 4 down, then hands off to BB for number formats, title
' row, borders, filter and frozen panes. Class fields carry state between these calls: the OPEXC
' filter flags, the column numbers of formatted fields, and the current Excel application,
' workbook and sheet.
Imports System.Data.SqlClient
Public Class 列印_量產訂單控制表
    ''' <summary>
    ''' Reused across every sheet of one export; Set_訂單清單 clears it before each fill, so only the
    ''' latest query's rows are bound to the grid.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Six filter flags, indexes 0 to 5; each 列印 routine sets exactly one to True, and Set_訂單清單
    ''' builds its WHERE clause from the first True flag it finds.
    ''' </summary>
    Dim OPEXC(5) As Boolean
    ''' <summary>
    ''' Q is the column of the last header written, so it marks the right edge of the sheet's used
    ''' block; it is reassigned for each checked box in order, ending at the highest column. Like
    ''' the other integers here it stays 0 until a header sets it, and BB treats 0 as unset.
    ''' </summary>
    Dim P, R, A, Q, G, H, J As Integer
    ''' <summary>
    ''' Column letters that BB builds from the integers above, most of them then extended into range
    ''' addresses such as D3:D10000.
    ''' </summary>
    Dim 位置1, 位置2, 位置3, 位置4, 位置5, 位置6, 位置7 As String
    ''' <summary>
    ''' The Excel objects are shared by Button11, the 列印 routines, Set_循環列印 and BB; xlSheet is
    ''' replaced by each 列印 routine, so it points at the sheet being filled.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Column aliases here become the DataTable column names and hence the grid column names, which
    ''' Set_循環列印 looks up by string (for example GOODBOX is read as 型體名稱); renaming an alias without
    ''' changing that lookup breaks the export. The trailing space lets the union text and WHERE
    ''' clause be appended directly.
    ''' </summary>
    ReadOnly SQL字串1 As String = "SELECT  訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 工廠回復交期 AS 工廠交期, 客戶交期 AS 交期開始, 
                                      客戶交期1 AS 交期結束, 單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC AS 訂單屬性, 明細建檔, 材質, 東莞業務備註, LEATHER AS 手剪全套, LEA_Note AS 斬刀全套, 
                                      面料, 副料, 中底, 鞋墊, 大底, 跟, 包裝確認時間 AS 包裝, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 工廠進度表備註1 AS 驗貨結果, 工廠進度表備註2 AS 工廠備註, 
                                      資料流水號, 實際離廠日, 出貨數量, CXL, CXLTime, 驗貨報告圖片,
                                      CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 貼標時間, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, 
                                      Special_Packaging, Remarks, 出貨地, 楦頭號, 長期試穿, 七號模具, 國標測試, 客戶包裝確認
                              FROM 訂單控制表 "

    ''' <summary>
    ''' Newest order serial first, then 型體號碼, APMA確認 and TVW, so rows of one style stay grouped
    ''' within each serial.
    ''' </summary>
    ReadOnly SQL字串2 As String = " ORDER BY 訂單流水號 DESC, 型體號碼, APMA確認, TVW"


    ''' <summary>
    ''' Runs one query for the group chosen by OPEXC and binds the result to the hidden
    ''' DataGridView1, which Set_循環列印 then reads row by row. The grid is detached and the DataSet
    ''' cleared first, so a later sheet's query does not append to or mix with the previous sheet's
    ''' rows.
    ''' </summary>
    Private Sub Set_訂單清單()
        DataGridView1.DataSource = Nothing
        ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        ' Without the blank new-row placeholder, Rows.Count equals the number of fetched records,
        ' so the copy loop in Set_循環列印 reads no empty trailing row.
        DataGridView1.AllowUserToAddRows = False
        ' ConnOpen runs before the Try, so the Finally that closes conn covers only the query and
        ' fill steps.
        ConnOpen()
        Try
        ' Each branch joins the same column list and sort with one filter: open orders (ordered
        ' minus shipped not zero), shipped orders (difference zero) or cancelled orders (CXL = 1),
        ' each for one CFMSPEC value. A NULL CXL counts as not cancelled; if either quantity is
        ' NULL the difference is NULL and the row fails both the open and the shipped tests. LIKE
        ' without wildcards matches the literal text.
        If OPEXC(0) Then
            SQL1 = SQL字串1 & gUnion_SQL_查詢字串 & " WHERE ((CXL = 0) OR (CXL IS NULL)) AND (訂單數量 - 出貨數量 <> 0) AND (CFMSPEC LIKE 'LANDED BRANDED')" & SQL字串2
        ElseIf OPEXC(1) Then
            SQL1 = SQL字串1 & gUnion_SQL_查詢字串 & "WHERE ((CXL = 0) OR (CXL IS NULL)) AND (訂單數量 - 出貨數量 <> 0)  AND (CFMSPEC LIKE 'FIRST COST')" & SQL字串2
        ElseIf OPEXC(2) Then
            SQL1 = SQL字串1 & gUnion_SQL_查詢字串 & " WHERE ((CXL = 0) OR (CXL IS NULL)) AND (訂單數量 - 出貨數量 = 0) AND (CFMSPEC LIKE 'LANDED BRANDED')" & SQL字串2
        ElseIf OPEXC(3) Then
            SQL1 = SQL字串1 & gUnion_SQL_查詢字串 & " WHERE ((CXL = 0) OR (CXL IS NULL)) AND (訂單數量 - 出貨數量 = 0) AND (CFMSPEC LIKE 'FIRST COST')" & SQL字串2
        ElseIf OPEXC(4) Then
            SQL1 = SQL字串1 & gUnion_SQL_查詢字串 & " WHERE (CXL = 1) AND (CFMSPEC LIKE 'LANDED BRANDED')" & SQL字串2
        ElseIf OPEXC(5) Then
            SQL1 = SQL字串1 & gUnion_SQL_查詢字串 & " WHERE (CXL = 1) AND (CFMSPEC LIKE 'FIRST COST')" & SQL字串2
        End If
        ' SQL1 must hold the finished query before this call and before da.Fill below, which runs
        ' da's select command.
        CmdSet_For_DGV()
        ' 900 seconds, so a large history query can run up to fifteen minutes before the command
        ' times out.
        da.SelectCommand.CommandTimeout = 900
        ' Fill loads into the DataSet's default table, which Clear left empty, so Tables(0) holds
        ' only this query's rows.
        da.Fill(ds)
        ' Binding generates the grid columns from the table, so their names are the SQL aliases.
        DataGridView1.DataSource = ds.Tables(0)
        Finally
            ' Runs even when the fill throws; the exception then propagates to Set_循環列印 and
            ' Button11, neither of which catches it.
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Lays out one sheet: headers in row 3, data from row 4, both starting at column B (2), then
    ''' BB formats the result. The two passes test the checkboxes in the same order and advance c
    ''' the same way, which keeps each value under its header; adding a field to one pass only would
    ''' shift every later column. Example: with only CheckBox1, CheckBox4 and CheckBox8 ticked,
    ''' headers go to B, C and D, P = 4 and Q = 4, and each record fills B, C and D of its row.
    ''' </summary>
    Private Sub Set_循環列印()
        Dim c As Integer
        ' Column A is left empty; BB later narrows it to width 1.
        c = 2
        If CheckBox1.Checked Then
            xlSheet.Cells(3, c) = "dradeno PO#"
            Q = c
            c = c + 1
        End If
        If CheckBox2.Checked Then
            xlSheet.Cells(3, c) = "SEASON"
            Q = c
            c = c + 1
        End If
        If CheckBox3.Checked Then
            xlSheet.Cells(3, c) = "CUST PO#"
            Q = c
            c = c + 1
        End If
        If CheckBox4.Checked Then
            xlSheet.Cells(3, c) = "STYLE#"
            Q = c
            c = c + 1
        End If
        If CheckBox5.Checked Then
            xlSheet.Cells(3, c) = "STYLE NAME"
            Q = c
            c = c + 1
        End If
        If CheckBox6.Checked Then
            xlSheet.Cells(3, c) = "COLOR"
            Q = c
            c = c + 1
        End If
        If CheckBox7.Checked Then
            ' The DM column is filled from 楦型, the alias of TVW.
            xlSheet.Cells(3, c) = "DM"
            Q = c
            c = c + 1
        End If
        If CheckBox8.Checked Then
            ' PRS holds 訂單數量, the ordered quantity, which BB formats as a whole number with
            ' thousand separators.
            xlSheet.Cells(3, c) = "PRS"
            ' P, G, H, J, R and A keep the columns of these fields for the formats below. They are
            ' set with the headers, so a sheet with no rows still records its own columns.
            P = c
            Q = c
            c = c + 1
        End If
        If CheckBox9.Checked Then
            ' FTY X/F, CUST START XF and CUST CXL XF carry 工廠交期, 交期開始 and 交期結束; their columns G, H
            ' and J get a date format in BB.
            xlSheet.Cells(3, c) = "FTY X/F"
            G = c
            Q = c
            c = c + 1
        End If
        If CheckBox10.Checked Then
            xlSheet.Cells(3, c) = "CUST START XF"
            H = c
            Q = c
            c = c + 1
        End If
        If CheckBox11.Checked Then
            xlSheet.Cells(3, c) = "CUST CXL XF"
            J = c
            Q = c
            c = c + 1
        End If
        If CheckBox12.Checked Then
            ' R and A drive the two-decimal format that BB applies to 單價 and 總金額.
            xlSheet.Cells(3, c) = "PRICE"
            R = c
            Q = c
            c = c + 1
        End If
        If CheckBox13.Checked Then
            xlSheet.Cells(3, c) = "AMOUNT"
            A = c
            Q = c
            c = c + 1
        End If
        If CheckBox14.Checked Then
            xlSheet.Cells(3, c) = "REMARK"
            Q = c
            c = c + 1
        End If
        If CheckBox15.Checked Then
            xlSheet.Cells(3, c) = "FTY"
            Q = c
            c = c + 1
        End If
        If CheckBox16.Checked Then
            xlSheet.Cells(3, c) = "DIV"
            Q = c
            c = c + 1
        End If
        If CheckBox17.Checked Then
            xlSheet.Cells(3, c) = "BUYER"
            Q = c
            c = c + 1
        End If
        If CheckBox18.Checked Then
            xlSheet.Cells(3, c) = "材質"
            Q = c
            c = c + 1
        End If
        If CheckBox19.Checked Then
            xlSheet.Cells(3, c) = "東莞業務備註"
            Q = c
            c = c + 1
        End If
        If CheckBox20.Checked Then
            ' These two headers head the aliased fields 手剪全套 and 斬刀全套 in the data pass.
            xlSheet.Cells(3, c) = "Pattern trial full size"
            Q = c
            c = c + 1
        End If
        If CheckBox21.Checked Then
            xlSheet.Cells(3, c) = "Cutting dies full size"
            Q = c
            c = c + 1
        End If
        If CheckBox22.Checked Then
            xlSheet.Cells(3, c) = "面料"
            Q = c
            c = c + 1
        End If
        If CheckBox23.Checked Then
            xlSheet.Cells(3, c) = "副料"
            Q = c
            c = c + 1
        End If
        If CheckBox24.Checked Then
            xlSheet.Cells(3, c) = "中底"
            Q = c
            c = c + 1
        End If
        If CheckBox25.Checked Then
            xlSheet.Cells(3, c) = "鞋墊"
            Q = c
            c = c + 1
        End If
        If CheckBox26.Checked Then
            xlSheet.Cells(3, c) = "大底"
            Q = c
            c = c + 1
        End If
        If CheckBox27.Checked Then
            xlSheet.Cells(3, c) = "跟"
            Q = c
            c = c + 1
        End If
        If CheckBox28.Checked Then
            xlSheet.Cells(3, c) = "包裝"
            Q = c
            c = c + 1
        End If
        If CheckBox29.Checked Then
            ' The English stage headers from cutting to result head 裁斷時間, 針車時間, 成型時間, 驗貨時間 and
            ' 驗貨結果 in the data pass.
            xlSheet.Cells(3, c) = "cutting"
            Q = c
            c = c + 1
        End If
        If CheckBox30.Checked Then
            xlSheet.Cells(3, c) = "stitching"
            Q = c
            c = c + 1
        End If
        If CheckBox31.Checked Then
            xlSheet.Cells(3, c) = "lasting"
            Q = c
            c = c + 1
        End If
        If CheckBox32.Checked Then
            xlSheet.Cells(3, c) = "inspection"
            Q = c
            c = c + 1
        End If
        If CheckBox33.Checked Then
            xlSheet.Cells(3, c) = "result"
            Q = c
            c = c + 1
        End If
        If CheckBox34.Checked Then
            xlSheet.Cells(3, c) = "工廠備註"
            Q = c
            c = c + 1
        End If
        If CheckBox35.Checked Then
            xlSheet.Cells(3, c) = "資料流水號"
            Q = c
            c = c + 1
        End If
        If CheckBox36.Checked Then
            xlSheet.Cells(3, c) = "實際離廠日"
            Q = c
            c = c + 1
        End If
        If CheckBox37.Checked Then
            xlSheet.Cells(3, c) = "出貨數量"
            Q = c
            c = c + 1
        End If
        If CheckBox38.Checked Then
            xlSheet.Cells(3, c) = "CXLTime"
            Q = c
            c = c + 1
        End If
        If CheckBox39.Checked Then
            ' With all 39 boxes ticked, this header lands in column 40 (AN), the highest Q can
            ' reach, which stays within the 2 to 47 range BB maps to letters.
            xlSheet.Cells(3, c) = "驗貨報告圖片"
            Q = c
            c = c + 1
        End If

        ' The query runs only after the headers, so headers exist even if the query returns no
        ' rows; OPEXC must already be set by the calling 列印 routine.
        Call Set_訂單清單()
        ' Grid row i goes to sheet row i + 4, so the first record sits directly under header row
        ' 3; with no rows the loop body never runs. Each value is written cell by cell through
        ' COM, so run time grows with rows times ticked columns.
        For i = 0 To DataGridView1.Rows.Count - 1
            ' c restarts at column B for every record so the data columns line up with the header
            ' pass above.
            c = 2
            If CheckBox1.Checked Then
                ' 訂單流水號 is written under the header that reads dradeno PO#.
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("訂單流水號").Value
                c = c + 1
            End If
            If CheckBox2.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("年份季度").Value
                c = c + 1
            End If
            If CheckBox3.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("客戶訂單號").Value
                c = c + 1
            End If
            If CheckBox4.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("型體號碼").Value
                c = c + 1
            End If
            If CheckBox5.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("型體名稱").Value
                c = c + 1
            End If
            If CheckBox6.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("顏色").Value
                c = c + 1
            End If
            If CheckBox7.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("楦型").Value
                c = c + 1
            End If
            If CheckBox8.Checked Then
                ' Cell names are the aliases from SQL字串1; a name missing from the result makes
                ' this lookup throw.
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("訂單數量").Value
                c = c + 1
            End If
            If CheckBox9.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("工廠交期").Value
                c = c + 1
            End If
            If CheckBox10.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("交期開始").Value
                c = c + 1
            End If
            If CheckBox11.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("交期結束").Value
                c = c + 1
            End If
            If CheckBox12.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("單價").Value
                c = c + 1
            End If
            If CheckBox13.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("總金額").Value
                c = c + 1
            End If
            If CheckBox14.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("備註").Value
                c = c + 1
            End If
            If CheckBox15.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("生產工廠").Value
                c = c + 1
            End If
            If CheckBox16.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("訂單種類").Value
                c = c + 1
            End If
            If CheckBox17.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("BUYER").Value
                c = c + 1
            End If
            If CheckBox18.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("材質").Value
                c = c + 1
            End If
            If CheckBox19.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("東莞業務備註").Value
                c = c + 1
            End If
            If CheckBox20.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("手剪全套").Value
                c = c + 1
            End If
            If CheckBox21.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("斬刀全套").Value
                c = c + 1
            End If
            If CheckBox22.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("面料").Value
                c = c + 1
            End If
            If CheckBox23.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("副料").Value
                c = c + 1
            End If
            If CheckBox24.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("中底").Value
                c = c + 1
            End If
            If CheckBox25.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("鞋墊").Value
                c = c + 1
            End If
            If CheckBox26.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("大底").Value
                c = c + 1
            End If
            If CheckBox27.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("跟").Value
                c = c + 1
            End If
            If CheckBox28.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("包裝").Value
                c = c + 1
            End If
            If CheckBox29.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("裁斷時間").Value
                c = c + 1
            End If
            If CheckBox30.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("針車時間").Value
                c = c + 1
            End If
            If CheckBox31.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("成型時間").Value
                c = c + 1
            End If
            If CheckBox32.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("驗貨時間").Value
                c = c + 1
            End If
            If CheckBox33.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("驗貨結果").Value
                c = c + 1
            End If
            If CheckBox34.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("工廠備註").Value
                c = c + 1
            End If
            If CheckBox35.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("資料流水號").Value
                c = c + 1
            End If
            If CheckBox36.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("實際離廠日").Value
                c = c + 1
            End If
            If CheckBox37.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("出貨數量").Value
                c = c + 1
            End If
            If CheckBox38.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("CXLTime").Value
                c = c + 1
            End If
            If CheckBox39.Checked Then
                xlSheet.Cells(i + 4, c) = DataGridView1.Rows(i).Cells("驗貨報告圖片").Value
                c = c + 1
            End If
            With xlApp.Selection
                .Font.Bold = True
            End With
        Next

        ' BB receives this sheet explicitly but formats through the application's Selection, so
        ' xlSheet must be the active sheet, which the calling 列印 routine ensured.
        Call BB(xlApp, xlSheet)

    End Sub
    ''' <summary>
    ''' Prepares the form: the grid stays hidden because it only carries query results to the
    ''' export, and CheckBox40 (open orders) is the default mode.
    ''' </summary>
    Private Sub 列印_量產訂單控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        DataGridView1.Visible = False
        CheckBox40.Checked = True
        CheckBox45.Checked = False
        CheckBox46.Checked = False

        ' PRICE and AMOUNT can be ticked only when the logged-in name equals one fixed value; the
        ' export itself tests Checked, not Visible.
        If gUserName = "王大明" Then
            CheckBox12.Visible = True
            CheckBox13.Visible = True
        Else
            CheckBox12.Visible = False
            CheckBox13.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Adds and fills the LANDED BRANDED sheet of open orders. Worksheets.Add with no position
    ''' inserts the new sheet before the active one and activates it. The previous new sheet is
    ''' always active at this point, so the new sheet becomes Sheets(1), which is why renaming
    ''' Sheets(1) names this sheet.
    ''' </summary>
    Private Sub 列印1()
        xlSheet = xlBook.Worksheets.Add
        xlApp.Sheets(1).Name = "LANDED BRANDED"
        xlBook.Activate()
        xlSheet.Activate()
        ' Exactly one flag is True, so Set_訂單清單 picks the LANDED BRANDED open-order filter.
        OPEXC(0) = True
        OPEXC(1) = False
        OPEXC(2) = False
        OPEXC(3) = False
        OPEXC(4) = False
        OPEXC(5) = False
        ' A1 is selected before anything is written, so the sheet starts from a known selection.
        xlSheet.Range("A1").Select()

        ' The title sits in B2, which BB merges across B2:E2.
        xlSheet.Cells(2, 2) = "Production Schedule - LANDED BRANDED"

        Call Set_循環列印()

    End Sub
    ''' <summary>
    ''' Same steps as 列印1 with the FIRST COST open-order filter, OPEXC(1).
    ''' </summary>
    Private Sub 列印2()
        xlSheet = xlBook.Worksheets.Add
        xlApp.Sheets(1).Name = "FIRST COST"
        xlBook.Activate()
        xlSheet.Activate()
        OPEXC(0) = False
        OPEXC(1) = True
        OPEXC(2) = False
        OPEXC(3) = False
        OPEXC(4) = False
        OPEXC(5) = False
        xlSheet.Range("A1").Select()

        xlSheet.Cells(2, 2) = "Production Schedule - FIRST COST"

        Call Set_循環列印()
    End Sub
    ''' <summary>
    ''' Same steps with the LANDED BRANDED shipped filter, OPEXC(2): rows whose ordered and shipped
    ''' quantities are equal.
    ''' </summary>
    Private Sub 列印3()
        xlSheet = xlBook.Worksheets.Add
        xlApp.Sheets(1).Name = "LANDED BRANDED(Shipped)"
        xlBook.Activate()
        xlSheet.Activate()
        OPEXC(0) = False
        OPEXC(1) = False
        OPEXC(2) = True
        OPEXC(3) = False
        OPEXC(4) = False
        OPEXC(5) = False
        xlSheet.Range("A1").Select()

        xlSheet.Cells(2, 2) = "Production Schedule - LANDED BRANDED(Shipped)"

        Call Set_循環列印()

    End Sub
    ''' <summary>
    ''' Same steps with the FIRST COST shipped filter, OPEXC(3).
    ''' </summary>
    Private Sub 列印4()
        xlSheet = xlBook.Worksheets.Add
        xlApp.Sheets(1).Name = "FIRST COST(Shipped)"
        xlBook.Activate()
        xlSheet.Activate()
        OPEXC(0) = False
        OPEXC(1) = False
        OPEXC(2) = False
        OPEXC(3) = True
        OPEXC(4) = False
        OPEXC(5) = False
        xlSheet.Range("A1").Select()

        xlSheet.Cells(2, 2) = "Production Schedule - FIRST COST(Shipped)"

        Call Set_循環列印()

    End Sub
    ''' <summary>
    ''' Same steps with LANDED BRANDED cancelled orders, OPEXC(4), where CXL = 1.
    ''' </summary>
    Private Sub 列印5()
        xlSheet = xlBook.Worksheets.Add
        xlApp.Sheets(1).Name = "LANDED BRANDED(CXL)"
        xlBook.Activate()
        xlSheet.Activate()
        OPEXC(0) = False
        OPEXC(1) = False
        OPEXC(2) = False
        OPEXC(3) = False
        OPEXC(4) = True
        OPEXC(5) = False
        xlSheet.Range("A1").Select()

        xlSheet.Cells(2, 2) = "Production Schedule - LANDED BRANDED(CXL)"

        Call Set_循環列印()

    End Sub
    ''' <summary>
    ''' Same steps with FIRST COST cancelled orders, OPEXC(5).
    ''' </summary>
    Private Sub 列印6()
        xlSheet = xlBook.Worksheets.Add
        xlApp.Sheets(1).Name = "FIRST COST(CXL)"
        xlBook.Activate()
        xlSheet.Activate()
        OPEXC(0) = False
        OPEXC(1) = False
        OPEXC(2) = False
        OPEXC(3) = False
        OPEXC(4) = False
        OPEXC(5) = True
        xlSheet.Range("A1").Select()

        xlSheet.Cells(2, 2) = "Production Schedule - FIRST COST(CXL)"

        Call Set_循環列印()

    End Sub
    ''' <summary>
    ''' Runs the whole export: starts a visible Excel instance, adds a workbook, builds the sheets
    ''' for the chosen mode, then minimizes Excel and closes this form. Excel is not quit, so the
    ''' finished workbook stays open for the user.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        ' CreateObject late-binds a new Excel process; it is held in the typed xlApp field and
        ' used through interop from here on.
        xlApp = CreateObject("Excel.Application")
        xlApp.Visible = True
        xlApp.DisplayAlerts = True
        xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        xlBook = xlApp.Workbooks.Add
        ' The three mode boxes are kept mutually exclusive by their Click handlers, so one branch
        ' runs. Sheets are built from last to first because each new sheet is inserted at the
        ' front: in the third mode, calling 列印6 down to 列印1 leaves the tabs ordered LANDED
        ' BRANDED, FIRST COST, the two Shipped sheets, then the two CXL sheets, ahead of the
        ' sheets the new workbook started with.
        If CheckBox40.Checked = True And CheckBox45.Checked = False And CheckBox46.Checked = False Then

            Call 列印2()
            Call 列印1()

        ElseIf CheckBox40.Checked = False And CheckBox45.Checked = True And CheckBox46.Checked = False Then

            Call 列印4()
            Call 列印3()
            Call 列印2()
            Call 列印1()

        ElseIf CheckBox40.Checked = False And CheckBox45.Checked = False And CheckBox46.Checked = True Then

            Call 列印6()
            Call 列印5()
            Call 列印4()
            Call 列印3()
            Call 列印2()
            Call 列印1()

        End If
        ' xlSheet here is the sheet 列印1 built last, the first tab; an empty string clears any
        ' print area so the whole used range prints.
        xlSheet.PageSetup.PrintArea = ""
        ' Selects all cells of the active sheet, which is that same first tab.
        xlApp.Cells.Select()
        xlApp.Application.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMinimized
        ' The message box is modal, so the form closes only after the user dismisses it.
        MsgBox("列印完成")
        Me.Close()
    End Sub


    Private Shared Function NewMethod(xlBook As Microsoft.Office.Interop.Excel.Workbook) As Microsoft.Office.Interop.Excel.Worksheet
        Return xlBook.Worksheets.Add
    End Function
    ''' <summary>
    ''' Formats the sheet just filled, always by selecting a range and then working on the
    ''' application's Selection, so it acts on the active sheet; the xlSheet parameter shadows the
    ''' field of the same name. Phases: number formats for the quantity, date and money columns;
    ''' title row merges and fonts; column widths, frozen panes and filter; row heights and borders
    ''' on the used block; header fill. Each column guard below ends the whole routine when its
    ''' column is 0, skipping all later layout.
    ''' </summary>
    Private Sub BB(ByVal myExcel As Microsoft.Office.Interop.Excel.Application,
                   ByVal xlSheet As Microsoft.Office.Interop.Excel.Worksheet)

        ' P was set by the header pass whenever CheckBox8 is ticked, so for a sheet built by
        ' Set_循環列印 it is at least 2 here.
        If CheckBox8.Checked Then
            If P = Nothing Then Exit Sub
            ' Maps the column number to its letter for 2 through 47 (B to AU), enough for the 40
            ' columns the header pass can reach. Example: P = 10 gives J and the range J3:J10000.
            If P = 2 Then
                位置1 = "B"
            ElseIf P = 3 Then
                位置1 = "C"
            ElseIf P = 4 Then
                位置1 = "D"
            ElseIf P = 5 Then
                位置1 = "E"
            ElseIf P = 6 Then
                位置1 = "F"
            ElseIf P = 7 Then
                位置1 = "G"
            ElseIf P = 8 Then
                位置1 = "H"
            ElseIf P = 9 Then
                位置1 = "I"
            ElseIf P = 10 Then
                位置1 = "J"
            ElseIf P = 11 Then
                位置1 = "K"
            ElseIf P = 12 Then
                位置1 = "L"
            ElseIf P = 13 Then
                位置1 = "M"
            ElseIf P = 14 Then
                位置1 = "N"
            ElseIf P = 15 Then
                位置1 = "O"
            ElseIf P = 16 Then
                位置1 = "P"
            ElseIf P = 17 Then
                位置1 = "Q"
            ElseIf P = 18 Then
                位置1 = "R"
            ElseIf P = 19 Then
                位置1 = "S"
            ElseIf P = 20 Then
                位置1 = "T"
            ElseIf P = 21 Then
                位置1 = "U"
            ElseIf P = 22 Then
                位置1 = "V"
            ElseIf P = 23 Then
                位置1 = "W"
            ElseIf P = 24 Then
                位置1 = "X"
            ElseIf P = 25 Then
                位置1 = "Y"
            ElseIf P = 26 Then
                位置1 = "Z"
            ElseIf P = 27 Then
                位置1 = "AA"
            ElseIf P = 28 Then
                位置1 = "AB"
            ElseIf P = 29 Then
                位置1 = "AC"
            ElseIf P = 30 Then
                位置1 = "AD"
            ElseIf P = 31 Then
                位置1 = "AE"
            ElseIf P = 32 Then
                位置1 = "AF"
            ElseIf P = 33 Then
                位置1 = "AG"
            ElseIf P = 34 Then
                位置1 = "AH"
            ElseIf P = 35 Then
                位置1 = "AI"
            ElseIf P = 36 Then
                位置1 = "AJ"
            ElseIf P = 37 Then
                位置1 = "AK"
            ElseIf P = 38 Then
                位置1 = "AL"
            ElseIf P = 39 Then
                位置1 = "AM"
            ElseIf P = 40 Then
                位置1 = "AN"
            ElseIf P = 41 Then
                位置1 = "AO"
            ElseIf P = 42 Then
                位置1 = "AP"
            ElseIf P = 43 Then
                位置1 = "AQ"
            ElseIf P = 44 Then
                位置1 = "AR"
            ElseIf P = 45 Then
                位置1 = "AS"
            ElseIf P = 46 Then
                位置1 = "AT"
            ElseIf P = 47 Then
                位置1 = "AU"
            End If
            位置1 = 位置1 & 3 & ":" & 位置1 & 10000
            ' The range starts at the header row and runs to row 10000, so it covers the data
            ' without counting rows; header text is unaffected by a number format.
            xlSheet.Range(位置1).Select()
            ' NumberFormatLocal is read in the user's Excel locale; #,##0 shows whole numbers with
            ' thousand separators, e.g. 12345 as 12,345.
            myExcel.Selection.NumberFormatLocal = "#,##0"
        End If

        ' The same column-to-letter mapping for G, the FTY X/F column, followed by a date format
        ' on its range.
        If CheckBox9.Checked Then
            If G = Nothing Then Exit Sub
            If G = 2 Then
                位置5 = "B"
            ElseIf G = 3 Then
                位置5 = "C"
            ElseIf G = 4 Then
                位置5 = "D"
            ElseIf G = 5 Then
                位置5 = "E"
            ElseIf G = 6 Then
                位置5 = "F"
            ElseIf G = 7 Then
                位置5 = "G"
            ElseIf G = 8 Then
                位置5 = "H"
            ElseIf G = 9 Then
                位置5 = "I"
            ElseIf G = 10 Then
                位置5 = "J"
            ElseIf G = 11 Then
                位置5 = "K"
            ElseIf G = 12 Then
                位置5 = "L"
            ElseIf G = 13 Then
                位置5 = "M"
            ElseIf G = 14 Then
                位置5 = "N"
            ElseIf G = 15 Then
                位置5 = "O"
            ElseIf G = 16 Then
                位置5 = "G"
            ElseIf G = 17 Then
                位置5 = "Q"
            ElseIf G = 18 Then
                位置5 = "R"
            ElseIf G = 19 Then
                位置5 = "S"
            ElseIf G = 20 Then
                位置5 = "T"
            ElseIf G = 21 Then
                位置5 = "U"
            ElseIf G = 22 Then
                位置5 = "V"
            ElseIf G = 23 Then
                位置5 = "W"
            ElseIf G = 24 Then
                位置5 = "X"
            ElseIf G = 25 Then
                位置5 = "Y"
            ElseIf G = 26 Then
                位置5 = "Z"
            ElseIf G = 27 Then
                位置5 = "AA"
            ElseIf G = 28 Then
                位置5 = "AB"
            ElseIf G = 29 Then
                位置5 = "AC"
            ElseIf G = 30 Then
                位置5 = "AD"
            ElseIf G = 31 Then
                位置5 = "AE"
            ElseIf G = 32 Then
                位置5 = "AF"
            ElseIf G = 33 Then
                位置5 = "AG"
            ElseIf G = 34 Then
                位置5 = "AH"
            ElseIf G = 35 Then
                位置5 = "AI"
            ElseIf G = 36 Then
                位置5 = "AJ"
            ElseIf G = 37 Then
                位置5 = "AK"
            ElseIf G = 38 Then
                位置5 = "AL"
            ElseIf G = 39 Then
                位置5 = "AM"
            ElseIf G = 40 Then
                位置5 = "AN"
            ElseIf G = 41 Then
                位置5 = "AO"
            ElseIf G = 42 Then
                位置5 = "AG"
            ElseIf G = 43 Then
                位置5 = "AQ"
            ElseIf G = 44 Then
                位置5 = "AR"
            ElseIf G = 45 Then
                位置5 = "AS"
            ElseIf G = 46 Then
                位置5 = "AT"
            ElseIf G = 47 Then
                位置5 = "AU"
            End If
            位置5 = 位置5 & 3 & ":" & 位置5 & 10000
            xlSheet.Range(位置5).Select()
            myExcel.Selection.NumberFormatLocal = "yyy/mm/dd"
        End If

        ' Same steps for H, the CUST START XF column.
        If CheckBox10.Checked Then
            If H = Nothing Then Exit Sub
            If H = 2 Then
                位置6 = "B"
            ElseIf H = 3 Then
                位置6 = "C"
            ElseIf H = 4 Then
                位置6 = "D"
            ElseIf H = 5 Then
                位置6 = "E"
            ElseIf H = 6 Then
                位置6 = "F"
            ElseIf H = 7 Then
                位置6 = "G"
            ElseIf H = 8 Then
                位置6 = "H"
            ElseIf H = 9 Then
                位置6 = "I"
            ElseIf H = 10 Then
                位置6 = "J"
            ElseIf H = 11 Then
                位置6 = "K"
            ElseIf H = 12 Then
                位置6 = "L"
            ElseIf H = 13 Then
                位置6 = "M"
            ElseIf H = 14 Then
                位置6 = "N"
            ElseIf H = 15 Then
                位置6 = "O"
            ElseIf H = 16 Then
                位置6 = "P"
            ElseIf H = 17 Then
                位置6 = "Q"
            ElseIf H = 18 Then
                位置6 = "R"
            ElseIf H = 19 Then
                位置6 = "S"
            ElseIf H = 20 Then
                位置6 = "T"
            ElseIf H = 21 Then
                位置6 = "U"
            ElseIf H = 22 Then
                位置6 = "V"
            ElseIf H = 23 Then
                位置6 = "W"
            ElseIf H = 24 Then
                位置6 = "X"
            ElseIf H = 25 Then
                位置6 = "Y"
            ElseIf H = 26 Then
                位置6 = "Z"
            ElseIf H = 27 Then
                位置6 = "AA"
            ElseIf H = 28 Then
                位置6 = "AB"
            ElseIf H = 29 Then
                位置6 = "AC"
            ElseIf H = 30 Then
                位置6 = "AD"
            ElseIf H = 31 Then
                位置6 = "AE"
            ElseIf H = 32 Then
                位置6 = "AF"
            ElseIf H = 33 Then
                位置6 = "AG"
            ElseIf H = 34 Then
                位置6 = "AH"
            ElseIf H = 35 Then
                位置6 = "AI"
            ElseIf H = 36 Then
                位置6 = "AJ"
            ElseIf H = 37 Then
                位置6 = "AK"
            ElseIf H = 38 Then
                位置6 = "AL"
            ElseIf H = 39 Then
                位置6 = "AM"
            ElseIf H = 40 Then
                位置6 = "AN"
            ElseIf H = 41 Then
                位置6 = "AO"
            ElseIf H = 42 Then
                位置6 = "AP"
            ElseIf H = 43 Then
                位置6 = "AQ"
            ElseIf H = 44 Then
                位置6 = "AR"
            ElseIf H = 45 Then
                位置6 = "AS"
            ElseIf H = 46 Then
                位置6 = "AT"
            ElseIf H = 47 Then
                位置6 = "AU"
            End If
            位置6 = 位置6 & 3 & ":" & 位置6 & 10000
            xlSheet.Range(位置6).Select()
            myExcel.Selection.NumberFormatLocal = "yyy/mm/dd"
        End If

        ' Same steps for J, the CUST CXL XF column.
        If CheckBox11.Checked Then
            If J = Nothing Then Exit Sub
            If J = 2 Then
                位置7 = "B"
            ElseIf J = 3 Then
                位置7 = "C"
            ElseIf J = 4 Then
                位置7 = "D"
            ElseIf J = 5 Then
                位置7 = "E"
            ElseIf J = 6 Then
                位置7 = "F"
            ElseIf J = 7 Then
                位置7 = "G"
            ElseIf J = 8 Then
                位置7 = "H"
            ElseIf J = 9 Then
                位置7 = "I"
            ElseIf J = 10 Then
                位置7 = "J"
            ElseIf J = 11 Then
                位置7 = "K"
            ElseIf J = 12 Then
                位置7 = "L"
            ElseIf J = 13 Then
                位置7 = "M"
            ElseIf J = 14 Then
                位置7 = "N"
            ElseIf J = 15 Then
                位置7 = "O"
            ElseIf J = 16 Then
                位置7 = "P"
            ElseIf J = 17 Then
                位置7 = "Q"
            ElseIf J = 18 Then
                位置7 = "R"
            ElseIf J = 19 Then
                位置7 = "S"
            ElseIf J = 20 Then
                位置7 = "T"
            ElseIf J = 21 Then
                位置7 = "U"
            ElseIf J = 22 Then
                位置7 = "V"
            ElseIf J = 23 Then
                位置7 = "W"
            ElseIf J = 24 Then
                位置7 = "X"
            ElseIf J = 25 Then
                位置7 = "Y"
            ElseIf J = 26 Then
                位置7 = "Z"
            ElseIf J = 27 Then
                位置7 = "AA"
            ElseIf J = 28 Then
                位置7 = "AB"
            ElseIf J = 29 Then
                位置7 = "AC"
            ElseIf J = 30 Then
                位置7 = "AD"
            ElseIf J = 31 Then
                位置7 = "AE"
            ElseIf J = 32 Then
                位置7 = "AF"
            ElseIf J = 33 Then
                位置7 = "AG"
            ElseIf J = 34 Then
                位置7 = "AH"
            ElseIf J = 35 Then
                位置7 = "AI"
            ElseIf J = 36 Then
                位置7 = "AJ"
            ElseIf J = 37 Then
                位置7 = "AK"
            ElseIf J = 38 Then
                位置7 = "AL"
            ElseIf J = 39 Then
                位置7 = "AM"
            ElseIf J = 40 Then
                位置7 = "AN"
            ElseIf J = 41 Then
                位置7 = "AO"
            ElseIf J = 42 Then
                位置7 = "AP"
            ElseIf J = 43 Then
                位置7 = "AQ"
            ElseIf J = 44 Then
                位置7 = "AR"
            ElseIf J = 45 Then
                位置7 = "AS"
            ElseIf J = 46 Then
                位置7 = "AT"
            ElseIf J = 47 Then
                位置7 = "AU"
            End If
            位置7 = 位置7 & 3 & ":" & 位置7 & 10000
            xlSheet.Range(位置7).Select()
            myExcel.Selection.NumberFormatLocal = "yyy/mm/dd"
        End If

        ' Same steps for R, the PRICE column, with two decimals.
        If CheckBox12.Checked Then
            If R = Nothing Then Exit Sub
            If R = 2 Then
                位置2 = "B"
            ElseIf R = 3 Then
                位置2 = "C"
            ElseIf R = 4 Then
                位置2 = "D"
            ElseIf R = 5 Then
                位置2 = "E"
            ElseIf R = 6 Then
                位置2 = "F"
            ElseIf R = 7 Then
                位置2 = "G"
            ElseIf R = 8 Then
                位置2 = "H"
            ElseIf R = 9 Then
                位置2 = "I"
            ElseIf R = 10 Then
                位置2 = "J"
            ElseIf R = 11 Then
                位置2 = "K"
            ElseIf R = 12 Then
                位置2 = "L"
            ElseIf R = 13 Then
                位置2 = "M"
            ElseIf R = 14 Then
                位置2 = "N"
            ElseIf R = 15 Then
                位置2 = "O"
            ElseIf R = 16 Then
                位置2 = "P"
            ElseIf R = 17 Then
                位置2 = "Q"
            ElseIf R = 18 Then
                位置2 = "R"
            ElseIf R = 19 Then
                位置2 = "S"
            ElseIf R = 20 Then
                位置2 = "T"
            ElseIf R = 21 Then
                位置2 = "U"
            ElseIf R = 22 Then
                位置2 = "V"
            ElseIf R = 23 Then
                位置2 = "W"
            ElseIf R = 24 Then
                位置2 = "X"
            ElseIf R = 25 Then
                位置2 = "Y"
            ElseIf R = 26 Then
                位置2 = "Z"
            ElseIf R = 27 Then
                位置2 = "AA"
            ElseIf R = 28 Then
                位置2 = "AB"
            ElseIf R = 29 Then
                位置2 = "AC"
            ElseIf R = 30 Then
                位置2 = "AD"
            ElseIf R = 31 Then
                位置2 = "AE"
            ElseIf R = 32 Then
                位置2 = "AF"
            ElseIf R = 33 Then
                位置2 = "AG"
            ElseIf R = 34 Then
                位置2 = "AH"
            ElseIf R = 35 Then
                位置2 = "AI"
            ElseIf R = 36 Then
                位置2 = "AJ"
            ElseIf R = 37 Then
                位置2 = "AK"
            ElseIf R = 38 Then
                位置2 = "AL"
            ElseIf R = 39 Then
                位置2 = "AM"
            ElseIf R = 40 Then
                位置2 = "AN"
            ElseIf R = 41 Then
                位置2 = "AO"
            ElseIf R = 42 Then
                位置2 = "AP"
            ElseIf R = 43 Then
                位置2 = "AQ"
            ElseIf R = 44 Then
                位置2 = "AR"
            ElseIf R = 45 Then
                位置2 = "AS"
            ElseIf R = 46 Then
                位置2 = "AT"
            ElseIf R = 47 Then
                位置2 = "AU"
            End If
            位置2 = 位置2 & 3 & ":" & 位置2 & 10000
            xlSheet.Range(位置2).Select()
            ' Two decimals with thousand separators, e.g. 1234.5 shows as 1,234.50.
            myExcel.Selection.NumberFormatLocal = "#,##0.00"
        End If

        ' Same steps for the AMOUNT column. Me.A is required because VB names are
        ' case-insensitive, and the local a declared later in this routine would otherwise take
        ' the name A.
        If CheckBox13.Checked Then
            If Me.A = Nothing Then Exit Sub
            If Me.A = 2 Then
                位置3 = "B"
            ElseIf Me.A = 3 Then
                位置3 = "C"
            ElseIf Me.A = 4 Then
                位置3 = "D"
            ElseIf Me.A = 5 Then
                位置3 = "E"
            ElseIf Me.A = 6 Then
                位置3 = "F"
            ElseIf Me.A = 7 Then
                位置3 = "G"
            ElseIf Me.A = 8 Then
                位置3 = "H"
            ElseIf Me.A = 9 Then
                位置3 = "I"
            ElseIf Me.A = 10 Then
                位置3 = "J"
            ElseIf Me.A = 11 Then
                位置3 = "K"
            ElseIf Me.A = 12 Then
                位置3 = "L"
            ElseIf Me.A = 13 Then
                位置3 = "M"
            ElseIf Me.A = 14 Then
                位置3 = "N"
            ElseIf Me.A = 15 Then
                位置3 = "O"
            ElseIf Me.A = 16 Then
                位置3 = "P"
            ElseIf Me.A = 17 Then
                位置3 = "Q"
            ElseIf Me.A = 18 Then
                位置3 = "R"
            ElseIf Me.A = 19 Then
                位置3 = "S"
            ElseIf Me.A = 20 Then
                位置3 = "T"
            ElseIf Me.A = 21 Then
                位置3 = "U"
            ElseIf Me.A = 22 Then
                位置3 = "V"
            ElseIf Me.A = 23 Then
                位置3 = "W"
            ElseIf Me.A = 24 Then
                位置3 = "X"
            ElseIf Me.A = 25 Then
                位置3 = "Y"
            ElseIf Me.A = 26 Then
                位置3 = "Z"
            ElseIf Me.A = 27 Then
                位置3 = "AA"
            ElseIf Me.A = 28 Then
                位置3 = "AB"
            ElseIf Me.A = 29 Then
                位置3 = "AC"
            ElseIf Me.A = 30 Then
                位置3 = "AD"
            ElseIf Me.A = 31 Then
                位置3 = "AE"
            ElseIf Me.A = 32 Then
                位置3 = "AF"
            ElseIf Me.A = 33 Then
                位置3 = "AG"
            ElseIf Me.A = 34 Then
                位置3 = "AH"
            ElseIf Me.A = 35 Then
                位置3 = "AI"
            ElseIf Me.A = 36 Then
                位置3 = "AJ"
            ElseIf Me.A = 37 Then
                位置3 = "AK"
            ElseIf Me.A = 38 Then
                位置3 = "AL"
            ElseIf Me.A = 39 Then
                位置3 = "AM"
            ElseIf Me.A = 40 Then
                位置3 = "AN"
            ElseIf Me.A = 41 Then
                位置3 = "AO"
            ElseIf Me.A = 42 Then
                位置3 = "AP"
            ElseIf Me.A = 43 Then
                位置3 = "AQ"
            ElseIf Me.A = 44 Then
                位置3 = "AR"
            ElseIf Me.A = 45 Then
                位置3 = "AS"
            ElseIf Me.A = 46 Then
                位置3 = "AT"
            ElseIf Me.A = 47 Then
                位置3 = "AU"
            End If
            位置3 = 位置3 & 3 & ":" & 位置3 & 10000
            xlSheet.Range(位置3).Select()
            myExcel.Selection.NumberFormatLocal = "#,##0.00"
        End If


        ' Q marks the last header column and so the right edge of the sheet's layout; it is mapped
        ' to a letter the same way into 位置4.
        If Q = Nothing Then Exit Sub
        If Q = 2 Then
            位置4 = "B"
        ElseIf Q = 3 Then
            位置4 = "C"
        ElseIf Q = 4 Then
            位置4 = "D"
        ElseIf Q = 5 Then
            位置4 = "E"
        ElseIf Q = 6 Then
            位置4 = "F"
        ElseIf Q = 7 Then
            位置4 = "G"
        ElseIf Q = 8 Then
            位置4 = "H"
        ElseIf Q = 9 Then
            位置4 = "I"
        ElseIf Q = 10 Then
            位置4 = "J"
        ElseIf Q = 11 Then
            位置4 = "K"
        ElseIf Q = 12 Then
            位置4 = "L"
        ElseIf Q = 13 Then
            位置4 = "M"
        ElseIf Q = 14 Then
            位置4 = "N"
        ElseIf Q = 15 Then
            位置4 = "O"
        ElseIf Q = 16 Then
            位置4 = "P"
        ElseIf Q = 17 Then
            位置4 = "Q"
        ElseIf Q = 18 Then
            位置4 = "R"
        ElseIf Q = 19 Then
            位置4 = "S"
        ElseIf Q = 20 Then
            位置4 = "T"
        ElseIf Q = 21 Then
            位置4 = "U"
        ElseIf Q = 22 Then
            位置4 = "V"
        ElseIf Q = 23 Then
            位置4 = "W"
        ElseIf Q = 24 Then
            位置4 = "X"
        ElseIf Q = 25 Then
            位置4 = "Y"
        ElseIf Q = 26 Then
            位置4 = "Z"
        ElseIf Q = 27 Then
            位置4 = "AA"
        ElseIf Q = 28 Then
            位置4 = "AB"
        ElseIf Q = 29 Then
            位置4 = "AC"
        ElseIf Q = 30 Then
            位置4 = "AD"
        ElseIf Q = 31 Then
            位置4 = "AE"
        ElseIf Q = 32 Then
            位置4 = "AF"
        ElseIf Q = 33 Then
            位置4 = "AG"
        ElseIf Q = 34 Then
            位置4 = "AH"
        ElseIf Q = 35 Then
            位置4 = "AI"
        ElseIf Q = 36 Then
            位置4 = "AJ"
        ElseIf Q = 37 Then
            位置4 = "AK"
        ElseIf Q = 38 Then
            位置4 = "AL"
        ElseIf Q = 39 Then
            位置4 = "AM"
        ElseIf Q = 40 Then
            位置4 = "AN"
        ElseIf Q = 41 Then
            位置4 = "AO"
        ElseIf Q = 42 Then
            位置4 = "AP"
        ElseIf Q = 43 Then
            位置4 = "AQ"
        ElseIf Q = 44 Then
            位置4 = "AR"
        ElseIf Q = 45 Then
            位置4 = "AS"
        ElseIf Q = 46 Then
            位置4 = "AT"
        ElseIf Q = 47 Then
            位置4 = "AU"
        End If


        ' Column A stays empty as a narrow left margin, since all content starts in column B.
        xlSheet.Columns("A:A").ColumnWidth = 1

        ' B2:E2 holds the title written by the 列印 routine; setting MergeCells False and then
        ' calling Merge turns the four cells into one centered title cell.
        xlSheet.Range("B2:E2").Select()

        myExcel.Selection.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.WrapText = False
        myExcel.Selection.Orientation = 0
        myExcel.Selection.AddIndent = False
        myExcel.Selection.IndentLevel = 0
        myExcel.Selection.ShrinkToFit = False
        myExcel.Selection.ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
        myExcel.Selection.MergeCells = False
        myExcel.Selection.Merge()

        ' The print-date label goes in F2, merged over F2:G2.
        xlSheet.Cells(2, 6) = "列印日期 : "
        xlSheet.Range("F2:G2").Select()
        myExcel.Selection.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.WrapText = False
        myExcel.Selection.Orientation = 0
        myExcel.Selection.AddIndent = False
        myExcel.Selection.IndentLevel = 0
        myExcel.Selection.ShrinkToFit = False
        myExcel.Selection.ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
        myExcel.Selection.MergeCells = False
        myExcel.Selection.Merge()

        ' The same range is reselected to right-align the label, so it sits next to the date in
        ' H2.
        xlSheet.Range("F2:G2").Select()
        myExcel.Selection.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlRight
        myExcel.Selection.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.WrapText = False
        myExcel.Selection.Orientation = 0
        myExcel.Selection.AddIndent = False
        myExcel.Selection.IndentLevel = 0
        myExcel.Selection.ShrinkToFit = False
        myExcel.Selection.ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
        myExcel.Selection.MergeCells = True

        ' Format d gives the current culture's short date at the moment of export; the same merge
        ' steps then center it across H2:I2.
        xlSheet.Cells(2, 8) = String.Format("{0:d}", Now)
        xlSheet.Range("H2:I2").Select()
        myExcel.Selection.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        myExcel.Selection.WrapText = False
        myExcel.Selection.Orientation = 0
        myExcel.Selection.AddIndent = False
        myExcel.Selection.IndentLevel = 0
        myExcel.Selection.ShrinkToFit = False
        myExcel.Selection.ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
        myExcel.Selection.MergeCells = False
        myExcel.Selection.Merge()

        xlSheet.Range("H2:I2").Select()

        ' All cells get 10 pt first, then the title row B2:I2 is set to 12 pt; in the reverse
        ' order the whole-sheet pass would overwrite the title size.
        xlSheet.Cells.Select()
        myExcel.Selection.Font.Name = "微軟正黑體"
        myExcel.Selection.Font.Size = 10
        myExcel.Selection.Font.Strikethrough = False
        myExcel.Selection.Font.Superscript = False
        myExcel.Selection.Font.Subscript = False
        myExcel.Selection.Font.OutlineFont = False
        myExcel.Selection.Font.Shadow = False
        myExcel.Selection.Font.Underline = Microsoft.Office.Interop.Excel.XlUnderlineStyle.xlUnderlineStyleNone
        myExcel.Selection.Font.ThemeColor = Microsoft.Office.Interop.Excel.XlThemeColor.xlThemeColorLight1
        myExcel.Selection.Font.TintAndShade = 0
        myExcel.Selection.Font.ThemeFont = Microsoft.Office.Interop.Excel.XlThemeFont.xlThemeFontNone

        xlSheet.Range("B2:I2").Select()
        myExcel.Selection.Font.Name = "微軟正黑體"
        myExcel.Selection.Font.Size = 12
        myExcel.Selection.Font.Strikethrough = False
        myExcel.Selection.Font.Superscript = False
        myExcel.Selection.Font.Subscript = False
        myExcel.Selection.Font.OutlineFont = False
        myExcel.Selection.Font.Shadow = False
        myExcel.Selection.Font.Underline = Microsoft.Office.Interop.Excel.XlUnderlineStyle.xlUnderlineStyleNone
        myExcel.Selection.Font.ThemeColor = Microsoft.Office.Interop.Excel.XlThemeColor.xlThemeColorLight1
        myExcel.Selection.Font.TintAndShade = 0
        myExcel.Selection.Font.ThemeFont = Microsoft.Office.Interop.Excel.XlThemeFont.xlThemeFontNone

        ' a is reused below for several range addresses: the column span, then the bordered block,
        ' then the header row.
        Dim a As String
        ' Example: Q = 12 gives L, so columns B:L are autofitted to their contents.
        a = "B:" & 位置4

        xlSheet.Columns(a).Select()
        xlSheet.Columns(a).EntireColumn.AutoFit()

        ' Scrolling back to column 1 leaves the window at the left edge after the selections
        ' above.
        myExcel.ActiveWindow.ScrollColumn = 4
        myExcel.ActiveWindow.ScrollColumn = 3
        myExcel.ActiveWindow.ScrollColumn = 2
        myExcel.ActiveWindow.ScrollColumn = 1

        ' Freezing with row 4 selected keeps rows 1 to 3, the title and headers, fixed while
        ' scrolling through the data.
        xlSheet.Rows("4:4").Select()
        myExcel.ActiveWindow.FreezePanes = True

        ' AutoFilter on the header row adds filter arrows over the headers and the data below
        ' them.
        xlSheet.Rows("3:3").Select()
        myExcel.Selection.AutoFilter()

        myExcel.ActiveWindow.ScrollColumn = 3
        myExcel.ActiveWindow.ScrollColumn = 2
        myExcel.ActiveWindow.ScrollColumn = 1
        ' Header cells are aligned to the top of their 30 pt row, set further down.
        xlSheet.Rows("3:3").Select()
        With myExcel.Selection
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlBoth
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlTop
            .WrapText = False
            .Orientation = 0
            .AddIndent = False
            .IndentLevel = 0
            .ShrinkToFit = False
            .ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
            .MergeCells = False
        End With

        ' When the last column is J or earlier, the span from J2 to that column is at most one
        ' cell, so nothing is merged; past J, the empty title cells from J2 to the last column are
        ' merged into one.
        If 位置4 = "A" Or 位置4 = "B" Or 位置4 = "C" Or 位置4 = "D" Or 位置4 = "E" Or 位置4 = "F" Or 位置4 = "G" Or 位置4 = "H" Or 位置4 = "I" Or 位置4 = "J" Then
        Else
            xlSheet.Range("J2:" & 位置4 & "2").Select()
            With myExcel.Selection
                .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                .WrapText = False
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = Microsoft.Office.Interop.Excel.Constants.xlContext
                .MergeCells = False
            End With
            myExcel.Selection.Merge()
        End If

        Dim S As Integer
        S = 4
        For S = 4 To DataGridView1.Rows.Count + 2
            S = S + 1
        Next

        ' Sheets narrower than J still get the block drawn out to column J, so it covers the title
        ' and date cells up to I2. Example: Q = 5 (E) still gives B2:J and row S. 位置4 stays J
        ' afterwards, which also widens the header fill below.
        If 位置4 = "A" Or 位置4 = "B" Or 位置4 = "C" Or 位置4 = "D" Or 位置4 = "E" Or 位置4 = "F" Or 位置4 = "G" Or 位置4 = "H" Or 位置4 = "I" Or 位置4 = "J" Then
            位置4 = "J"
            a = "B2:" & 位置4 & S
            xlSheet.Range(a).Select()
        Else
            a = "B2:" & 位置4 & S
            xlSheet.Range(a).Select()
        End If
        ' 13.5 pt is applied to the whole block first; rows 1, 2 and 3 are then set individually,
        ' so their heights override it.
        myExcel.Selection.RowHeight = 13.5

        ' Row 1 is set to 5 pt as a thin top margin above the title.
        xlSheet.Rows("1:1").Select()
        myExcel.Selection.RowHeight = 5
        xlSheet.Rows("2:2").Select()
        myExcel.Selection.RowHeight = 25
        xlSheet.Rows("3:3").Select()
        myExcel.Selection.RowHeight = 30
        ' The block is reselected with J2 as the active cell inside it, so the border settings
        ' below apply to the whole block from B2 to the last column and row S.
        xlSheet.Range(a).Select()
        xlSheet.Range("J2").Activate()

        ' Diagonals are cleared, and every outer edge and inner line is set to a thin continuous
        ' line, drawing a full grid over title, headers and data.
        myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Microsoft.Office.Interop.Excel.Constants.xlNone
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideVertical)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With
        With myExcel.Selection.Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideHorizontal)
            .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            .ColorIndex = 0
            .TintAndShade = 0
            .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
        End With

        ' The scroll steps end at row 4, leaving the view at the top under the frozen rows.
        myExcel.ActiveWindow.ScrollRow = 981
        myExcel.ActiveWindow.ScrollRow = 967
        myExcel.ActiveWindow.ScrollRow = 940
        myExcel.ActiveWindow.ScrollRow = 845
        myExcel.ActiveWindow.ScrollRow = 804
        myExcel.ActiveWindow.ScrollRow = 791
        myExcel.ActiveWindow.ScrollRow = 587
        myExcel.ActiveWindow.ScrollRow = 546
        myExcel.ActiveWindow.ScrollRow = 533
        myExcel.ActiveWindow.ScrollRow = 519
        myExcel.ActiveWindow.ScrollRow = 343
        myExcel.ActiveWindow.ScrollRow = 316
        myExcel.ActiveWindow.ScrollRow = 288
        myExcel.ActiveWindow.ScrollRow = 126
        myExcel.ActiveWindow.ScrollRow = 99
        myExcel.ActiveWindow.ScrollRow = 71
        myExcel.ActiveWindow.ScrollRow = 4

        ' The header row from B3 to the last column gets a light theme fill; for sheets narrower
        ' than J, 位置4 is now J, so the fill runs to J.
        a = "B3:" & 位置4 & "3"
        xlSheet.Range(a).Select()
        With myExcel.Selection.Interior
            .Pattern = Microsoft.Office.Interop.Excel.Constants.xlBoth
            .PatternColorIndex = Microsoft.Office.Interop.Excel.Constants.xlAutomatic
            .ThemeColor = Microsoft.Office.Interop.Excel.XlThemeColor.xlThemeColorAccent5
            .TintAndShade = 0.599993896298105
            .PatternTintAndShade = 0
        End With
        xlSheet.Range("M9").Select()

        myExcel.ActiveWindow.ScrollColumn = 4
        myExcel.ActiveWindow.ScrollColumn = 3
        myExcel.ActiveWindow.ScrollColumn = 2
        myExcel.ActiveWindow.ScrollColumn = 1

        ' Gridlines are hidden so only the borders drawn above show.
        myExcel.ActiveWindow.DisplayGridlines = False
    End Sub

    ''' <summary>
    ''' The three mode boxes act as one radio group: each Click handler checks its own box and
    ''' clears the other two, so Button11 finds exactly one checked. CheckBox40 means open orders
    ''' only, two sheets. They handle Click, so setting Checked in code does not re-enter them, and
    ''' clicking the already checked box leaves it checked.
    ''' </summary>
    Private Sub CheckBox40_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox40.Click
        CheckBox40.Checked = True
        CheckBox45.Checked = False
        CheckBox46.Checked = False
    End Sub

    ''' <summary>
    ''' CheckBox45 means shipped and open orders, four sheets.
    ''' </summary>
    Private Sub CheckBox45_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox45.Click
        CheckBox40.Checked = False
        CheckBox45.Checked = True
        CheckBox46.Checked = False
    End Sub

    ''' <summary>
    ''' CheckBox46 means open, shipped and cancelled orders, all six sheets.
    ''' </summary>
    Private Sub CheckBox46_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox46.Click
        CheckBox40.Checked = False
        CheckBox45.Checked = False
        CheckBox46.Checked = True
    End Sub
End Class
