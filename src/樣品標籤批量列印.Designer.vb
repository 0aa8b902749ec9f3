<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品標籤批量列印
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
        Me.季節_cb = New System.Windows.Forms.ComboBox()
        Me.季節1_cb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        '季節_cb
        '
        Me.季節_cb.Location = New System.Drawing.Point(12, 12)
        Me.季節_cb.Name = "季節_cb"
        Me.季節_cb.Size = New System.Drawing.Size(150, 23)
        Me.季節_cb.TabIndex = 0
        '
        '季節1_cb
        '
        Me.季節1_cb.Location = New System.Drawing.Point(12, 43)
        Me.季節1_cb.Name = "季節1_cb"
        Me.季節1_cb.Size = New System.Drawing.Size(150, 23)
        Me.季節1_cb.TabIndex = 1
        '
        '樣品標籤批量列印
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.季節_cb)
        Me.Controls.Add(Me.季節1_cb)
        Me.Name = "樣品標籤批量列印"
        Me.Text = "樣品標籤批量列印"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 季節_cb As ComboBox
    Friend WithEvents 季節1_cb As ComboBox
End Class
