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
        Me.姓名_lb = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.帳號_lb = New System.Windows.Forms.Label()
        Me.帳號_tb = New System.Windows.Forms.TextBox()
        Me.密碼_lb = New System.Windows.Forms.Label()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.關閉_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '姓名_lb
        '
        Me.姓名_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.姓名_lb.Location = New System.Drawing.Point(12, 15)
        Me.姓名_lb.Name = "姓名_lb"
        Me.姓名_lb.Size = New System.Drawing.Size(60, 23)
        Me.姓名_lb.TabIndex = 0
        Me.姓名_lb.Text = "姓名"
        '
        '姓名_tb
        '
        Me.姓名_tb.ReadOnly = True
        Me.姓名_tb.Location = New System.Drawing.Point(78, 15)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(180, 23)
        Me.姓名_tb.TabIndex = 1
        '
        '帳號_lb
        '
        Me.帳號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.帳號_lb.Location = New System.Drawing.Point(12, 47)
        Me.帳號_lb.Name = "帳號_lb"
        Me.帳號_lb.Size = New System.Drawing.Size(60, 23)
        Me.帳號_lb.TabIndex = 2
        Me.帳號_lb.Text = "帳號"
        '
        '帳號_tb
        '
        Me.帳號_tb.Location = New System.Drawing.Point(78, 47)
        Me.帳號_tb.Name = "帳號_tb"
        Me.帳號_tb.Size = New System.Drawing.Size(180, 23)
        Me.帳號_tb.TabIndex = 3
        '
        '密碼_lb
        '
        Me.密碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.密碼_lb.Location = New System.Drawing.Point(12, 79)
        Me.密碼_lb.Name = "密碼_lb"
        Me.密碼_lb.Size = New System.Drawing.Size(60, 23)
        Me.密碼_lb.TabIndex = 4
        Me.密碼_lb.Text = "新密碼"
        '
        '密碼_tb
        '
        Me.密碼_tb.UseSystemPasswordChar = True
        Me.密碼_tb.Location = New System.Drawing.Point(78, 79)
        Me.密碼_tb.Name = "密碼_tb"
        Me.密碼_tb.Size = New System.Drawing.Size(180, 23)
        Me.密碼_tb.TabIndex = 5
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(78, 114)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(85, 32)
        Me.修改_bt.TabIndex = 6
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '關閉_bt
        '
        Me.關閉_bt.Location = New System.Drawing.Point(173, 114)
        Me.關閉_bt.Name = "關閉_bt"
        Me.關閉_bt.Size = New System.Drawing.Size(85, 32)
        Me.關閉_bt.TabIndex = 7
        Me.關閉_bt.Text = "關閉"
        Me.關閉_bt.UseVisualStyleBackColor = True
        '
        '個人帳號管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 160)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Controls.Add(Me.姓名_lb)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.帳號_lb)
        Me.Controls.Add(Me.帳號_tb)
        Me.Controls.Add(Me.密碼_lb)
        Me.Controls.Add(Me.密碼_tb)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.關閉_bt)
        Me.Name = "個人帳號管理"
        Me.Text = "個人帳號管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 姓名_lb As Label
    Friend WithEvents 帳號_lb As Label
    Friend WithEvents 密碼_lb As Label
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 關閉_bt As Button
    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents 帳號_tb As TextBox
    Friend WithEvents 密碼_tb As TextBox
End Class
