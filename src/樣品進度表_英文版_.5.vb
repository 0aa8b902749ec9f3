' Fills the "SOCK LINING" column of the 進度表_dgv grid with a numbered list of part details taken
' from the 部件D_dgv grid. A part row belongs to a sheet row when their 流水號 values are equal. 導入D類料
' walks every sheet row, clears its cell, then scans every part row. Each match adds one entry
' built from its 部件 value and whichever of 材料名稱, 材料說明, 備註 and 廠商 are not blank. For each sheet
' row, 資料數 is set and MyModule1.進度條 is called before the scan, and the JALRORIA form's
' ToolStripProgressBar1 and 最終數 are set to 0 after it.
Partial Public Class 樣品進度表_英文版_
    Inherits Form

    ''' <summary>
    ''' Run time grows with the product of the two grids' row counts, because every sheet row
    ''' rescans the whole 部件D_dgv grid. Results exist only in the grid cells; nothing is returned.
    ''' Every column read here (流水號, 部件 and the four detail fields) must exist under exactly that
    ''' name, because a DataGridView Cells lookup by an unknown column name throws.
    ''' </summary>
    Private Sub 導入D類料()
        ' VB evaluates the For bound once, when the loop starts, so rows added to or removed from
        ' 進度表_dgv while this runs do not change how many rows are visited.
        For i As Integer = 0 To 進度表_dgv.Rows.Count - 1
            資料數 = 進度表_dgv.Rows.Count
            ' 資料數 gets the same total row count on every pass. MyModule1.進度條 is then called once
            ' per sheet row, before that row's cell is cleared or filled, so that row's result is
            ' not yet in the grid when the call runs.
            Call MyModule1.進度條()
            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = ""
            ' The cell has just been set to an empty string, so a row with no usable matches is
            ' left blank instead of keeping a list from an earlier run. j starts again at 1 for
            ' every sheet row, so the numbering is per cell, not across the grid.
            Dim j As Integer = 1
            ' Every part row is tested, not only the first match, so one 流水號 can gather any number
            ' of entries. They are numbered in the order the rows currently appear in 部件D_dgv, so
            ' sorting that grid first changes the order inside each cell.
            For k As Integer = 0 To 部件D_dgv.Rows.Count - 1
                ' 流水號 is the only link between the two grids. If 進度表_dgv holds several rows with
                ' the same 流水號, each of them receives the same full list.
                If 進度表_dgv.Rows(i).Cells("流水號").Value = 部件D_dgv.Rows(k).Cells("流水號").Value Then
                    ' j = 1 means nothing has been written to this cell yet, so the text is
                    ' assigned outright; every later entry is appended after a separator. Both
                    ' blocks spell out the same fifteen field layouts, so a change to one layout
                    ' must be made in both to keep the first and later entries alike.
                    If j = 1 Then

                        ' The fifteen branches cover every combination of 材料名稱, 材料說明, 備註 and 廠商 in
                        ' which at least one is not blank. Each writes "j、部件 - " followed by the
                        ' non-blank fields in that fixed order, joined by "-". 部件 is written in
                        ' every branch, even when it is empty. VB's And does not short-circuit, so
                        ' all four ToString calls run in every test; a cell holding Nothing
                        ' throws, while DBNull gives "" and counts as blank. Example: 部件 "Lining",
                        ' 材料名稱 "PU", 材料說明 "", 備註 "", 廠商 "V1" gives "1、Lining - PU-V1".
                        If 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("備註").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = CStr(j) & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("廠商").Value
                        End If
                    Else

                        ' A later entry is appended to the existing text with " " & vbCrLf & " "
                        ' in front. Each entry therefore starts a new line inside the cell,
                        ' leaving a trailing space on the line before and a leading space on the
                        ' new line. Continuing the example, a second match with 部件 "Pad" and only
                        ' 備註 "soft" turns the cell into "1、Lining - PU-V1 " then CRLF then " 2、Pad
                        ' - soft". The cell's current Value is joined with &, so it is read back
                        ' as text each time; the separator is added only here, never before the
                        ' first entry.
                        If 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value

                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then

                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("材料說明").Value

                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value

                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("備註").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value

                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("備註").Value & "-" & 部件D_dgv.Rows(k).Cells("廠商").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料名稱").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("材料說明").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("備註").Value
                        ElseIf 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("備註").Value.ToString = "" And 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(i).Cells("SOCK LINING").Value = 進度表_dgv.Rows(i).Cells("SOCK LINING").Value & " " & vbCrLf & " " & j & "、" & 部件D_dgv.Rows(k).Cells("部件").Value & " - " & 部件D_dgv.Rows(k).Cells("廠商").Value
                        End If
                    End If
                    ' j counts only matching part rows that wrote text. A row whose four fields
                    ' are all blank matches no branch, writes nothing and takes no number, so
                    ' the next row is still the first.
                    If 部件D_dgv.Rows(k).Cells("材料名稱").Value.ToString <> "" Or 部件D_dgv.Rows(k).Cells("材料說明").Value.ToString <> "" Or 部件D_dgv.Rows(k).Cells("備註").Value.ToString <> "" Or 部件D_dgv.Rows(k).Cells("廠商").Value.ToString <> "" Then j += 1
                End If
            Next
            ' Put the progress bar on the JALRORIA form back to 0 once each sheet row is finished.
            ' 最終數 is also set back to 0 here, before the next row and its call to MyModule1.進度條.
            My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
            最終數 = 0
        Next
    End Sub
End Class
