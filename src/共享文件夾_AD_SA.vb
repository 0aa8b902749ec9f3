''' <summary>
''' A public class with no members, so it holds no state.
''' </summary>
Public Class 共享文件夾_AD_SA
End Class
