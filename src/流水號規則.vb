''' <summary>Numbering rule shared by the new screens: a prefix plus a fixed-width serial number.</summary>
Module 流水號規則
    ''' <summary>Gives the next number after the last one, e.g. ("SU", "SU00041", 5) gives "SU00042"; starts at 1 when there is no last one.</summary>
    Friend Function 下一個編號(前綴 As String, 上一筆 As String, 位數 As Integer) As String
        Return 前綴 & Format(Val(Mid(上一筆, 前綴.Length + 1)) + 1, New String("0"c, 位數))
    End Function
End Module
