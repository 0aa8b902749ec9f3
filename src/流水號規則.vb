''' <summary>新畫面共用的編號規則：前綴加固定位數的流水號。</summary>
Module 流水號規則
    ''' <summary>依上一筆編號得下一筆，例：("SU", "SU00041", 5) 得 "SU00042"；沒有上一筆時從 1 起。</summary>
    Friend Function 下一個編號(前綴 As String, 上一筆 As String, 位數 As Integer) As String
        Return 前綴 & Format(Val(Mid(上一筆, 前綴.Length + 1)) + 1, New String("0"c, 位數))
    End Function
End Module
