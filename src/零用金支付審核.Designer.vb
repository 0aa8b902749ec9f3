<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 零用金支付審核
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.零用金單號_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '零用金單號_tb
        '
        Me.零用金單號_tb.Location = New System.Drawing.Point(12, 12)
        Me.零用金單號_tb.Name = "零用金單號_tb"
        Me.零用金單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.零用金單號_tb.TabIndex = 0
        '
        '零用金支付審核
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.零用金單號_tb)
        Me.Name = "零用金支付審核"
        Me.Text = "零用金支付審核"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 零用金單號_tb As TextBox
End Class
