<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 個人帳號管理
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
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.帳號_tb = New System.Windows.Forms.TextBox()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '姓名_tb
        '
        Me.姓名_tb.Location = New System.Drawing.Point(12, 12)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(150, 23)
        Me.姓名_tb.TabIndex = 0
        '
        '帳號_tb
        '
        Me.帳號_tb.Location = New System.Drawing.Point(12, 43)
        Me.帳號_tb.Name = "帳號_tb"
        Me.帳號_tb.Size = New System.Drawing.Size(150, 23)
        Me.帳號_tb.TabIndex = 1
        '
        '密碼_tb
        '
        Me.密碼_tb.Location = New System.Drawing.Point(12, 74)
        Me.密碼_tb.Name = "密碼_tb"
        Me.密碼_tb.Size = New System.Drawing.Size(150, 23)
        Me.密碼_tb.TabIndex = 2
        '
        '個人帳號管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.帳號_tb)
        Me.Controls.Add(Me.密碼_tb)
        Me.Name = "個人帳號管理"
        Me.Text = "個人帳號管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents 帳號_tb As TextBox
    Friend WithEvents 密碼_tb As TextBox
End Class
