' Rebuilds the BUCKLE text of every row in 進度表_dgv from the rows of 部件C_dgv that carry an equal
' 流水號 value. For each progress row the cell is cleared first. Then the whole of 部件C_dgv is scanned
' in grid order, and each part row with at least one of 材料名稱, 材料說明, 備註 or 廠商 filled becomes a
' numbered line of the form n、部件 - values. Empty values are left out and the rest are joined by
' hyphens in that fixed order. The first line replaces the cell and later lines are appended after
' a line break, so the counter 件 must advance only when a line was written. Shared progress state
' (資料數, 最終數 and the bar on the JALRORIA form) is set before each progress row is processed and
' reset after it.
Imports System.Data.OleDb

Partial Public Class 樣品進度表_英文版_
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in place on the two grids and returns nothing. The whole of 部件C_dgv is scanned once
    ''' per progress row, so the cost is the product of the two row counts. Running it again gives
    ''' the same text, because BUCKLE is cleared at the start of each row instead of being appended
    ''' to.
    ''' </summary>
    Private Sub 導入C類料()

        '--------------20210215-------------因為導入部件表時有判斷新增的料號，不一定是插入在最下面的，所以要再判斷一次料號
        For p As Integer = 0 To 進度表_dgv.Rows.Count - 1 Step +1
            資料數 = 進度表_dgv.Rows.Count
            全域變數.MyModule1.進度條()
            進度表_dgv.Rows(p).Cells("BUCKLE").Value = ""

            ' 件 is the number of the next line to write, and it also records whether any line
            ' exists yet. While it is 1, the next non-empty part row replaces the cell instead of
            ' appending to it. It restarts at 1 for each progress row, so numbering is per serial
            ' number.
            Dim 件 As Integer = 1
            ' Part rows are read top to bottom, so the numbering follows their order in 部件C_dgv
            ' and not any order of the part names.
            For z As Integer = 0 To 部件C_dgv.Rows.Count - 1 Step +1
                ' Only part rows whose 流水號 equals this progress row's 流水號 contribute. A progress
                ' row with no matching part row keeps the empty BUCKLE set just above.
                If 進度表_dgv.Rows(p).Cells("流水號").Value = 部件C_dgv.Rows(z).Cells("流水號").Value Then
                    ' The first-line branch writes no leading break, so the cell never starts with
                    ' a blank line.
                    If 件 = 1 Then
                        ' The fifteen branches below cover every combination of the four values in
                        ' which at least one is non-empty, always in the order 材料名稱, 材料說明, 備註, 廠商.
                        ' For example, 部件 X with 材料名稱 M and 廠商 V and the others empty gives 1、X -
                        ' M-V. When all four are empty, no branch fires. 部件 itself is not tested,
                        ' so an empty 部件 still yields a line such as 1、 - M.
                        If 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("廠商").Value
                        End If
                        ' The counter moves only when a branch actually wrote text. If the first
                        ' matching part row has all four values empty, BUCKLE is still the empty
                        ' string set at the start, 件 stays 1, and the next matching row is again
                        ' treated as the first line. Concatenating with an empty string turns a
                        ' Nothing cell value into an empty string, so the comparison works either
                        ' way.
                        If 進度表_dgv.Rows(p).Cells("BUCKLE").Value & "" <> "" Then 件 = 件 + 1
                    Else
                        ' Later lines use the same fifteen cases but append to the existing text,
                        ' joined by a space, a line break and a space. So after 1、X - M-V the cell
                        ' continues on a new line with  2、Y - D for a row having only 材料說明 D. A
                        ' part row with all four values empty again adds nothing.
                        If 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("材料說明").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("備註").Value & "-" & 部件C_dgv.Rows(z).Cells("廠商").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料名稱").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("材料說明").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString = "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("備註").Value
                        ElseIf 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("備註").Value.ToString = "" And 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then
                            進度表_dgv.Rows(p).Cells("BUCKLE").Value = 進度表_dgv.Rows(p).Cells("BUCKLE").Value & " " & vbNewLine & " " & 件 & "、" & 部件C_dgv.Rows(z).Cells("部件").Value & " - " & 部件C_dgv.Rows(z).Cells("廠商").Value
                        End If
                        ' The test here is on the part row itself rather than on the cell. After
                        ' the first line the cell is already non-empty, so it could not show
                        ' whether this row added anything. The four-way Or is true exactly when
                        ' one of the fifteen branches above ran, which keeps the numbers
                        ' consecutive. For example, matching rows that give a line, then nothing,
                        ' then a line are numbered 1 and 2, not 1 and 3.
                        If 部件C_dgv.Rows(z).Cells("材料名稱").Value.ToString <> "" Or 部件C_dgv.Rows(z).Cells("材料說明").Value.ToString <> "" Or 部件C_dgv.Rows(z).Cells("備註").Value.ToString <> "" Or 部件C_dgv.Rows(z).Cells("廠商").Value.ToString <> "" Then 件 = 件 + 1
                    End If
                End If
            Next z
            ' Runs once per progress row, after its part scan. It puts the bar on the JALRORIA
            ' form back to 0 and clears 最終數 before the next row sets 資料數 to the progress row count
            ' and calls 進度條 again.
            My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
            最終數 = 0
        Next p
    End Sub
End Class
