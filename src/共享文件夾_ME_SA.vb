''' <summary>
''' A public class with no members, so it holds no state.
''' </summary>
Public Class 共享文件夾_ME_SA
End Class
