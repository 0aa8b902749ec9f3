<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 量產訂單控制表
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
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.開啟訂單明細表_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.訂單流水號_lb = New System.Windows.Forms.Label()
        Me.訂單流水號_tb = New System.Windows.Forms.TextBox()
        Me.資料流水號_lb = New System.Windows.Forms.Label()
        Me.資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.出貨數量_lb = New System.Windows.Forms.Label()
        Me.出貨數量_tb = New System.Windows.Forms.TextBox()
        Me.時間_lb = New System.Windows.Forms.Label()
        Me.時間_dtp = New System.Windows.Forms.DateTimePicker()
        Me.出貨_bt = New System.Windows.Forms.Button()
        Me.整張出貨_bt = New System.Windows.Forms.Button()
        Me.整張訂單CXL_ch = New System.Windows.Forms.CheckBox()
        Me.CXL_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.主表單_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(12, 12)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(120, 27)
        Me.搜尋_bt.TabIndex = 0
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '開啟訂單明細表_bt
        '
        Me.開啟訂單明細表_bt.Location = New System.Drawing.Point(142, 12)
        Me.開啟訂單明細表_bt.Name = "開啟訂單明細表_bt"
        Me.開啟訂單明細表_bt.Size = New System.Drawing.Size(120, 27)
        Me.開啟訂單明細表_bt.TabIndex = 1
        Me.開啟訂單明細表_bt.Text = "開啟訂單明細表"
        Me.開啟訂單明細表_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(272, 12)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(120, 27)
        Me.列印_bt.TabIndex = 2
        Me.列印_bt.Text = "列印控制表"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '訂單流水號_lb
        '
        Me.訂單流水號_lb.Location = New System.Drawing.Point(12, 51)
        Me.訂單流水號_lb.Name = "訂單流水號_lb"
        Me.訂單流水號_lb.Size = New System.Drawing.Size(75, 20)
        Me.訂單流水號_lb.TabIndex = 3
        Me.訂單流水號_lb.Text = "訂單流水號"
        '
        '訂單流水號_tb
        '
        Me.訂單流水號_tb.ReadOnly = True
        Me.訂單流水號_tb.Location = New System.Drawing.Point(90, 48)
        Me.訂單流水號_tb.Name = "訂單流水號_tb"
        Me.訂單流水號_tb.Size = New System.Drawing.Size(130, 23)
        Me.訂單流水號_tb.TabIndex = 4
        '
        '資料流水號_lb
        '
        Me.資料流水號_lb.Location = New System.Drawing.Point(230, 51)
        Me.資料流水號_lb.Name = "資料流水號_lb"
        Me.資料流水號_lb.Size = New System.Drawing.Size(75, 20)
        Me.資料流水號_lb.TabIndex = 5
        Me.資料流水號_lb.Text = "資料流水號"
        '
        '資料流水號_tb
        '
        Me.資料流水號_tb.ReadOnly = True
        Me.資料流水號_tb.Location = New System.Drawing.Point(308, 48)
        Me.資料流水號_tb.Name = "資料流水號_tb"
        Me.資料流水號_tb.Size = New System.Drawing.Size(130, 23)
        Me.資料流水號_tb.TabIndex = 6
        '
        '出貨數量_lb
        '
        Me.出貨數量_lb.Location = New System.Drawing.Point(448, 51)
        Me.出貨數量_lb.Name = "出貨數量_lb"
        Me.出貨數量_lb.Size = New System.Drawing.Size(60, 20)
        Me.出貨數量_lb.TabIndex = 7
        Me.出貨數量_lb.Text = "出貨數量"
        '
        '出貨數量_tb
        '
        Me.出貨數量_tb.Location = New System.Drawing.Point(510, 48)
        Me.出貨數量_tb.Name = "出貨數量_tb"
        Me.出貨數量_tb.Size = New System.Drawing.Size(80, 23)
        Me.出貨數量_tb.TabIndex = 8
        '
        '時間_lb
        '
        Me.時間_lb.Location = New System.Drawing.Point(600, 51)
        Me.時間_lb.Name = "時間_lb"
        Me.時間_lb.Size = New System.Drawing.Size(50, 20)
        Me.時間_lb.TabIndex = 9
        Me.時間_lb.Text = "出貨日"
        '
        '時間_dtp
        '
        Me.時間_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.時間_dtp.Location = New System.Drawing.Point(652, 48)
        Me.時間_dtp.Name = "時間_dtp"
        Me.時間_dtp.Size = New System.Drawing.Size(130, 23)
        Me.時間_dtp.TabIndex = 10
        '
        '出貨_bt
        '
        Me.出貨_bt.Location = New System.Drawing.Point(792, 46)
        Me.出貨_bt.Name = "出貨_bt"
        Me.出貨_bt.Size = New System.Drawing.Size(90, 27)
        Me.出貨_bt.TabIndex = 11
        Me.出貨_bt.Text = "出貨"
        Me.出貨_bt.UseVisualStyleBackColor = True
        '
        '整張出貨_bt
        '
        Me.整張出貨_bt.Location = New System.Drawing.Point(887, 46)
        Me.整張出貨_bt.Name = "整張出貨_bt"
        Me.整張出貨_bt.Size = New System.Drawing.Size(100, 27)
        Me.整張出貨_bt.TabIndex = 12
        Me.整張出貨_bt.Text = "整張訂單出貨"
        Me.整張出貨_bt.UseVisualStyleBackColor = True
        '
        '整張訂單CXL_ch
        '
        Me.整張訂單CXL_ch.Location = New System.Drawing.Point(1000, 48)
        Me.整張訂單CXL_ch.Name = "整張訂單CXL_ch"
        Me.整張訂單CXL_ch.Size = New System.Drawing.Size(110, 23)
        Me.整張訂單CXL_ch.TabIndex = 13
        Me.整張訂單CXL_ch.Text = "整張訂單CXL"
        '
        'CXL_bt
        '
        Me.CXL_bt.Location = New System.Drawing.Point(1112, 46)
        Me.CXL_bt.Name = "CXL_bt"
        Me.CXL_bt.Size = New System.Drawing.Size(80, 27)
        Me.CXL_bt.TabIndex = 14
        Me.CXL_bt.Text = "CXL"
        Me.CXL_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(1200, 46)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(100, 27)
        Me.刪除_bt.TabIndex = 15
        Me.刪除_bt.Text = "刪除整張訂單"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '主表單_dgv
        '
        Me.主表單_dgv.AllowUserToAddRows = False
        Me.主表單_dgv.ReadOnly = True
        Me.主表單_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.主表單_dgv.Location = New System.Drawing.Point(12, 84)
        Me.主表單_dgv.Name = "主表單_dgv"
        Me.主表單_dgv.Size = New System.Drawing.Size(1336, 585)
        Me.主表單_dgv.TabIndex = 16
        '
        '量產訂單控制表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.開啟訂單明細表_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.訂單流水號_lb)
        Me.Controls.Add(Me.訂單流水號_tb)
        Me.Controls.Add(Me.資料流水號_lb)
        Me.Controls.Add(Me.資料流水號_tb)
        Me.Controls.Add(Me.出貨數量_lb)
        Me.Controls.Add(Me.出貨數量_tb)
        Me.Controls.Add(Me.時間_lb)
        Me.Controls.Add(Me.時間_dtp)
        Me.Controls.Add(Me.出貨_bt)
        Me.Controls.Add(Me.整張出貨_bt)
        Me.Controls.Add(Me.整張訂單CXL_ch)
        Me.Controls.Add(Me.CXL_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.主表單_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "量產訂單控制表"
        Me.Text = "量產訂單控制表"
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 搜尋_bt As Button
    Friend WithEvents 開啟訂單明細表_bt As Button
    Friend WithEvents 列印_bt As Button
    Friend WithEvents 訂單流水號_lb As Label
    Friend WithEvents 訂單流水號_tb As TextBox
    Friend WithEvents 資料流水號_lb As Label
    Friend WithEvents 資料流水號_tb As TextBox
    Friend WithEvents 出貨數量_lb As Label
    Friend WithEvents 出貨數量_tb As TextBox
    Friend WithEvents 時間_lb As Label
    Friend WithEvents 時間_dtp As DateTimePicker
    Friend WithEvents 出貨_bt As Button
    Friend WithEvents 整張出貨_bt As Button
    Friend WithEvents 整張訂單CXL_ch As CheckBox
    Friend WithEvents CXL_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 主表單_dgv As DataGridView
End Class
