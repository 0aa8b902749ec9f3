Imports NUnit.Framework.Interfaces

<Assembly: 收拾畫面>

''' <summary>
''' After each test, closes the screens still open (except the main and login screens): on Mono, opening a new child while another maximized child is open hangs,
''' and a failed test should not leave its screens to the next test. A regional culture changed by a test is restored too, and the screens' garbage is finalized.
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
        ' Mono's libgdiplus frees fonts and images on the finalizer thread and breaks when that runs while this thread draws
        ' text ("double free or corruption"): the screens' garbage is finalized here, while this thread waits.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
