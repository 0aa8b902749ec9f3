Imports NUnit.Framework.Interfaces

<Assembly: 收拾畫面>

''' <summary>
''' 每個測試之後關閉還開著的畫面（主畫面與登入畫面除外）：Mono 在另一個最大化的子畫面開著時開新子畫面會卡住，
''' 失敗的測試也不該把畫面留給下一個測試。測試改過的地區文化也還原。
''' </summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public NotInheritable Class 收拾畫面Attribute
    Inherits Attribute
    Implements ITestAction

    Public ReadOnly Property Targets As ActionTargets Implements ITestAction.Targets
        Get
            Return ActionTargets.Test
        End Get
    End Property

    Private 文化 As Globalization.CultureInfo

    Public Sub BeforeTest(test As ITest) Implements ITestAction.BeforeTest
        文化 = Threading.Thread.CurrentThread.CurrentCulture
    End Sub

    Public Sub AfterTest(test As ITest) Implements ITestAction.AfterTest
        For Each 畫面 In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If TypeOf 畫面 Is Global.JALRORIA.JALRORIA OrElse TypeOf 畫面 Is Global.JALRORIA.LoginForm1 OrElse 畫面.IsDisposed Then Continue For
            畫面.Hide()
            Application.DoEvents()
            畫面.Close()
        Next
        For i = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
        Threading.Thread.CurrentThread.CurrentCulture = 文化
    End Sub
End Class
