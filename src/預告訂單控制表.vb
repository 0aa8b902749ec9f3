''' <summary>
''' Declares the 預告訂單控制表 class, which has no members of its own.
''' </summary>
Public Class 預告訂單控制表
End Class
