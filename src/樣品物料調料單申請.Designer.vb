<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品物料調料單申請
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
        Me.供應商編碼_cb = New System.Windows.Forms.ComboBox()
        Me.廠商類別_cb = New System.Windows.Forms.ComboBox()
        Me.提取人_cb = New System.Windows.Forms.ComboBox()
        Me.for_cb = New System.Windows.Forms.ComboBox()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月份_cb = New System.Windows.Forms.ComboBox()
        Me.發件人_cb = New System.Windows.Forms.ComboBox()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '樣品物料調料單單號_tb
        '
        Me.樣品物料調料單單號_tb.Location = New System.Drawing.Point(12, 12)
        Me.樣品物料調料單單號_tb.Name = "樣品物料調料單單號_tb"
        Me.樣品物料調料單單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.樣品物料調料單單號_tb.TabIndex = 0
        '
        '供應商編碼_cb
        '
        Me.供應商編碼_cb.Location = New System.Drawing.Point(12, 43)
        Me.供應商編碼_cb.Name = "供應商編碼_cb"
        Me.供應商編碼_cb.Size = New System.Drawing.Size(150, 23)
        Me.供應商編碼_cb.TabIndex = 1
        '
        '廠商類別_cb
        '
        Me.廠商類別_cb.Location = New System.Drawing.Point(12, 74)
        Me.廠商類別_cb.Name = "廠商類別_cb"
        Me.廠商類別_cb.Size = New System.Drawing.Size(150, 23)
        Me.廠商類別_cb.TabIndex = 2
        '
        '提取人_cb
        '
        Me.提取人_cb.Location = New System.Drawing.Point(12, 105)
        Me.提取人_cb.Name = "提取人_cb"
        Me.提取人_cb.Size = New System.Drawing.Size(150, 23)
        Me.提取人_cb.TabIndex = 3
        '
        'for_cb
        '
        Me.for_cb.Location = New System.Drawing.Point(12, 136)
        Me.for_cb.Name = "for_cb"
        Me.for_cb.Size = New System.Drawing.Size(150, 23)
        Me.for_cb.TabIndex = 4
        '
        '年份_cb
        '
        Me.年份_cb.Location = New System.Drawing.Point(12, 167)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(150, 23)
        Me.年份_cb.TabIndex = 5
        '
        '月份_cb
        '
        Me.月份_cb.Location = New System.Drawing.Point(12, 198)
        Me.月份_cb.Name = "月份_cb"
        Me.月份_cb.Size = New System.Drawing.Size(150, 23)
        Me.月份_cb.TabIndex = 6
        '
        '發件人_cb
        '
        Me.發件人_cb.Location = New System.Drawing.Point(12, 229)
        Me.發件人_cb.Name = "發件人_cb"
        Me.發件人_cb.Size = New System.Drawing.Size(150, 23)
        Me.發件人_cb.TabIndex = 7
        '
        '項次_tb
        '
        Me.項次_tb.Location = New System.Drawing.Point(12, 260)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(150, 23)
        Me.項次_tb.TabIndex = 8
        '
        '樣品物料調料單申請
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.樣品物料調料單單號_tb)
        Me.Controls.Add(Me.供應商編碼_cb)
        Me.Controls.Add(Me.廠商類別_cb)
        Me.Controls.Add(Me.提取人_cb)
        Me.Controls.Add(Me.for_cb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.月份_cb)
        Me.Controls.Add(Me.發件人_cb)
        Me.Controls.Add(Me.項次_tb)
        Me.Name = "樣品物料調料單申請"
        Me.Text = "樣品物料調料單申請"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 樣品物料調料單單號_tb As TextBox
    Friend WithEvents 供應商編碼_cb As ComboBox
    Friend WithEvents 廠商類別_cb As ComboBox
    Friend WithEvents 提取人_cb As ComboBox
    Friend WithEvents for_cb As ComboBox
    Friend WithEvents 年份_cb As ComboBox
    Friend WithEvents 月份_cb As ComboBox
    Friend WithEvents 發件人_cb As ComboBox
    Friend WithEvents 項次_tb As TextBox
End Class
