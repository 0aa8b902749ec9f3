''' <summary>
''' Declares the 預告訂單轉量產訂單 class, which has no members of its own.
''' </summary>
Public Class 預告訂單轉量產訂單
End Class
