<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 一般物料請購單一覽表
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
        Me.一般物料請購單號_tb = New System.Windows.Forms.TextBox()
        Me.帳本編號_cb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        '一般物料請購單號_tb
        '
        Me.一般物料請購單號_tb.Location = New System.Drawing.Point(12, 12)
        Me.一般物料請購單號_tb.Name = "一般物料請購單號_tb"
        Me.一般物料請購單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.一般物料請購單號_tb.TabIndex = 0
        '
        '帳本編號_cb
        '
        Me.帳本編號_cb.Location = New System.Drawing.Point(12, 43)
        Me.帳本編號_cb.Name = "帳本編號_cb"
        Me.帳本編號_cb.Size = New System.Drawing.Size(150, 23)
        Me.帳本編號_cb.TabIndex = 1
        '
        '一般物料請購單一覽表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.一般物料請購單號_tb)
        Me.Controls.Add(Me.帳本編號_cb)
        Me.Name = "一般物料請購單一覽表"
        Me.Text = "一般物料請購單一覽表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 一般物料請購單號_tb As TextBox
    Friend WithEvents 帳本編號_cb As ComboBox
End Class
