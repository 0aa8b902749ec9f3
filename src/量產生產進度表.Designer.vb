<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 量產生產進度表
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
        Me.季節_lb = New System.Windows.Forms.Label()
        Me.季節_cb = New System.Windows.Forms.ComboBox()
        Me.客戶_lb = New System.Windows.Forms.Label()
        Me.客戶_cb = New System.Windows.Forms.ComboBox()
        Me.工廠_lb = New System.Windows.Forms.Label()
        Me.工廠_cb = New System.Windows.Forms.ComboBox()
        Me.型體號碼_lb = New System.Windows.Forms.Label()
        Me.型體號碼_cb = New System.Windows.Forms.ComboBox()
        Me.型體名稱_lb = New System.Windows.Forms.Label()
        Me.型體名稱_cb = New System.Windows.Forms.ComboBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.主表單_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '季節_lb
        '
        Me.季節_lb.Location = New System.Drawing.Point(12, 15)
        Me.季節_lb.Name = "季節_lb"
        Me.季節_lb.Size = New System.Drawing.Size(60, 20)
        Me.季節_lb.TabIndex = 0
        Me.季節_lb.Text = "季節"
        '
        '季節_cb
        '
        Me.季節_cb.Location = New System.Drawing.Point(74, 12)
        Me.季節_cb.Name = "季節_cb"
        Me.季節_cb.Size = New System.Drawing.Size(150, 23)
        Me.季節_cb.TabIndex = 1
        '
        '客戶_lb
        '
        Me.客戶_lb.Location = New System.Drawing.Point(234, 15)
        Me.客戶_lb.Name = "客戶_lb"
        Me.客戶_lb.Size = New System.Drawing.Size(60, 20)
        Me.客戶_lb.TabIndex = 2
        Me.客戶_lb.Text = "客戶"
        '
        '客戶_cb
        '
        Me.客戶_cb.Location = New System.Drawing.Point(296, 12)
        Me.客戶_cb.Name = "客戶_cb"
        Me.客戶_cb.Size = New System.Drawing.Size(150, 23)
        Me.客戶_cb.TabIndex = 3
        '
        '工廠_lb
        '
        Me.工廠_lb.Location = New System.Drawing.Point(456, 15)
        Me.工廠_lb.Name = "工廠_lb"
        Me.工廠_lb.Size = New System.Drawing.Size(60, 20)
        Me.工廠_lb.TabIndex = 4
        Me.工廠_lb.Text = "工廠"
        '
        '工廠_cb
        '
        Me.工廠_cb.Location = New System.Drawing.Point(518, 12)
        Me.工廠_cb.Name = "工廠_cb"
        Me.工廠_cb.Size = New System.Drawing.Size(150, 23)
        Me.工廠_cb.TabIndex = 5
        '
        '型體號碼_lb
        '
        Me.型體號碼_lb.Location = New System.Drawing.Point(678, 15)
        Me.型體號碼_lb.Name = "型體號碼_lb"
        Me.型體號碼_lb.Size = New System.Drawing.Size(60, 20)
        Me.型體號碼_lb.TabIndex = 6
        Me.型體號碼_lb.Text = "型體號碼"
        '
        '型體號碼_cb
        '
        Me.型體號碼_cb.Location = New System.Drawing.Point(740, 12)
        Me.型體號碼_cb.Name = "型體號碼_cb"
        Me.型體號碼_cb.Size = New System.Drawing.Size(150, 23)
        Me.型體號碼_cb.TabIndex = 7
        '
        '型體名稱_lb
        '
        Me.型體名稱_lb.Location = New System.Drawing.Point(900, 15)
        Me.型體名稱_lb.Name = "型體名稱_lb"
        Me.型體名稱_lb.Size = New System.Drawing.Size(60, 20)
        Me.型體名稱_lb.TabIndex = 8
        Me.型體名稱_lb.Text = "型體名稱"
        '
        '型體名稱_cb
        '
        Me.型體名稱_cb.Location = New System.Drawing.Point(962, 12)
        Me.型體名稱_cb.Name = "型體名稱_cb"
        Me.型體名稱_cb.Size = New System.Drawing.Size(150, 23)
        Me.型體名稱_cb.TabIndex = 9
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(1122, 11)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(90, 27)
        Me.搜尋_bt.TabIndex = 10
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(1222, 11)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(110, 27)
        Me.列印_bt.TabIndex = 11
        Me.列印_bt.Text = "列印進度表"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '主表單_dgv
        '
        Me.主表單_dgv.AllowUserToAddRows = False
        Me.主表單_dgv.ReadOnly = True
        Me.主表單_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.主表單_dgv.Location = New System.Drawing.Point(12, 48)
        Me.主表單_dgv.Name = "主表單_dgv"
        Me.主表單_dgv.Size = New System.Drawing.Size(1336, 621)
        Me.主表單_dgv.TabIndex = 12
        '
        '量產生產進度表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.季節_lb)
        Me.Controls.Add(Me.季節_cb)
        Me.Controls.Add(Me.客戶_lb)
        Me.Controls.Add(Me.客戶_cb)
        Me.Controls.Add(Me.工廠_lb)
        Me.Controls.Add(Me.工廠_cb)
        Me.Controls.Add(Me.型體號碼_lb)
        Me.Controls.Add(Me.型體號碼_cb)
        Me.Controls.Add(Me.型體名稱_lb)
        Me.Controls.Add(Me.型體名稱_cb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.主表單_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "量產生產進度表"
        Me.Text = "量產生產進度表"
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 季節_lb As Label
    Friend WithEvents 季節_cb As ComboBox
    Friend WithEvents 客戶_lb As Label
    Friend WithEvents 客戶_cb As ComboBox
    Friend WithEvents 工廠_lb As Label
    Friend WithEvents 工廠_cb As ComboBox
    Friend WithEvents 型體號碼_lb As Label
    Friend WithEvents 型體號碼_cb As ComboBox
    Friend WithEvents 型體名稱_lb As Label
    Friend WithEvents 型體名稱_cb As ComboBox
    Friend WithEvents 搜尋_bt As Button
    Friend WithEvents 列印_bt As Button
    Friend WithEvents 主表單_dgv As DataGridView
End Class
