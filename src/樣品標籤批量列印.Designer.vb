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

    '注意: 以下為 Windows Form 設計工具所需的程序
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.季節_lb = New System.Windows.Forms.Label()
        Me.季節_cb = New System.Windows.Forms.ComboBox()
        Me.季節1_lb = New System.Windows.Forms.Label()
        Me.季節1_cb = New System.Windows.Forms.ComboBox()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.主表單_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '季節_lb
        '
        Me.季節_lb.AutoSize = True
        Me.季節_lb.ForeColor = System.Drawing.Color.Red
        Me.季節_lb.Location = New System.Drawing.Point(12, 12)
        Me.季節_lb.Name = "季節_lb"
        Me.季節_lb.TabIndex = 0
        Me.季節_lb.Text = "SEASON"
        '
        '季節_cb
        '
        Me.季節_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.季節_cb.FormattingEnabled = True
        Me.季節_cb.Location = New System.Drawing.Point(75, 8)
        Me.季節_cb.Name = "季節_cb"
        Me.季節_cb.Size = New System.Drawing.Size(130, 24)
        Me.季節_cb.TabIndex = 1
        '
        '季節1_lb
        '
        Me.季節1_lb.AutoSize = True
        Me.季節1_lb.ForeColor = System.Drawing.Color.Red
        Me.季節1_lb.Location = New System.Drawing.Point(215, 12)
        Me.季節1_lb.Name = "季節1_lb"
        Me.季節1_lb.TabIndex = 2
        Me.季節1_lb.Text = "CUST"
        '
        '季節1_cb
        '
        Me.季節1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.季節1_cb.FormattingEnabled = True
        Me.季節1_cb.Location = New System.Drawing.Point(256, 8)
        Me.季節1_cb.Name = "季節1_cb"
        Me.季節1_cb.Size = New System.Drawing.Size(200, 24)
        Me.季節1_cb.TabIndex = 3
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(470, 6)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(120, 28)
        Me.列印_bt.TabIndex = 4
        Me.列印_bt.Text = "列印勾選標籤"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '主表單_dgv
        '
        Me.主表單_dgv.AllowUserToAddRows = False
        Me.主表單_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.主表單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主表單_dgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.主表單_dgv.Location = New System.Drawing.Point(12, 40)
        Me.主表單_dgv.Name = "主表單_dgv"
        Me.主表單_dgv.RowHeadersWidth = 5
        Me.主表單_dgv.Size = New System.Drawing.Size(1556, 818)
        Me.主表單_dgv.TabIndex = 5
        '
        '樣品標籤批量列印
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.Controls.Add(Me.季節_lb)
        Me.Controls.Add(Me.季節_cb)
        Me.Controls.Add(Me.季節1_lb)
        Me.Controls.Add(Me.季節1_cb)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.主表單_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "樣品標籤批量列印"
        Me.Text = "樣品標籤批量列印"
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 季節_lb As Label
    Friend WithEvents 季節_cb As ComboBox
    Friend WithEvents 季節1_lb As Label
    Friend WithEvents 季節1_cb As ComboBox
    Friend WithEvents 列印_bt As Button
    Friend WithEvents 主表單_dgv As DataGridView
End Class
