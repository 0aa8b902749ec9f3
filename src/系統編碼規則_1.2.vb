' Windows Forms form that runs its component setup on construction and holds thirteen ReadOnly
' DataSet fields, each created empty with the form and never reassigned, plus an integer field
' starting at zero.
Partial Public Class 系統編碼規則_1
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項

    Private ReadOnly ds As DataSet = New DataSet()
    Private ReadOnly ds1 As DataSet = New DataSet()
    Private ReadOnly ds2 As DataSet = New DataSet()
    Private ReadOnly ds3 As DataSet = New DataSet()
    Private ReadOnly ds4 As DataSet = New DataSet()
    Private ReadOnly ds5 As DataSet = New DataSet()
    Private ReadOnly ds6 As DataSet = New DataSet()
    Private ReadOnly ds7 As DataSet = New DataSet()
    Private ReadOnly ds8 As DataSet = New DataSet()
    Private ReadOnly ds9 As DataSet = New DataSet()
    Private ReadOnly ds10 As DataSet = New DataSet()
    Private ReadOnly ds11 As DataSet = New DataSet()
    Private ReadOnly ds12 As DataSet = New DataSet()
    Private EDR As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit dispose, not when called from the
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
