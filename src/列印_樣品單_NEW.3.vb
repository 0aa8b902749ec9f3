' Fills an Excel worksheet, held in the form's xlSheet along with xlApp, with one sample order
' laid out as a printable sheet. The header comes from the first row of DataGridView1. Two lookups
' against 中皮結構 and 中底做法 add detail rows, and a cascade of picture queries loads one image into
' PictureBox1. Part names from DataGridView3 become row labels and colour rows from DataGridView2
' become columns. Matching DataGridView4 rows fill each part-and-colour cell, and remarks from
' DataGridView5 follow. Database access uses shared members: the query text goes into SQL1 before
' CmdSet_For_dr, results are read from dr, and conn is closed afterwards.
Partial Public Class 列印_樣品單_NEW
    Inherits Form

    ''' <summary>
    ''' Writes the whole sheet top to bottom in one pass and sets the shared counters N1, N3, N4 and
    ''' N5 on the way. It needs DataGridView1 to have at least a row 0, because every header cell
    ''' reads from it. The helpers AA, BB, CC, FF and DD are called at fixed points with xlApp and
    ''' xlSheet, so their order relative to the cell writes is kept as is.
    ''' </summary>
    Private Sub 列印1()
        '一行一行把資料填進EXCEL
        xlSheet.Cells(1, 1) = "範例企業集團  Example Industries Group"

        ' The title in D1 depends on the 狀態 text of row 0. The comparison is an exact string
        ' match, and the last literal includes a trailing space. If no branch matches, D1 is left
        ' unwritten.
        If DataGridView1.Rows(0).Cells("狀態").Value.ToString = "DEVELOPMENT" Then
            xlSheet.Cells(1, 4) = "DEVELOPMENT SAMPLE ORDER (開發樣品單)"
        ElseIf DataGridView1.Rows(0).Cells("狀態").Value.ToString = "SALES" Then
            xlSheet.Cells(1, 4) = "SALES SAMPLE ORDER (銷樣樣品單)"
        ElseIf DataGridView1.Rows(0).Cells("狀態").Value.ToString = "CONFIRMATION" Then
            xlSheet.Cells(1, 4) = "CONFIRMATION SAMPLE ORDER (確認樣品單)"
        ElseIf DataGridView1.Rows(0).Cells("狀態").Value.ToString = "SHOW" Then
            xlSheet.Cells(1, 4) = "SHOW SAMPLE ORDER (秀展樣品單)"
        ElseIf DataGridView1.Rows(0).Cells("狀態").Value.ToString = "TRIAL " Then
            xlSheet.Cells(1, 4) = "TRIAL SAMPLE ORDER (試穿樣品單)"
        End If

        xlSheet.Cells(2, 1) = "示範市範例路100號"
        xlSheet.Cells(3, 1) = "TEL:000-00000000"
        xlSheet.Cells(3, 4) = "PRINT DATE :"
        ' This is stored as an Excel formula rather than a value, so E3 shows the date on which
        ' the workbook is recalculated, not the date it was generated.
        xlSheet.Cells(3, 5) = "=TODAY()"
        xlSheet.Cells(5, 1) = "S/O # (單號) :"
        xlSheet.Cells(6, 1) = "CUST (客戶) :"
        xlSheet.Cells(7, 1) = "FACTORY (工廠) :"
        xlSheet.Cells(8, 1) = "STYLE # (型體號) :"
        xlSheet.Cells(9, 1) = "STY.NAME (型體名) :"
        xlSheet.Cells(10, 1) = "COUNTRY (國家) :"
        xlSheet.Cells(11, 1) = "PURPOSE (目的) :"
        xlSheet.Cells(12, 1) = "楦頭編號/模具編號 :"

        ' Column B, rows 5 to 12, holds the values for the labels just written in column A. The
        ' row number ties each value to its label, so both blocks must move together.
        xlSheet.Cells(5, 2) = DataGridView1.Rows(0).Cells("SO").Value
        xlSheet.Cells(6, 2) = DataGridView1.Rows(0).Cells("客戶").Value
        xlSheet.Cells(7, 2) = DataGridView1.Rows(0).Cells("工廠").Value
        xlSheet.Cells(8, 2) = DataGridView1.Rows(0).Cells("型體號碼").Value
        xlSheet.Cells(9, 2) = DataGridView1.Rows(0).Cells("型體名稱").Value
        xlSheet.Cells(10, 2) = DataGridView1.Rows(0).Cells("國家").Value
        xlSheet.Cells(11, 2) = DataGridView1.Rows(0).Cells("狀態").Value
        ' Produces "楦頭編號/模具編號" in one cell. The slash is written even when either side is blank.
        xlSheet.Cells(12, 2) = DataGridView1.Rows(0).Cells("楦頭編號").Value & "/" & DataGridView1.Rows(0).Cells("模具編號").Value

        xlSheet.Cells(5, 3) = "EDITION (版次) :"
        xlSheet.Cells(6, 3) = "SEASON (季節) :"
        xlSheet.Cells(7, 3) = "ISS. DATE (制單日期) :"
        xlSheet.Cells(8, 3) = "ETD (預計寄出日期) :"
        xlSheet.Cells(9, 3) = "REQ. BY :"
        xlSheet.Cells(10, 3) = "INVOICE :"
        xlSheet.Cells(11, 3) = "TOTAL (總數) :"
        xlSheet.Cells(12, 3) = "Construction Name :"

        xlSheet.Cells(5, 4) = DataGridView1.Rows(0).Cells("版次").Value
        xlSheet.Cells(6, 4) = DataGridView1.Rows(0).Cells("季節").Value
        xlSheet.Cells(7, 4) = DataGridView1.Rows(0).Cells("ISS_DATE").Value
        xlSheet.Cells(8, 4) = DataGridView1.Rows(0).Cells("ETA").Value
        xlSheet.Cells(9, 4) = DataGridView1.Rows(0).Cells("REQ").Value
        ' The INVOICE value cell is always written as blank.
        xlSheet.Cells(10, 4) = ""
        xlSheet.Cells(11, 4) = DataGridView1.Rows(0).Cells("數量").Value
        xlSheet.Cells(12, 4) = DataGridView1.Rows(0).Cells("CN").Value

        ConnOpen()
        ' Appending "" turns the cell value into a string, and Replace doubles any single quote so
        ' the value stays inside the N'...' literal. LIKE has no added wildcards, so it behaves as
        ' an equality test unless the value itself contains % or _.
        SQL1 = "SELECT 中皮, 結構 FROM 中皮結構 WHERE 底台 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("C_N").Value & "", "'", "''") & "'"
        CmdSet_For_dr()
        ' AAA1 and AAA2 are reset first so that a missing 中皮結構 row leaves B13 and D13 blank
        ' instead of carrying over older values. Only the first returned row is used.
        AAA1 = ""
        AAA2 = ""
        If dr.Read Then
            AAA1 = dr("中皮")
            AAA2 = dr("結構")
        End If
        conn.Close()
        xlSheet.Cells(13, 1) = "中皮 : " & DataGridView1.Rows(0).Cells("C_N").Value
        xlSheet.Cells(13, 2) = AAA1
        xlSheet.Cells(13, 4) = AAA2

        ConnOpen()
        SQL1 = "SELECT 做法 FROM 中底做法 WHERE 中底 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("中底").Value & "", "'", "''") & "'"
        CmdSet_For_dr()
        ' The same reset-then-read pattern is applied to 中底做法, and only the first row's 做法 goes
        ' into B14.
        AAA1 = ""
        If dr.Read Then
            AAA1 = dr("做法")
        End If
        conn.Close()
        xlSheet.Cells(14, 1) = "中底 : " & DataGridView1.Rows(0).Cells("中底").Value
        xlSheet.Cells(14, 2) = AAA1

        ' Image lookup falls through three levels. The first level matches 鞋型圖片資料庫 on customer,
        ' style number, style name and category 設計圖. The second uses customer and style number
        ' only. The third uses 鞋樣素描圖控制表 by style number. Each level first runs its query as an
        ' existence test, and only when a row exists does it re-run the query to load the bytes.
        PictureBox1.Image = Nothing
        ConnOpen()
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("客戶").Value & "", "'", "''") & "' AND 形體號 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體號碼").Value & "", "'", "''") & "' AND 形體名 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體名稱").Value & "", "'", "''") & "' AND 類別 LIKE N'設計圖' AND 圖片 IS NOT NULL"
        CmdSet_For_dr()
        If dr.Read Then
            PictureBox1.Image = Nothing
            ConnOpen()
            SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("客戶").Value & "", "'", "''") & "' AND 形體號 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體號碼").Value & "", "'", "''") & "' AND 形體名 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體名稱").Value & "", "'", "''") & "' AND 類別 LIKE N'設計圖' AND 圖片 IS NOT NULL"
            CmdSet_For_dr()
            Do While dr.Read
                ' When a query returns several rows, each row replaces the image, so the last row
                ' read wins. The first two levels use TOP(1) and return a single row. The
                ' sketch-table query has no TOP.
                Dim byteBLOBData() As Byte = New Byte(-1) {}
                byteBLOBData = dr("圖片")
                ' The MemoryStream is left open because Image.FromStream needs its source stream
                ' for as long as the image is in use.
                Dim stmBLOBData As New System.IO.MemoryStream(byteBLOBData)
                PictureBox1.Image = System.Drawing.Image.FromStream(stmBLOBData)
            Loop
            conn.Close()
        Else
            PictureBox1.Image = Nothing
            ConnOpen()
            SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("客戶").Value & "", "'", "''") & "' AND 形體號 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體號碼").Value & "", "'", "''") & "' AND 圖片 IS NOT NULL"
            CmdSet_For_dr()
            If dr.Read Then
                PictureBox1.Image = Nothing
                ConnOpen()
                SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("客戶").Value & "", "'", "''") & "' AND 形體號 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體號碼").Value & "", "'", "''") & "' AND 圖片 IS NOT NULL"
                CmdSet_For_dr()
                Do While dr.Read
                    Dim byteBLOBData() As Byte = New Byte(-1) {}
                    byteBLOBData = dr("圖片")
                    Dim stmBLOBData As New System.IO.MemoryStream(byteBLOBData)
                    PictureBox1.Image = System.Drawing.Image.FromStream(stmBLOBData)
                Loop
                conn.Close()
            Else
                PictureBox1.Image = Nothing
                ConnOpen()
                SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體號碼").Value & "", "'", "''") & "' AND 圖片 IS NOT NULL"
                CmdSet_For_dr()
                If dr.Read Then
                    PictureBox1.Image = Nothing
                    ConnOpen()
                    SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE N'" & Replace(DataGridView1.Rows(0).Cells("型體號碼").Value & "", "'", "''") & "' AND 圖片 IS NOT NULL"
                    CmdSet_For_dr()
                    Do While dr.Read
                        Dim byteBLOBData() As Byte = New Byte(-1) {}
                        byteBLOBData = dr("圖片")
                        Dim stmBLOBData As New System.IO.MemoryStream(byteBLOBData)
                        PictureBox1.Image = System.Drawing.Image.FromStream(stmBLOBData)
                    Loop
                    conn.Close()
                Else
                    ' This path is reached when all three levels find nothing. PictureBox1.Image
                    ' stays Nothing, which later produces the "系統中無圖片" note.
                    conn.Close()
                End If
            End If
        End If
        ' Zoom scales the image to fit the box while keeping its aspect ratio.
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

        ' Checks for an image up to 21 times, sleeping 100 ms each time one is absent, for at most
        ' about 2.1 seconds. Once an image is present, AA is called and PictureSick is set to 20,
        ' so the Next step takes it to 21 and the loop ends after a single call to AA.
        For PictureSick = 0 To 20

            If PictureBox1.Image Is Nothing Then
                Threading.Thread.Sleep(100)
            Else
                '將PictureBox的資料貼到EXCEL內
                AA(xlApp, xlSheet)
                PictureSick = 20
            End If
        Next
        ' Without an image, E5 carries a text note in place of the picture.
        If PictureBox1.Image Is Nothing Then
            xlSheet.Cells(5, 5) = "系統中無圖片"
        End If


        '一行一行把資料填進EXCEL
        xlSheet.Cells(16, 1) = "Color (顏色) :"
        xlSheet.Cells(17, 1) = "QTY (數量) :"
        xlSheet.Cells(18, 1) = "SIZE (尺寸) :"


        N1 = 0
        ' Each DataGridView3 part gets one row starting at row 19, and N1 ends as the last part
        ' index. For example, three parts fill rows 19, 20 and 21 with N1 = 2. With no parts, N1
        ' stays 0.
        For i = 0 To DataGridView3.Rows.Count - 1
            xlSheet.Cells(i + 19, 1) = DataGridView3.Rows(i).Cells("部件").Value
            N1 = i
        Next
        ' BB and CC are called once the part labels are in place and N1 is final, before any
        ' colour columns are written.
        BB(xlApp, xlSheet)
        CC(xlApp, xlSheet)

        ' N3 caps the last colour row index at the last row that DataGridView2 actually has. For
        ' example, N2 = 7 with 6 rows gives N3 = 5, while N2 = 2 with 10 rows gives N3 = 2.
        If N2 > DataGridView2.Rows.Count - 1 Then
            N3 = DataGridView2.Rows.Count - 1
        Else
            N3 = N2
        End If

        Dim LLL, CON_P As String
        ' Only two cases write colour columns. With N2 = 3, rows 0 to N3 go to columns B onward.
        ' With N2 above 3, rows 4 to N3 go to columns B onward. Any N2 below 3 writes no colour
        ' columns or material cells.
        If N2 = 3 Then
            For ii = 0 To N3
                ' Colour row ii goes to column ii + 2, so row 0 lands in column B, with colour,
                ' quantity and size on rows 16 to 18.
                xlSheet.Cells(16, ii + 2) = DataGridView2.Rows(ii).Cells("顏色").Value
                xlSheet.Cells(17, ii + 2) = DataGridView2.Rows(ii).Cells("數量").Value
                xlSheet.Cells(18, ii + 2) = DataGridView2.Rows(ii).Cells("SIZE").Value

                LLL = DataGridView2.Rows(ii).Cells("流水號").Value
                ' For each colour column, every part row is matched against DataGridView4 by both
                ' 流水號 and 部件. When several DataGridView4 rows match, the later one overwrites the
                ' cell.
                For i = 0 To DataGridView3.Rows.Count - 1

                    CON_P = DataGridView3.Rows(i).Cells("部件").Value

                    For j = 0 To DataGridView4.Rows.Count - 1


                        If LLL = DataGridView4.Rows(j).Cells("流水號").Value And CON_P = DataGridView4.Rows(j).Cells("部件").Value Then

                            ' This chain covers all 15 non-empty combinations of 材料名稱, 材料說明, 備註
                            ' and 廠商. It joins only the non-empty ones with "-", always in that
                            ' order. For example, name "A", description "", remark "R" and vendor
                            ' "" give "A-R". When all four are empty, no branch runs and the cell
                            ' is left as it was.
                            If DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value


                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value


                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then
                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then
                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("材料說明").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then
                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then
                                xlSheet.Cells(i + 19, ii + 2) = DataGridView4.Rows(j).Cells("廠商").Value
                            End If
                        End If
                    Next
                Next
            Next
        ElseIf N2 > 3 Then
            ' N4 counts printed colours separately from the row index ii. For example, with N2 = 7
            ' and enough rows, rows 4 to 7 go to columns B to E. When N3 is below 4, the loop does
            ' not run.
            N4 = 0
            For ii = 4 To N3
                xlSheet.Cells(16, N4 + 2) = DataGridView2.Rows(ii).Cells("顏色").Value
                xlSheet.Cells(17, N4 + 2) = DataGridView2.Rows(ii).Cells("數量").Value
                xlSheet.Cells(18, N4 + 2) = DataGridView2.Rows(ii).Cells("SIZE").Value

                LLL = DataGridView2.Rows(ii).Cells("流水號").Value
                For i = 0 To DataGridView3.Rows.Count - 1

                    CON_P = DataGridView3.Rows(i).Cells("部件").Value

                    For j = 0 To DataGridView4.Rows.Count - 1


                        If LLL = DataGridView4.Rows(j).Cells("流水號").Value And CON_P = DataGridView4.Rows(j).Cells("部件").Value Then

                            ' This is the same fifteen-way join as in the N2 = 3 branch, but it
                            ' writes to column N4 + 2 instead of ii + 2. Any change to the join
                            ' format has to be made in both chains.
                            If DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value

                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("材料說明").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料說明").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then

                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("備註").Value & "-" & DataGridView4.Rows(j).Cells("廠商").Value


                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString <> "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then
                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料名稱").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString <> "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then
                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("材料說明").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString <> "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString = "" Then
                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("備註").Value
                            ElseIf DataGridView4.Rows(j).Cells("材料名稱").Value.ToString = "" And DataGridView4.Rows(j).Cells("材料說明").Value.ToString = "" And DataGridView4.Rows(j).Cells("備註").Value.ToString = "" And DataGridView4.Rows(j).Cells("廠商").Value.ToString <> "" Then
                                xlSheet.Cells(i + 19, N4 + 2) = DataGridView4.Rows(j).Cells("廠商").Value
                            End If
                        End If
                    Next
                Next
                ' N4 advances once per colour row so that the next colour takes the next column
                ' with no gaps.
                N4 += 1
            Next
        End If

        ' Remarks start one row below the last part row, at row N1 + 20, and are numbered from
        ' 備註1. For example, N1 = 2 puts the first remark on row 22. N5 ends as the last remark
        ' row, and it is left unchanged when DataGridView5 has no rows.
        For Zzz = 0 To DataGridView5.Rows.Count - 1
            xlSheet.Cells(N1 + 20 + Zzz, 1) = "備註" & (Zzz + 1) & ":"
            xlSheet.Cells(N1 + 20 + Zzz, 2) = DataGridView5.Rows(Zzz).Cells("備註").Value.ToString
            N5 = N1 + 20 + Zzz
        Next

        ' FF and then DD run last, after every cell, the image step and N5 have been set.
        FF(xlApp, xlSheet)

        DD(xlApp, xlSheet)

    End Sub

End Class
