<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 計算機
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
        Me.顯示_tb = New System.Windows.Forms.TextBox()
        Me.數字7_bt = New System.Windows.Forms.Button()
        Me.數字8_bt = New System.Windows.Forms.Button()
        Me.數字9_bt = New System.Windows.Forms.Button()
        Me.除_bt = New System.Windows.Forms.Button()
        Me.數字4_bt = New System.Windows.Forms.Button()
        Me.數字5_bt = New System.Windows.Forms.Button()
        Me.數字6_bt = New System.Windows.Forms.Button()
        Me.乘_bt = New System.Windows.Forms.Button()
        Me.數字1_bt = New System.Windows.Forms.Button()
        Me.數字2_bt = New System.Windows.Forms.Button()
        Me.數字3_bt = New System.Windows.Forms.Button()
        Me.減_bt = New System.Windows.Forms.Button()
        Me.數字0_bt = New System.Windows.Forms.Button()
        Me.小數點_bt = New System.Windows.Forms.Button()
        Me.等於_bt = New System.Windows.Forms.Button()
        Me.加_bt = New System.Windows.Forms.Button()
        Me.清除_bt = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '顯示_tb
        '
        Me.顯示_tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.顯示_tb.ReadOnly = True
        Me.顯示_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.顯示_tb.Location = New System.Drawing.Point(12, 12)
        Me.顯示_tb.Name = "顯示_tb"
        Me.顯示_tb.Size = New System.Drawing.Size(232, 29)
        Me.顯示_tb.TabIndex = 0
        Me.顯示_tb.Text = "0"
        '
        '數字7_bt
        '
        Me.數字7_bt.Location = New System.Drawing.Point(12, 50)
        Me.數字7_bt.Name = "數字7_bt"
        Me.數字7_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字7_bt.TabIndex = 1
        Me.數字7_bt.Text = "7"
        Me.數字7_bt.UseVisualStyleBackColor = True
        '
        '數字8_bt
        '
        Me.數字8_bt.Location = New System.Drawing.Point(71, 50)
        Me.數字8_bt.Name = "數字8_bt"
        Me.數字8_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字8_bt.TabIndex = 2
        Me.數字8_bt.Text = "8"
        Me.數字8_bt.UseVisualStyleBackColor = True
        '
        '數字9_bt
        '
        Me.數字9_bt.Location = New System.Drawing.Point(130, 50)
        Me.數字9_bt.Name = "數字9_bt"
        Me.數字9_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字9_bt.TabIndex = 3
        Me.數字9_bt.Text = "9"
        Me.數字9_bt.UseVisualStyleBackColor = True
        '
        '除_bt
        '
        Me.除_bt.Location = New System.Drawing.Point(189, 50)
        Me.除_bt.Name = "除_bt"
        Me.除_bt.Size = New System.Drawing.Size(54, 40)
        Me.除_bt.TabIndex = 4
        Me.除_bt.Text = "÷"
        Me.除_bt.UseVisualStyleBackColor = True
        '
        '數字4_bt
        '
        Me.數字4_bt.Location = New System.Drawing.Point(12, 96)
        Me.數字4_bt.Name = "數字4_bt"
        Me.數字4_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字4_bt.TabIndex = 5
        Me.數字4_bt.Text = "4"
        Me.數字4_bt.UseVisualStyleBackColor = True
        '
        '數字5_bt
        '
        Me.數字5_bt.Location = New System.Drawing.Point(71, 96)
        Me.數字5_bt.Name = "數字5_bt"
        Me.數字5_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字5_bt.TabIndex = 6
        Me.數字5_bt.Text = "5"
        Me.數字5_bt.UseVisualStyleBackColor = True
        '
        '數字6_bt
        '
        Me.數字6_bt.Location = New System.Drawing.Point(130, 96)
        Me.數字6_bt.Name = "數字6_bt"
        Me.數字6_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字6_bt.TabIndex = 7
        Me.數字6_bt.Text = "6"
        Me.數字6_bt.UseVisualStyleBackColor = True
        '
        '乘_bt
        '
        Me.乘_bt.Location = New System.Drawing.Point(189, 96)
        Me.乘_bt.Name = "乘_bt"
        Me.乘_bt.Size = New System.Drawing.Size(54, 40)
        Me.乘_bt.TabIndex = 8
        Me.乘_bt.Text = "×"
        Me.乘_bt.UseVisualStyleBackColor = True
        '
        '數字1_bt
        '
        Me.數字1_bt.Location = New System.Drawing.Point(12, 142)
        Me.數字1_bt.Name = "數字1_bt"
        Me.數字1_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字1_bt.TabIndex = 9
        Me.數字1_bt.Text = "1"
        Me.數字1_bt.UseVisualStyleBackColor = True
        '
        '數字2_bt
        '
        Me.數字2_bt.Location = New System.Drawing.Point(71, 142)
        Me.數字2_bt.Name = "數字2_bt"
        Me.數字2_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字2_bt.TabIndex = 10
        Me.數字2_bt.Text = "2"
        Me.數字2_bt.UseVisualStyleBackColor = True
        '
        '數字3_bt
        '
        Me.數字3_bt.Location = New System.Drawing.Point(130, 142)
        Me.數字3_bt.Name = "數字3_bt"
        Me.數字3_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字3_bt.TabIndex = 11
        Me.數字3_bt.Text = "3"
        Me.數字3_bt.UseVisualStyleBackColor = True
        '
        '減_bt
        '
        Me.減_bt.Location = New System.Drawing.Point(189, 142)
        Me.減_bt.Name = "減_bt"
        Me.減_bt.Size = New System.Drawing.Size(54, 40)
        Me.減_bt.TabIndex = 12
        Me.減_bt.Text = "−"
        Me.減_bt.UseVisualStyleBackColor = True
        '
        '數字0_bt
        '
        Me.數字0_bt.Location = New System.Drawing.Point(12, 188)
        Me.數字0_bt.Name = "數字0_bt"
        Me.數字0_bt.Size = New System.Drawing.Size(54, 40)
        Me.數字0_bt.TabIndex = 13
        Me.數字0_bt.Text = "0"
        Me.數字0_bt.UseVisualStyleBackColor = True
        '
        '小數點_bt
        '
        Me.小數點_bt.Location = New System.Drawing.Point(71, 188)
        Me.小數點_bt.Name = "小數點_bt"
        Me.小數點_bt.Size = New System.Drawing.Size(54, 40)
        Me.小數點_bt.TabIndex = 14
        Me.小數點_bt.Text = "."
        Me.小數點_bt.UseVisualStyleBackColor = True
        '
        '等於_bt
        '
        Me.等於_bt.Location = New System.Drawing.Point(130, 188)
        Me.等於_bt.Name = "等於_bt"
        Me.等於_bt.Size = New System.Drawing.Size(54, 40)
        Me.等於_bt.TabIndex = 15
        Me.等於_bt.Text = "="
        Me.等於_bt.UseVisualStyleBackColor = True
        '
        '加_bt
        '
        Me.加_bt.Location = New System.Drawing.Point(189, 188)
        Me.加_bt.Name = "加_bt"
        Me.加_bt.Size = New System.Drawing.Size(54, 40)
        Me.加_bt.TabIndex = 16
        Me.加_bt.Text = "+"
        Me.加_bt.UseVisualStyleBackColor = True
        '
        '清除_bt
        '
        Me.清除_bt.Location = New System.Drawing.Point(12, 234)
        Me.清除_bt.Name = "清除_bt"
        Me.清除_bt.Size = New System.Drawing.Size(232, 36)
        Me.清除_bt.TabIndex = 17
        Me.清除_bt.Text = "C"
        Me.清除_bt.UseVisualStyleBackColor = True
        '
        '計算機
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(256, 282)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Controls.Add(Me.顯示_tb)
        Me.Controls.Add(Me.數字7_bt)
        Me.Controls.Add(Me.數字8_bt)
        Me.Controls.Add(Me.數字9_bt)
        Me.Controls.Add(Me.除_bt)
        Me.Controls.Add(Me.數字4_bt)
        Me.Controls.Add(Me.數字5_bt)
        Me.Controls.Add(Me.數字6_bt)
        Me.Controls.Add(Me.乘_bt)
        Me.Controls.Add(Me.數字1_bt)
        Me.Controls.Add(Me.數字2_bt)
        Me.Controls.Add(Me.數字3_bt)
        Me.Controls.Add(Me.減_bt)
        Me.Controls.Add(Me.數字0_bt)
        Me.Controls.Add(Me.小數點_bt)
        Me.Controls.Add(Me.等於_bt)
        Me.Controls.Add(Me.加_bt)
        Me.Controls.Add(Me.清除_bt)
        Me.Name = "計算機"
        Me.Text = "計算機"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 顯示_tb As TextBox
    Friend WithEvents 數字7_bt As Button
    Friend WithEvents 數字8_bt As Button
    Friend WithEvents 數字9_bt As Button
    Friend WithEvents 除_bt As Button
    Friend WithEvents 數字4_bt As Button
    Friend WithEvents 數字5_bt As Button
    Friend WithEvents 數字6_bt As Button
    Friend WithEvents 乘_bt As Button
    Friend WithEvents 數字1_bt As Button
    Friend WithEvents 數字2_bt As Button
    Friend WithEvents 數字3_bt As Button
    Friend WithEvents 減_bt As Button
    Friend WithEvents 數字0_bt As Button
    Friend WithEvents 小數點_bt As Button
    Friend WithEvents 等於_bt As Button
    Friend WithEvents 加_bt As Button
    Friend WithEvents 清除_bt As Button
End Class
