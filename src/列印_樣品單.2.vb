' Builds a sample sheet in a new, visible Excel workbook from the form's grids. DataGridView1 row
' 0 supplies the style, DataGridView2 gives one block per color, DataGridView3 lists the part
' categories, and a query per category fills DataGridView4 with that category's parts.
' Button11_Click walks the colors and starts a new worksheet at fixed color counts set by the
' checked box. For each color it writes the block's heading and value rows, loads a shoe picture
' into PictureBox1, then lists the parts under each category title. Row positions come from shared
' counters (Q1, N2–N8) that the handler advances after each category and color. N9, N10 and N11
' are set just before BB, CC and DD run, and SqlQuote escapes each value pasted into the SQL text.
Option Strict Off
Option Explicit On

Imports System
Imports System.Drawing.Printing
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection.Assembly
Imports System.Security.Cryptography
Partial Public Class 列印_樣品單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Concatenating an empty string turns the value into text first; each single quote is then
    ''' doubled so the value stays inside the N'...' literals the queries build, e.g. a'b becomes
    ''' a''b.
    ''' </summary>
    Private Shared Function SqlQuote(value As Object) As String
        Return CStr(value & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' At least one of the three boxes must be checked. When more than one is checked, CheckBox1
    ''' beats CheckBox3 and CheckBox3 beats CheckBox2, because the layout branches below form an
    ''' ElseIf chain.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs)
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False Then
            MsgBox("沒有選擇顏色分配頁數")
            Exit Sub
        End If


        ' Starts a new Excel instance through late-bound COM and shows it maximized, so the user
        ' sees the sheets fill; it is still running, minimized, when the handler ends.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        xlApp.DisplayAlerts = True
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized


        ' One pass per color row of DataGridView2; each pass writes one color block below the
        ' previous one, and at the break rows of the chosen layout it first opens a new worksheet.
        For DD1 As Integer = 0 To DataGridView2.Rows.Count - 1


            ' CheckBox1 layout: new sheets at rows 0, 3, 6 and 9, three colors per page, up to
            ' four pages; every row from 9 onward lands on the fourth sheet.
            If CheckBox1.Checked = True Then

                If DD1 = 0 Then
                    ' The sheet is appended after the last one. Its default name may be the
                    ' localized 工作表N or the English sheetN, so both are tried when renaming it to
                    ' the style name plus the page label.
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))

                    If xlSheet.Name = "工作表2" Then
                        xlApp.Sheets("工作表2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    Else
                        xlApp.Sheets("sheet2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    End If

                    ' The new sheet is made active before 列印1 runs. Q1 is reset so the first color
                    ' block on this sheet starts at the sheet's base rows.
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 3 Then
                    ' FF receives the sheet that is about to be replaced, so each finished page
                    ' passes through FF before the next is added; the last sheet gets its FF call
                    ' after the loop.
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表3" Then
                        xlApp.Sheets("工作表3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    Else
                        xlApp.Sheets("sheet3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    End If

                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 6 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表4" Then
                        xlApp.Sheets("工作表4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    Else
                        xlApp.Sheets("sheet4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 9 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表5" Then
                        xlApp.Sheets("工作表5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                    Else
                        xlApp.Sheets("sheet5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                End If

            ElseIf (CheckBox3.Checked = True) Then

                ' CheckBox3 layout: breaks at rows 0, 4 and 8, four colors per page, up to three
                ' pages; every row from 8 onward lands on the third sheet.
                If DD1 = 0 Then
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表2" Then
                        xlApp.Sheets("工作表2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    Else
                        xlApp.Sheets("sheet2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 4 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表3" Then
                        xlApp.Sheets("工作表3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    Else
                        xlApp.Sheets("sheet3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 8 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表4" Then
                        xlApp.Sheets("工作表4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    Else
                        xlApp.Sheets("sheet4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                End If

            ElseIf CheckBox2.Checked = True Then

                ' CheckBox2 layout: breaks at rows 0, 2, 4, 6, 8 and 10, two colors per page, up
                ' to six pages; every row from 10 onward lands on the sixth sheet.
                If DD1 = 0 Then
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表2" Then
                        xlApp.Sheets("工作表2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    Else
                        xlApp.Sheets("sheet2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 2 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表3" Then
                        xlApp.Sheets("工作表3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    Else
                        xlApp.Sheets("sheet3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 4 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表4" Then
                        xlApp.Sheets("工作表4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    Else
                        xlApp.Sheets("sheet4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    End If

                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 6 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表5" Then
                        xlApp.Sheets("工作表5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                    Else
                        xlApp.Sheets("sheet5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 8 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表6" Then
                        xlApp.Sheets("工作表6").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第五頁"
                    Else
                        xlApp.Sheets("sheet6").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第五頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf DD1 = 10 Then
                    FF(xlApp, xlSheet)
                    xlSheet = xlBook.Worksheets.Add(After:=xlBook.Worksheets(xlBook.Worksheets.Count))
                    If xlSheet.Name = "工作表7" Then
                        xlApp.Sheets("工作表7").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第六頁"
                    Else
                        xlApp.Sheets("sheet7").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第六頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                End If

            End If

            ' N6 and N7 only ever grow here, by one per color, so each later block is pushed
            ' further down. Only Q1 is set back to 0 at a page break.
            N6 += 1
            N7 += 1

            ' N9 holds this block's base offset. The block uses base+13 for the color headings,
            ' base+14 for the color's own values and base+15 for the part headings.
            N9 = Q1 + N2 + N4 + N5

            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 1) = "#"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 2) = "COLOR (顏色)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 8) = "PRS (雙數)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 11) = "SIZE (尺寸)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 14) = "KEEP (留底)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 17) = "LOC (位置）"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 20) = "LEND BY(借出者)"

            ' Values come straight from the current color row, with 架號 written under the LOC
            ' heading.
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 1) = DataGridView2.Rows(DD1).Cells("項次").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 2) = DataGridView2.Rows(DD1).Cells("顏色").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 8) = DataGridView2.Rows(DD1).Cells("數量").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 11) = DataGridView2.Rows(DD1).Cells("SIZE").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 14) = DataGridView2.Rows(DD1).Cells("KEEP").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 17) = DataGridView2.Rows(DD1).Cells("架號").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 20) = DataGridView2.Rows(DD1).Cells("借出者").Value


            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 1) = "#"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 2) = "DESCRIPTION (部件說明)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 8) = "MATERIALS (材料名稱)"

            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 14) = "COLOR (顏色)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 20) = "SUPPLIER (廠商)"

            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 24) = "REMARKS (備註)"


            BB(xlApp, xlSheet)
            PictureBox1.Image = Nothing
            ' The picture query first serves only as an existence test. If it returns a row, the
            ' same query runs again and is read below. Otherwise a no-picture note goes into
            ' column 28 of the color heading row, and HH is skipped.
            ConnOpen()
            SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlQuote(DataGridView1.Rows(0).Cells("客戶").Value) &
                        "' AND 形體號 LIKE N'" & SqlQuote(DataGridView1.Rows(0).Cells("型體號碼").Value) & "' AND 形體名 LIKE N'" & SqlQuote(DataGridView1.Rows(0).Cells("型體名稱").Value) &
                        "' AND 顏色 LIKE N'" & SqlQuote(DataGridView2.Rows(DD1).Cells("顏色").Value) & "' AND 圖片 IS NOT NULL"
            CmdSet_For_dr()

            If dr.Read Then
                PictureBox1.Image = Nothing
                ConnOpen()
                SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlQuote(DataGridView1.Rows(0).Cells("客戶").Value) &
                            "' AND 形體號 LIKE N'" & SqlQuote(DataGridView1.Rows(0).Cells("型體號碼").Value) & "' AND 形體名 LIKE N'" & SqlQuote(DataGridView1.Rows(0).Cells("型體名稱").Value) &
                            "' AND 顏色 LIKE N'" & SqlQuote(DataGridView2.Rows(DD1).Cells("顏色").Value) & "' AND 圖片 IS NOT NULL"
                CmdSet_For_dr()

                ' TOP(1) limits the result to one row, so this loop loads at most one image into
                ' PictureBox1.
                While dr.Read
                    Dim img1() As Byte
                    img1 = New Byte() {}
                    ' Both queries skip rows whose 圖片 is NULL, so the value converts to Byte().
                    img1 = dr("圖片")
                    Dim img As IO.MemoryStream
                    img = New System.IO.MemoryStream(img1)
                    PictureBox1.Image = Image.FromStream(img)
                End While
                conn.close()
                ' HH is called only on the branch where the picture query found a row.
                HH(xlApp, xlSheet)


            Else

                xlSheet.Cells(Q1 + N2 + N4 + N5 + 13, 28) = "系統中無圖片"

                conn.close()
            End If
            PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom


            ' N3 restarts at 0 for each color. After each category it becomes that category's
            ' index plus one, so when the loop ends it equals the number of categories, or stays 0
            ' if DataGridView3 is empty.
            N3 = 0
            For PartRow As Integer = 0 To DataGridView3.Rows.Count - 1   '大部件

                ' The category title row is its index plus N2 (all part rows written so far this
                ' run), N4, N5, N6 and 16.
                xlSheet.Cells(PartRow + N2 + N4 + N5 + 16 + N6, 2) = DataGridView3.Rows(PartRow).Cells("部件類別").Value '標題

                N10 = PartRow + N2 + N4 + N5 + N6

                CC(xlApp, xlSheet)

                ' The grid is unbound and ds3 cleared before each fill so the previous category's
                ' rows don't pile up. AllowUserToAddRows = False keeps the blank new-row out of
                ' Rows.Count, which drives the part loop and the N2 increment.
                DataGridView4.DataSource = Nothing

                ds3.Clear()
                DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                DataGridView4.ColumnHeadersHeight = 25
                DataGridView4.AllowUserToAddRows = False

                ConnOpen()
                ' Parts are filtered by the SO and 版次 held in 全域變數, by the current color's 流水號,
                ' and by a prefix match on the category's 部件 (the trailing %). They are ordered by
                ' 項次, then 部件.
                SQL1 = "SELECT SO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號 FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlQuote(全域變數.列印用SQL) & "') AND (版次 LIKE N'" & SqlQuote(全域變數.列印用SQL2) & "') AND (流水號 LIKE N'" & SqlQuote(DataGridView2.Rows(DD1).Cells("流水號").Value) & "') " &
                        "AND (部件 LIKE N'" & SqlQuote(DataGridView3.Rows(PartRow).Cells("部件").Value) & "%') ORDER BY 項次, 部件"

                CmdSet_For_DGV()

                da.Fill(ds3)
                DataGridView4.DataSource = ds3.Tables(0)
                conn.Close()


                '小部件
                For PartRow2 As Integer = 0 To DataGridView4.Rows.Count - 1

                    ' Part rows sit at the part index plus N2, N3, N8, N5, N6, N7 and 17, in the
                    ' same columns as the headings written at base+15.
                    xlSheet.Cells(PartRow2 + N2 + N3 + N8 + N5 + N6 + N7 + 17, 1) = DataGridView2.Rows(DD1).Cells("項次").Value
                    xlSheet.Cells(PartRow2 + N2 + N3 + N8 + N5 + N6 + N7 + 17, 2) = DataGridView4.Rows(PartRow2).Cells("部件").Value
                    xlSheet.Cells(PartRow2 + N2 + N3 + N8 + N5 + N6 + N7 + 17, 8) = DataGridView4.Rows(PartRow2).Cells("材料名稱").Value
                    xlSheet.Cells(PartRow2 + N2 + N3 + N8 + N5 + N6 + N7 + 17, 14) = DataGridView4.Rows(PartRow2).Cells("材料說明").Value
                    xlSheet.Cells(PartRow2 + N2 + N3 + N8 + N5 + N6 + N7 + 17, 20) = DataGridView4.Rows(PartRow2).Cells("廠商").Value
                    xlSheet.Cells(PartRow2 + N2 + N3 + N8 + N5 + N6 + N7 + 17, 24) = DataGridView4.Rows(PartRow2).Cells("備註").Value

                    ' ww1 and ww2 are set for every part and mark long text: over 45 characters of
                    ' material name, or over 25 of remark. They are only set here, just before DD
                    ' runs.
                    If Len(DataGridView4.Rows(PartRow2).Cells("材料名稱").Value) > 45 Then
                        ww1 = True
                    Else
                        ww1 = False
                    End If

                    If Len(DataGridView4.Rows(PartRow2).Cells("備註").Value) > 25 Then
                        ww2 = True
                    Else
                        ww2 = False
                    End If

                    ' N1 is the part's 1-based position within its category and N11 its row
                    ' offset; both are set immediately before DD.
                    N1 = PartRow2 + 1

                    N11 = PartRow2 + N2 + N3 + N8 + N5 + N6 + N7
                    DD(xlApp, xlSheet)

                Next
                ' N2 keeps a running total of part rows across all categories and colors, so each
                ' later title and part row moves down by the rows already written.
                N2 += DataGridView4.Rows.Count
                N3 = PartRow + 1


            Next
            ' Per-color bookkeeping: with 3 categories N3 is 3, so N4 grows by 4, N8 by 3 and N5
            ' by 2, and N2 has already grown by the number of parts.
            N4 += N3 + 1

            N8 += N3

            ' This bolds whatever range Excel currently has selected, so the result depends on
            ' what the preceding helper calls left selected.
            With xlApp.Selection.Font
                .Bold = True
            End With

            N5 += 2

            EE(xlApp, xlSheet)

            ' Q1 counts the color blocks on the current sheet and goes back to 0 at each page
            ' break.
            Q1 += 1

        Next

        ' The last sheet gets its FF call here, because FF otherwise runs only at a page break. An
        ' empty PrintArea clears that sheet's print area, and selecting all cells and then B1
        ' leaves a single-cell selection.
        FF(xlApp, xlSheet)
        xlSheet.PageSetup.PrintArea = ""
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        ' Closes this form; Excel and the workbook stay open for the user.
        Close()


    End Sub

End Class
