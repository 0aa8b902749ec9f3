' Fills the OTHER column of the progress grid with a numbered, multi-line summary of the parts in
' 部件F_dgv that share each row's 流水號. 導入F類料 walks every row of 進度表_dgv, clears its OTHER cell, then
' scans the whole parts grid and writes or appends one entry for each matching part that has at
' least one of its four descriptive fields filled. Both grids must already hold their rows before
' the call, because the method reads them directly and keeps no state of its own between calls.
' For each progress row it sets 全域變數.資料數 and calls 全域變數.MyModule1.進度條, and once all rows are done
' it sets ToolStripProgressBar1 on the JALRORIA form to 0 and 全域變數.最終數 to 0.
Partial Public Class 樣品進度表_英文版_
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds OTHER from scratch for every progress row on each call, so running it twice gives
    ''' the same text rather than doubling it. The result depends only on the current contents of
    ''' both grids and on the order of the rows in 部件F_dgv. Only the OTHER column of 進度表_dgv is
    ''' written; 部件F_dgv is read and never changed.
    ''' </summary>
    Private Sub 導入F類料()
        ' One pass per progress row. With an empty 進度表_dgv the body never runs and only the two
        ' resets after the loop take effect. A VB For loop reads its upper bound once on entry, so
        ' rows added or removed during the pass are not picked up.
        For i = 0 To 進度表_dgv.Rows.Count - 1
            全域變數.資料數 = 進度表_dgv.Rows.Count
            ' 全域變數.資料數 is reassigned the same total on every pass, and 進度條 is called once per
            ' progress row before that row's text is built. With 5 progress rows it therefore runs
            ' 5 times, each time with 資料數 equal to 5.
            Call 全域變數.MyModule1.進度條()
            進度表_dgv.Rows(i).Cells("OTHER").Value = ""
            ' n is the entry number inside the current row's OTHER text and starts again at 1 for
            ' each progress row. While it is still 1, nothing has been written for this row yet,
            ' so it also decides whether the next matching part starts the text or is appended to
            ' it.
            Dim n As Integer = 1
            ' Every part row is checked against every progress row, so the work grows as progress
            ' rows times part rows; 10 progress rows and 200 parts make 2,000 comparisons.
            ' Matching parts are numbered in the order they appear in 部件F_dgv, so reordering or
            ' re-sorting that grid renumbers the entries.
            For j = 0 To 部件F_dgv.Rows.Count - 1
                ' A part is linked to a progress row only by equal 流水號 cell values. Any number of
                ' parts may match the same row, and each one that has text becomes its own
                ' numbered entry; parts whose 流水號 matches no progress row are never written
                ' anywhere.
                If 進度表_dgv.Rows(i).Cells("流水號").Value = 部件F_dgv.Rows(j).Cells("流水號").Value Then
                    ' The first entry starts the text with no separator in front of it; every
                    ' later entry goes through the Else branch, which puts a line break before it.
                    If n = 1 Then
                        ' The fifteen branches cover every pattern of the four fields except all
                        ' empty. Each writes n, then "、", then 部件, then " - ", followed by only
                        ' the non-empty fields in the fixed order 材料名稱, 材料說明, 備註, 廠商, joined by
                        ' "-". Example: 部件 A, 材料名稱 X, 材料說明 empty, 備註 Y, 廠商 empty gives "1、A -
                        ' X-Y". 部件 is written as it stands, even when empty. ToString is called on
                        ' each cell's Value directly, so all four cells must hold a value; a
                        ' DBNull value converts to an empty string and counts as empty.
                        If 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("廠商").Value
                        End If
                        ' n advances only once the first entry has written text. A part whose four
                        ' fields are all empty matches no branch, adds no text and takes no number.
                        If Convert.ToString(進度表_dgv.Rows(i).Cells("OTHER").Value) <> "" Then n = n + 1
                    Else
                        ' Later entries are appended to the existing text with a space, a line
                        ' break and another space in front, using the same fifteen field patterns
                        ' as the first entry. Continuing the example, a second matching part B
                        ' with only 廠商 Z makes the cell "1、A - X-Y " with a trailing space, then a
                        ' line break, then " 2、B - Z". A part whose four fields are all empty
                        ' falls through every branch and leaves the text as it was.
                        If 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("材料說明").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("備註").Value & "-" & 部件F_dgv.Rows(j).Cells("廠商").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料名稱").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("材料說明").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("備註").Value
                        ElseIf 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("備註").Value.ToString = "" And 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("OTHER").Value = 進度表_dgv.Rows(i).Cells("OTHER").Value & " " & vbNewLine & " " & n & "、" & 部件F_dgv.Rows(j).Cells("部件").Value & " - " & 部件F_dgv.Rows(j).Cells("廠商").Value
                        End If
                        ' Here too the count advances only when text was added, so a part whose
                        ' four fields are all empty takes no number.
                        If 部件F_dgv.Rows(j).Cells("材料名稱").Value.ToString <> "" Or 部件F_dgv.Rows(j).Cells("材料說明").Value.ToString <> "" Or 部件F_dgv.Rows(j).Cells("備註").Value.ToString <> "" Or 部件F_dgv.Rows(j).Cells("廠商").Value.ToString <> "" Then n = n + 1
                    End If
                End If
            Next
        Next
        ' Runs once after every row has been built, not inside the loop: the progress bar on the
        ' JALRORIA form instance reached through My.Forms is set back to 0, and the shared value
        ' 全域變數.最終數 is cleared as well.
        My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
        全域變數.最終數 = 0

    End Sub


End Class
