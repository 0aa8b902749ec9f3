<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品物料調料單一覽表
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
        Me.樣品物料調料單單號_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.供應商編碼_cb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        '樣品物料調料單單號_tb
        '
        Me.樣品物料調料單單號_tb.Location = New System.Drawing.Point(12, 12)
        Me.樣品物料調料單單號_tb.Name = "樣品物料調料單單號_tb"
        Me.樣品物料調料單單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.樣品物料調料單單號_tb.TabIndex = 0
        '
        '圖片編碼_tb
        '
        Me.圖片編碼_tb.Location = New System.Drawing.Point(12, 43)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Size = New System.Drawing.Size(150, 23)
        Me.圖片編碼_tb.TabIndex = 1
        '
        '供應商編碼_cb
        '
        Me.供應商編碼_cb.Location = New System.Drawing.Point(12, 74)
        Me.供應商編碼_cb.Name = "供應商編碼_cb"
        Me.供應商編碼_cb.Size = New System.Drawing.Size(150, 23)
        Me.供應商編碼_cb.TabIndex = 2
        '
        '樣品物料調料單一覽表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.樣品物料調料單單號_tb)
        Me.Controls.Add(Me.圖片編碼_tb)
        Me.Controls.Add(Me.供應商編碼_cb)
        Me.Name = "樣品物料調料單一覽表"
        Me.Text = "樣品物料調料單一覽表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 樣品物料調料單單號_tb As TextBox
    Friend WithEvents 圖片編碼_tb As TextBox
    Friend WithEvents 供應商編碼_cb As ComboBox
End Class
