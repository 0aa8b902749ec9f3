Partial Public Class 樣品進度表_英文版_
    Inherits Form

    ''' <summary>
    ''' Fills the UPPER column of the schedule grid from the parts grid, matching rows by 流水號. Both
    ''' grids must already be loaded, and they must have the columns named here, or the Cells
    ''' lookups throw.
    ''' </summary>
    Private Sub 導入A類料()

        ' The outer With makes .Rows mean the schedule grid for the loop header and the clearing
        ' step. The inner With below takes over the same shorthand until its End With.
        With 進度表_dgv
            ' There is one pass per schedule row. With no schedule rows the body never runs and
            ' only the reset after the loops happens. The progress counter is set to the same row
            ' count on every pass, and the progress call runs once per schedule row, not once per
            ' part compared.
            For I = 0 To .Rows.Count - 1

                全域變數.資料數 = 進度表_dgv.Rows.Count
                全域變數.MyModule1.進度條()
                ' Clearing first means a rerun rebuilds the text instead of appending to the old
                ' one. A schedule row with no matching parts is left as "".
                .Rows(I).Cells("UPPER").Value = ""
                ' n restarts at 1 for each schedule row. The n = 1 test below decides between
                ' overwriting the cell and appending to it.
                Dim n As Integer = 1
                ' Inside this With, .Rows refers to the parts grid, so every read and write on the
                ' schedule grid must name 進度表_dgv explicitly. Otherwise it would silently hit
                ' 部件A_dgv.
                With 部件A_dgv
                    ' The bound is read from 部件A_dgv because the inner With is in effect. If that
                    ' grid is empty, every schedule row keeps the "" written above. The 流水號 test
                    ' compares two Object values with late-bound =, which compiles only with
                    ' Option Strict Off.
                    For T = 0 To .Rows.Count - 1
                        ' Every part row is scanned for every schedule row, so the cost grows with
                        ' both row counts. Entries are listed in the parts grid's row order, and
                        ' duplicate parts each get their own number.
                        If 進度表_dgv.Rows(I).Cells("流水號").Value = .Rows(T).Cells("流水號").Value Then
                            ' n = 1 means nothing has been written for this schedule row yet, not
                            ' that this is the first matching part. A matching part with all four
                            ' fields empty leaves n at 1, so the next match still overwrites the
                            ' cell instead of appending to it.
                            If n = 1 Then
                                ' The fifteen branches cover every combination of the four fields
                                ' except all-empty. Non-empty fields always appear in the order
                                ' material name, description, remark, supplier, joined by "-". 部件
                                ' is written without any empty check. Example: n=2, part "Toe",
                                ' name "PU", description and remark empty, supplier "X" gives
                                ' "2、Toe - PU-X".
                                If .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' And, not AndAlso, is used, so all four ToString calls run in
                                ' every condition reached. A cell holding Nothing throws here
                                ' instead of counting as empty. The four tests together fix one
                                ' exact empty/non-empty pattern, so only one branch can match and
                                ' their order does not matter. Example: name "PU", description
                                ' "Soft", remark "Gloss", supplier empty gives "1、Toe -
                                ' PU-Soft-Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value
                                ' With the remark empty, the remark and its dash are dropped
                                ' instead of leaving "--". Example: "PU", "Soft", "", "X" gives
                                ' "1、Toe - PU-Soft-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' Description empty. Example: "PU", "", "Gloss", "X" gives "1、Toe
                                ' - PU-Gloss-X", so the text alone does not show which field was
                                ' missing.
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' Name empty, so the text after " - " starts with the description.
                                ' Example: "", "Soft", "Gloss", "X" gives "1、Toe - Soft-Gloss-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' From here the branches cover exactly two non-empty fields. Name
                                ' and description only: "PU", "Soft" gives "1、Toe - PU-Soft".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value
                                ' Name and remark only: "PU" and "Gloss" give "1、Toe - PU-Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("備註").Value
                                ' Description and remark only: "Soft" and "Gloss" give "1、Toe -
                                ' Soft-Gloss". The branch above gives the same text for name
                                ' "Soft" with remark "Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value
                                ' Name and supplier only: "PU" and "X" give "1、Toe - PU-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' Description and supplier only: "Soft" and "X" give "1、Toe -
                                ' Soft-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' Remark and supplier only, the last two-field case: "Gloss" and
                                ' "X" give "1、Toe - Gloss-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' The single-field cases start here. The entry is the number, the
                                ' part, " - " and that one field, with no trailing dash. Name
                                ' only: "PU" gives "1、Toe - PU".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value
                                ' Description only: "Soft" gives "1、Toe - Soft".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value
                                ' Remark only: "Gloss" gives "1、Toe - Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("備註").Value
                                ' Supplier only, the last branch. If all four fields are empty,
                                ' none of the fifteen matches, the cell keeps "" and n stays 1.
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("廠商").Value
                                End If
                            Else
                                ' Every entry after the first is appended after " ", a CRLF and "
                                ' ". The cell therefore needs to display multi-line text. Example:
                                ' "1、Sole - Rubber" becomes "1、Sole - Rubber " + CRLF + " 2、Toe -
                                ' PU-X".
                                If .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' This table holds the same fifteen patterns as the first-entry
                                ' table, with the same field order. A format change must be made
                                ' in both, or entry 1 and the later entries will read differently.
                                ' Example: n=2 with "PU", "Soft", "Gloss" and an empty supplier
                                ' appends " " CRLF " 2、Toe - PU-Soft-Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value
                                ' The appended value is the cell's current Object joined with &.
                                ' The first-entry branch already stored a String there, and each
                                ' later entry adds one line.
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("廠商").Value
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' Name empty in a later entry: with n=2, "", "Soft", "Gloss", "X"
                                ' appends a line reading " 2、Toe - Soft-Gloss-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' The two-field cases in the append table follow the same order as
                                ' above. With n=3, "PU" and "Soft" append " " CRLF " 3、Toe -
                                ' PU-Soft".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("材料說明").Value
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("備註").Value
                                ' Description and remark only: with n=2 the new line reads " 2、Toe
                                ' - Soft-Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("備註").Value
                                ' Name and supplier only: with n=2 the new line reads " 2、Toe -
                                ' PU-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value & "-" & .Rows(T).Cells("廠商").Value
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' Remark and supplier only: with n=2 the new line reads " 2、Toe -
                                ' Gloss-X".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("備註").Value & "-" & .Rows(T).Cells("廠商").Value
                                ' The single-field cases in the append table start here. The new
                                ' line ends with that one field and no trailing dash.
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString <> "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料名稱").Value
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString <> "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("材料說明").Value
                                ' Remark only: with n=2 the new line reads " 2、Toe - Gloss".
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString <> "" And .Rows(T).Cells("廠商").Value.ToString = "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("備註").Value
                                ' This is the last branch. When all four fields are empty, no
                                ' branch matches, so nothing is appended, not even the line break,
                                ' and no blank line appears in the cell.
                                ElseIf .Rows(T).Cells("材料名稱").Value.ToString = "" And .Rows(T).Cells("材料說明").Value.ToString = "" And .Rows(T).Cells("備註").Value.ToString = "" And .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                    進度表_dgv.Rows(I).Cells("UPPER").Value = 進度表_dgv.Rows(I).Cells("UPPER").Value & " " & vbCrLf & " " & n & "、" & .Rows(T).Cells("部件").Value & " - " & .Rows(T).Cells("廠商").Value
                                End If
                            End If
                            ' n advances only when a branch wrote something. A part whose
                            ' four fields are all empty uses no number, and the next match
                            ' still takes the first-entry branch.
                            If .Rows(T).Cells("材料名稱").Value.ToString <> "" Or .Rows(T).Cells("材料說明").Value.ToString <> "" Or .Rows(T).Cells("備註").Value.ToString <> "" Or .Rows(T).Cells("廠商").Value.ToString <> "" Then
                                ' n stays one more than the number of entries already written for
                                ' this schedule row. Example: three matches where the second has
                                ' all four fields empty give entries numbered 1 and 2, and n ends
                                ' at 3. The test repeats the same four ToString reads, so it is
                                ' true exactly when some branch above wrote.
                                n = n + 1
                            End If
                        End If
                    Next
                End With
            Next
        End With
        ' Runs only after every schedule row is processed. It returns the progress bar and its
        ' counter to zero for the next run.
        My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
        全域變數.最終數 = 0
    End Sub

End Class
