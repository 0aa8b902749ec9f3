' Builds an Excel workbook from the order shown on the form, writing one block per colour row of
' DataGridView2 with its header, price columns, an image looked up in the database, and every
' matching part row for each part category in DataGridView3. The colour checkboxes decide how many
' colour blocks share one worksheet, and a new sheet is started and renamed at each page boundary.
' Row positions come from shared counters (Q1, N2 to N11) that the loop advances and the helpers
' BB, CC, DD, EE, FF and HH read. Query text is built by string concatenation, with each value
' passed through SqlText first.
Imports Microsoft.Office.Interop
Imports System.IO

Partial Public Class 列印_預告訂單
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the stream behind PictureBox1.Image, because an Image made by Image.FromStream needs
    ''' its stream kept open for as long as the image is used; it is disposed only when the next
    ''' colour's image replaces it.
    ''' </summary>
    Private 圖片串流 As MemoryStream


    ''' <summary>
    ''' Runs the whole export in one pass: validate the page-split choice, open Excel, then for each
    ''' colour write its block, part rows and image, and finally tidy the last sheet and close the
    ''' form.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs)
        ' At least one of the three page-split options must be ticked; with none ticked nothing is
        ' created.
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = False Then
            MsgBox("沒有選擇顏色分配頁數")
            Exit Sub
        End If

        ' Excel is late-bound through CreateObject and shown maximized so the user watches the
        ' sheets fill; DisplayAlerts stays on.
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add
        xlApp.DisplayAlerts = True
        xlApp.Visible = True
        xlApp.Application.WindowState = Excel.XlWindowState.xlMaximized

        ' Each iteration handles one colour row v; the checks below only start a new sheet when v
        ' reaches a page boundary.
        Dim g As Integer = DataGridView2.Rows.Count - 1
        For v = 0 To g

            ' CheckBox1 takes precedence over CheckBox3 and CheckBox2 and puts three colours per
            ' sheet: sheets start at v = 0, 3, 6 and 9, so with 12 colours rows 9 to 11 land on
            ' the fourth page, and any colour past 11 keeps going onto that same fourth sheet.
            If CheckBox1.Checked = True Then
                If v = 0 Then
                    xlSheet = NewMethod(xlBook)
                    ' The new sheet is renamed by whichever default name Excel gave it, checked
                    ' through Sheets(1), so both the Chinese and English default sheet names are
                    ' handled; the page label is appended to the style name from DataGridView1's
                    ' first row.
                    If xlApp.Sheets(1).Name = "工作表2" Then
                        xlApp.Sheets("工作表2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    Else
                        xlApp.Sheets("sheet2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    ' Q1 counts colour blocks on the current sheet and is cleared so row offsets
                    ' restart for the new page.
                    Q1 = 0
                ElseIf v = 3 Then
                    ' FF is called on the sheet being left before the next one is created, so it
                    ' always acts on the finished page; the last page gets the same call after the
                    ' loop.
                    FF(xlApp, xlSheet)
                    xlSheet = NewMethod(xlBook)
                    If xlApp.Sheets(1).Name = "工作表3" Then
                        xlApp.Sheets("工作表3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    Else
                        xlApp.Sheets("sheet3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf v = 6 Then
                    FF(xlApp, xlSheet)
                    xlSheet = NewMethod(xlBook)
                    If xlApp.Sheets(1).Name = "工作表4" Then
                        xlApp.Sheets("工作表4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    Else
                        xlApp.Sheets("sheet4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf v = 9 Then
                    FF(xlApp, xlSheet)
                    xlSheet = NewMethod(xlBook)
                    If xlApp.Sheets(1).Name = "工作表5" Then
                        xlApp.Sheets("工作表5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                    Else
                        xlApp.Sheets("sheet5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                End If
            ElseIf CheckBox3.Checked = True Then
                If v = 0 Then
                    xlSheet = NewMethod(xlBook)
                    If xlApp.Sheets(1).Name = "工作表2" Then
                        xlApp.Sheets("工作表2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    Else
                        xlApp.Sheets("sheet2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf v = 4 Then
                    FF(xlApp, xlSheet)
                    xlSheet = NewMethod(xlBook)
                    If xlApp.Sheets(1).Name = "工作表3" Then
                        xlApp.Sheets("工作表3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    Else
                        xlApp.Sheets("sheet3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                ElseIf v = 8 Then
                    FF(xlApp, xlSheet)
                    xlSheet = NewMethod(xlBook)
                    If xlApp.Sheets(1).Name = "工作表4" Then
                        xlApp.Sheets("工作表4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    Else
                        xlApp.Sheets("sheet4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                    End If
                    xlBook.Activate()
                    xlSheet.Activate()
                    列印1()
                    Q1 = 0
                End If
            Else
                ' CheckBox2 puts two colours per sheet, starting pages at v = 0, 2, 4, 6, 8 and
                ' 10, for at most six sheets.
                If CheckBox2.Checked = True Then
                    If v = 0 Then
                        xlSheet = NewMethod(xlBook)
                        If xlApp.Sheets(1).Name = "工作表2" Then
                            xlApp.Sheets("工作表2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                        Else
                            xlApp.Sheets("sheet2").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第一頁"
                        End If
                        xlBook.Activate()
                        xlSheet.Activate()
                        列印1()
                        Q1 = 0
                    ElseIf v = 2 Then
                        FF(xlApp, xlSheet)
                        xlSheet = NewMethod(xlBook)
                        If xlApp.Sheets(1).Name = "工作表3" Then
                            xlApp.Sheets("工作表3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                        Else
                            xlApp.Sheets("sheet3").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第二頁"
                        End If
                        xlBook.Activate()
                        xlSheet.Activate()
                        列印1()
                        Q1 = 0
                    ElseIf v = 4 Then
                        FF(xlApp, xlSheet)
                        xlSheet = NewMethod(xlBook)
                        If xlApp.Sheets(1).Name = "工作表4" Then
                            xlApp.Sheets("工作表4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                        Else
                            xlApp.Sheets("sheet4").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第三頁"
                        End If
                        xlBook.Activate()
                        xlSheet.Activate()
                        列印1()
                        Q1 = 0
                    ElseIf v = 6 Then
                        FF(xlApp, xlSheet)
                        xlSheet = NewMethod(xlBook)
                        If xlApp.Sheets(1).Name = "工作表5" Then
                            xlApp.Sheets("工作表5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                        Else
                            xlApp.Sheets("sheet5").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第四頁"
                        End If
                        xlBook.Activate()
                        xlSheet.Activate()
                        列印1()
                        Q1 = 0
                    ElseIf v = 8 Then
                        FF(xlApp, xlSheet)
                        xlSheet = NewMethod(xlBook)
                        If xlApp.Sheets(1).Name = "工作表6" Then
                            xlApp.Sheets("工作表6").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第五頁"
                        Else
                            xlApp.Sheets("sheet6").Name = DataGridView1.Rows(0).Cells("型體名稱").Value & "第五頁"
                        End If
                        xlBook.Activate()
                        xlSheet.Activate()
                        列印1()
                        Q1 = 0
                    ElseIf v = 10 Then
                        FF(xlApp, xlSheet)
                        xlSheet = NewMethod(xlBook)
                        If xlApp.Sheets(1).Name = "工作表7" Then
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
            End If

            ' N6 and N7 grow by one per colour and push later rows down, whatever sheet the colour
            ' lands on.
            N6 += 1
            N7 += 1

            ' The block's base offset is kept in N9 for the helpers; with Q1 + N2 + N4 + N5 = 0
            ' the colour header, colour data and part heading rows are 14, 15 and 16.
            N9 = Q1 + N2 + N4 + N5
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 1) = "#"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 2) = "COLOR (顏色)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 8) = "PRS (雙數)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 11) = "SPLS"
            ' CheckBox4 writes BUYING in column 14 and SELLING in column 17; CheckBox5 or
            ' CheckBox6 writes only one of them, in column 14; with none ticked no price column
            ' appears.
            If CheckBox4.Checked = True Then
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 14) = "BUYING"
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 17) = "SELLING"
            ElseIf CheckBox5.Checked = True Then
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 14) = "BUYING"
            ElseIf CheckBox6.Checked = True Then
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 14) = "SELLING"
            End If

            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 1) = DataGridView2.Rows(v).Cells("項次").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 2) = DataGridView2.Rows(v).Cells("顏色").Value
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 8) = DataGridView2.Rows(v).Cells("雙數").Value

            xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 11) = DataGridView2.Rows(v).Cells("SPLS").Value
            If CheckBox4.Checked = True Then
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 14) = DataGridView2.Rows(v).Cells("BUYING").Value
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 17) = DataGridView2.Rows(v).Cells("SELLING").Value
            ElseIf CheckBox5.Checked = True Then
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 14) = DataGridView2.Rows(v).Cells("BUYING").Value
            ElseIf CheckBox6.Checked = True Then
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 15, 14) = DataGridView2.Rows(v).Cells("SELLING").Value
            End If

            xlSheet.Cells(Q1 + N2 + N4 + N5 + 16, 1) = "#"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 16, 2) = "DESCRIPTION (部件說明)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 16, 8) = "MATERIALS (材料名稱)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 16, 14) = "COLOR (顏色)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 16, 20) = "SUPPLIER (廠商)"
            xlSheet.Cells(Q1 + N2 + N4 + N5 + 16, 24) = "REMARKS (備註)"
            ' BB runs after the three heading rows exist, using the offsets already set in N9.
            BB(xlApp, xlSheet)

            '-------------------- 載入圖片 -----------------
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
            ' The previous image and its stream are released before loading, so each colour shows
            ' only its own picture.
            If 圖片串流 IsNot Nothing Then 圖片串流.Dispose()
            圖片串流 = Nothing
            ConnOpen()
            ' This first query only tests whether any image exists for the customer, style number,
            ' style name and this colour.
            SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(DataGridView1.Rows(0).Cells("客戶").Value) & "' AND 形體號 LIKE N'" & SqlText(DataGridView1.Rows(0).Cells("型體號碼").Value) & "' AND 形體名 LIKE N'" & SqlText(DataGridView1.Rows(0).Cells("型體名稱").Value) & "' AND 顏色 LIKE N'" & SqlText(DataGridView2.Rows(v).Cells("顏色").Value) & "'"
            CmdSet_For_dr()
            If dr.Read Then

                Dim Gb() As Byte
                Dim ms As MemoryStream
                PictureBox1.Image = Nothing
                ConnOpen()
                ' The same query is rerun to read the bytes; if several rows came back, each would
                ' replace the last, but TOP(1) limits it to one.
                SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(DataGridView1.Rows(0).Cells("客戶").Value) & "' AND 形體號 LIKE N'" & SqlText(DataGridView1.Rows(0).Cells("型體號碼").Value) & "' AND 形體名 LIKE N'" & SqlText(DataGridView1.Rows(0).Cells("型體名稱").Value) & "' AND 顏色 LIKE N'" & SqlText(DataGridView2.Rows(v).Cells("顏色").Value) & "'"
                CmdSet_For_dr()
                Do While dr.Read
                    Gb = New Byte() {}
                    Gb = dr("圖片")
                    ms = New MemoryStream(Gb)
                    ' The stream is stored in the field rather than disposed, so the image stays
                    ' valid until the next colour.
                    PictureBox1.Image = Image.FromStream(ms)
                    圖片串流 = ms
                Loop
                conn.Close()
                HH(xlApp, xlSheet)
            Else
                ' With no image the note goes in column 28 of the colour header row and HH is not
                ' called.
                xlSheet.Cells(Q1 + N2 + N4 + N5 + 14, 28) = "系統中無圖片"
                conn.Close()
            End If
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

            ' N3 must start at 0 because inside the category loop it equals the current w, giving
            ' each category its own heading row below the part rows already written.
            N3 = 0
            For w = 0 To DataGridView3.Rows.Count - 1
                ' The category heading goes in column 2, one row after the part heading once N6 is
                ' added.
                xlSheet.Cells(w + N2 + N4 + N5 + 17 + N6, 2) = DataGridView3.Rows(w).Cells("部件類別").Value

                N10 = w + N2 + N4 + N5 + N6
                CC(xlApp, xlSheet)

                DataGridView4.DataSource = Nothing
                ds3.Clear()
                DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
                DataGridView4.ColumnHeadersHeight = 25
                DataGridView4.AllowUserToAddRows = False
                ConnOpen()
                ' The part name is matched as a prefix (value followed by %), so the category
                ' label picks up every part whose name starts with it, limited to this order,
                ' version and colour serial number.
                SQL1 = "SELECT PAO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號 FROM 預告訂單部件表 WHERE (PAO LIKE N'" & SqlText(列印用SQL) & "') AND (版次 LIKE N'" & SqlText(列印用SQL2) & "') AND (流水號 LIKE N'" & SqlText(DataGridView2.Rows(v).Cells("流水號").Value) & "') AND (部件 LIKE N'" & SqlText(DataGridView3.Rows(w).Cells("部件").Value) & "%') ORDER BY 項次, 部件"
                CmdSet_For_DGV()
                da.Fill(ds3)
                DataGridView4.DataSource = ds3.Tables(0)
                conn.Close()
                N1 = 0
                ' Part rows start at offset 18; N2 holds part rows already written and N3 one per
                ' earlier category, so each category's parts follow its own heading.
                For i = 0 To DataGridView4.Rows.Count - 1

                    xlSheet.Cells(i + N2 + N3 + N8 + N5 + N6 + N7 + 18, 1) = DataGridView2.Rows(v).Cells("項次").Value
                    xlSheet.Cells(i + N2 + N3 + N8 + N5 + N6 + N7 + 18, 2) = DataGridView4.Rows(i).Cells("部件").Value
                    xlSheet.Cells(i + N2 + N3 + N8 + N5 + N6 + N7 + 18, 8) = DataGridView4.Rows(i).Cells("材料名稱").Value
                    xlSheet.Cells(i + N2 + N3 + N8 + N5 + N6 + N7 + 18, 14) = DataGridView4.Rows(i).Cells("材料說明").Value
                    xlSheet.Cells(i + N2 + N3 + N8 + N5 + N6 + N7 + 18, 20) = DataGridView4.Rows(i).Cells("廠商").Value
                    xlSheet.Cells(i + N2 + N3 + N8 + N5 + N6 + N7 + 18, 24) = DataGridView4.Rows(i).Cells("備註").Value

                    ' Both length flags are recomputed for every row right before DD runs, so they
                    ' describe only the current row.
                    If Len(DataGridView4.Rows(i).Cells("材料名稱").Value) > 45 Then
                        ww1 = True
                    Else
                        ww1 = False
                    End If

                    If Len(DataGridView4.Rows(i).Cells("備註").Value) > 25 Then
                        ww2 = True
                    Else
                        ww2 = False
                    End If

                    ' After the loop N1 holds this category's part count, and zero when no parts
                    ' matched.
                    N1 = i + 1
                    N11 = i + N2 + N3 + N8 + N5 + N6 + N7
                    DD(xlApp, xlSheet)

                Next

                ' N2 grows by this category's part count and N3 becomes the number of categories
                ' done, ready for the next w.
                N2 += N1
                N3 = w + 1
            Next
            ' After all categories, N4 adds one row per category plus one more, and N8 adds the
            ' category count, moving the next colour block below this one.
            N4 = N4 + N3 + 1

            N8 += N3
            ' Bold is applied to whatever range Excel currently has selected, so it depends on
            ' which cells the helper calls before it last selected.
            Dim sel As Object = xlApp.Selection
            sel.Font.Bold = True
            sel = Nothing
            ' N5 adds two spacer rows between colour blocks.
            N5 += 2
            EE(xlApp, xlSheet)
            ' Q1 counts colours written on this sheet and is cleared again only at the next page
            ' boundary.
            Q1 += 1

        Next
        ' The last sheet gets the same FF call that earlier sheets received when their pages were
        ' closed.
        FF(xlApp, xlSheet)
        ' Setting PrintArea to an empty string removes any print area set during the build.
        xlSheet.PageSetup.PrintArea = ""
        ' Selecting all cells and then B1 leaves a single cell selected, clearing any earlier
        ' selection.
        xlApp.Cells.Select()
        xlSheet.Range("B1").Select()
        ' Excel is minimized but not closed, so the workbook stays open for the user after the
        ' form closes.
        xlApp.Application.WindowState = Excel.XlWindowState.xlMinimized
        MsgBox("列印完成")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns any cell value into text and doubles each single quote so it fits inside an N'...'
    ''' literal; Convert.ToString gives an empty string for Nothing or DBNull.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

End Class
