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
        Me.樣品物料調料單單號_lb = New System.Windows.Forms.Label()
        Me.樣品物料調料單單號_tb = New System.Windows.Forms.TextBox()
        Me.廠商類別_lb = New System.Windows.Forms.Label()
        Me.廠商類別_cb = New System.Windows.Forms.ComboBox()
        Me.供應商編碼_lb = New System.Windows.Forms.Label()
        Me.供應商編碼_cb = New System.Windows.Forms.ComboBox()
        Me.公司名_lb = New System.Windows.Forms.Label()
        Me.公司名_tb = New System.Windows.Forms.TextBox()
        Me.公司電話_lb = New System.Windows.Forms.Label()
        Me.公司電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人_lb = New System.Windows.Forms.Label()
        Me.聯繫人_tb = New System.Windows.Forms.TextBox()
        Me.發件人_lb = New System.Windows.Forms.Label()
        Me.發件人_cb = New System.Windows.Forms.ComboBox()
        Me.提取人_lb = New System.Windows.Forms.Label()
        Me.提取人_cb = New System.Windows.Forms.ComboBox()
        Me.for_lb = New System.Windows.Forms.Label()
        Me.for_cb = New System.Windows.Forms.ComboBox()
        Me.年份_lb = New System.Windows.Forms.Label()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月份_cb = New System.Windows.Forms.ComboBox()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.開立_bt = New System.Windows.Forms.Button()
        Me.申請完成_bt = New System.Windows.Forms.Button()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.修改存檔_bt = New System.Windows.Forms.Button()
        Me.刪除1_bt = New System.Windows.Forms.Button()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '樣品物料調料單單號_lb
        '
        Me.樣品物料調料單單號_lb.AutoSize = True
        Me.樣品物料調料單單號_lb.Location = New System.Drawing.Point(10, 13)
        Me.樣品物料調料單單號_lb.Name = "樣品物料調料單單號_lb"
        Me.樣品物料調料單單號_lb.TabIndex = 0
        Me.樣品物料調料單單號_lb.Text = "調料單號"
        '
        '樣品物料調料單單號_tb
        '
        Me.樣品物料調料單單號_tb.Location = New System.Drawing.Point(85, 10)
        Me.樣品物料調料單單號_tb.Name = "樣品物料調料單單號_tb"
        Me.樣品物料調料單單號_tb.Size = New System.Drawing.Size(160, 24)
        Me.樣品物料調料單單號_tb.TabIndex = 1
        '
        '廠商類別_lb
        '
        Me.廠商類別_lb.AutoSize = True
        Me.廠商類別_lb.Location = New System.Drawing.Point(255, 13)
        Me.廠商類別_lb.Name = "廠商類別_lb"
        Me.廠商類別_lb.TabIndex = 2
        Me.廠商類別_lb.Text = "廠商類別"
        '
        '廠商類別_cb
        '
        Me.廠商類別_cb.Location = New System.Drawing.Point(330, 10)
        Me.廠商類別_cb.Name = "廠商類別_cb"
        Me.廠商類別_cb.Size = New System.Drawing.Size(120, 24)
        Me.廠商類別_cb.TabIndex = 3
        '
        '供應商編碼_lb
        '
        Me.供應商編碼_lb.AutoSize = True
        Me.供應商編碼_lb.Location = New System.Drawing.Point(460, 13)
        Me.供應商編碼_lb.Name = "供應商編碼_lb"
        Me.供應商編碼_lb.TabIndex = 4
        Me.供應商編碼_lb.Text = "供應商編碼"
        '
        '供應商編碼_cb
        '
        Me.供應商編碼_cb.Location = New System.Drawing.Point(545, 10)
        Me.供應商編碼_cb.Name = "供應商編碼_cb"
        Me.供應商編碼_cb.Size = New System.Drawing.Size(120, 24)
        Me.供應商編碼_cb.TabIndex = 5
        '
        '公司名_lb
        '
        Me.公司名_lb.AutoSize = True
        Me.公司名_lb.Location = New System.Drawing.Point(675, 13)
        Me.公司名_lb.Name = "公司名_lb"
        Me.公司名_lb.TabIndex = 6
        Me.公司名_lb.Text = "公司名"
        '
        '公司名_tb
        '
        Me.公司名_tb.Location = New System.Drawing.Point(735, 10)
        Me.公司名_tb.Name = "公司名_tb"
        Me.公司名_tb.Size = New System.Drawing.Size(200, 24)
        Me.公司名_tb.TabIndex = 7
        '
        '公司電話_lb
        '
        Me.公司電話_lb.AutoSize = True
        Me.公司電話_lb.Location = New System.Drawing.Point(945, 13)
        Me.公司電話_lb.Name = "公司電話_lb"
        Me.公司電話_lb.TabIndex = 8
        Me.公司電話_lb.Text = "電話"
        '
        '公司電話_tb
        '
        Me.公司電話_tb.Location = New System.Drawing.Point(990, 10)
        Me.公司電話_tb.Name = "公司電話_tb"
        Me.公司電話_tb.Size = New System.Drawing.Size(140, 24)
        Me.公司電話_tb.TabIndex = 9
        '
        '聯繫人_lb
        '
        Me.聯繫人_lb.AutoSize = True
        Me.聯繫人_lb.Location = New System.Drawing.Point(1140, 13)
        Me.聯繫人_lb.Name = "聯繫人_lb"
        Me.聯繫人_lb.TabIndex = 10
        Me.聯繫人_lb.Text = "聯繫人"
        '
        '聯繫人_tb
        '
        Me.聯繫人_tb.Location = New System.Drawing.Point(1200, 10)
        Me.聯繫人_tb.Name = "聯繫人_tb"
        Me.聯繫人_tb.Size = New System.Drawing.Size(120, 24)
        Me.聯繫人_tb.TabIndex = 11
        '
        '發件人_lb
        '
        Me.發件人_lb.AutoSize = True
        Me.發件人_lb.Location = New System.Drawing.Point(10, 45)
        Me.發件人_lb.Name = "發件人_lb"
        Me.發件人_lb.TabIndex = 12
        Me.發件人_lb.Text = "發件人"
        '
        '發件人_cb
        '
        Me.發件人_cb.Location = New System.Drawing.Point(85, 42)
        Me.發件人_cb.Name = "發件人_cb"
        Me.發件人_cb.Size = New System.Drawing.Size(160, 24)
        Me.發件人_cb.TabIndex = 13
        '
        '提取人_lb
        '
        Me.提取人_lb.AutoSize = True
        Me.提取人_lb.Location = New System.Drawing.Point(255, 45)
        Me.提取人_lb.Name = "提取人_lb"
        Me.提取人_lb.TabIndex = 14
        Me.提取人_lb.Text = "提取人"
        '
        '提取人_cb
        '
        Me.提取人_cb.Location = New System.Drawing.Point(330, 42)
        Me.提取人_cb.Name = "提取人_cb"
        Me.提取人_cb.Size = New System.Drawing.Size(120, 24)
        Me.提取人_cb.TabIndex = 15
        '
        'for_lb
        '
        Me.for_lb.AutoSize = True
        Me.for_lb.Location = New System.Drawing.Point(460, 45)
        Me.for_lb.Name = "for_lb"
        Me.for_lb.TabIndex = 16
        Me.for_lb.Text = "FOR 客戶"
        '
        'for_cb
        '
        Me.for_cb.Location = New System.Drawing.Point(545, 42)
        Me.for_cb.Name = "for_cb"
        Me.for_cb.Size = New System.Drawing.Size(120, 24)
        Me.for_cb.TabIndex = 17
        '
        '年份_lb
        '
        Me.年份_lb.AutoSize = True
        Me.年份_lb.Location = New System.Drawing.Point(675, 45)
        Me.年份_lb.Name = "年份_lb"
        Me.年份_lb.TabIndex = 18
        Me.年份_lb.Text = "SHOW年"
        '
        '年份_cb
        '
        Me.年份_cb.Location = New System.Drawing.Point(735, 42)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(80, 24)
        Me.年份_cb.TabIndex = 19
        '
        '月份_cb
        '
        Me.月份_cb.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.月份_cb.Location = New System.Drawing.Point(820, 42)
        Me.月份_cb.Name = "月份_cb"
        Me.月份_cb.Size = New System.Drawing.Size(60, 24)
        Me.月份_cb.TabIndex = 20
        '
        '項次_lb
        '
        Me.項次_lb.AutoSize = True
        Me.項次_lb.Location = New System.Drawing.Point(945, 45)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.TabIndex = 21
        Me.項次_lb.Text = "項次"
        '
        '項次_tb
        '
        Me.項次_tb.Location = New System.Drawing.Point(990, 42)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(60, 24)
        Me.項次_tb.TabIndex = 22
        '
        '開立_bt
        '
        Me.開立_bt.Location = New System.Drawing.Point(10, 78)
        Me.開立_bt.Name = "開立_bt"
        Me.開立_bt.Size = New System.Drawing.Size(110, 34)
        Me.開立_bt.TabIndex = 23
        Me.開立_bt.Text = "開立調料單"
        Me.開立_bt.UseVisualStyleBackColor = True
        '
        '申請完成_bt
        '
        Me.申請完成_bt.Location = New System.Drawing.Point(126, 78)
        Me.申請完成_bt.Name = "申請完成_bt"
        Me.申請完成_bt.Size = New System.Drawing.Size(110, 34)
        Me.申請完成_bt.TabIndex = 24
        Me.申請完成_bt.Text = "申請完成"
        Me.申請完成_bt.UseVisualStyleBackColor = True
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(242, 78)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(110, 34)
        Me.新增_bt.TabIndex = 25
        Me.新增_bt.Text = "新增項次"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(358, 78)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(110, 34)
        Me.刪除_bt.TabIndex = 26
        Me.刪除_bt.Text = "刪除項次"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(474, 78)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(110, 34)
        Me.修改_bt.TabIndex = 27
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '修改存檔_bt
        '
        Me.修改存檔_bt.Location = New System.Drawing.Point(590, 78)
        Me.修改存檔_bt.Name = "修改存檔_bt"
        Me.修改存檔_bt.Size = New System.Drawing.Size(110, 34)
        Me.修改存檔_bt.TabIndex = 28
        Me.修改存檔_bt.Text = "修改存檔"
        Me.修改存檔_bt.UseVisualStyleBackColor = True
        '
        '刪除1_bt
        '
        Me.刪除1_bt.Location = New System.Drawing.Point(706, 78)
        Me.刪除1_bt.Name = "刪除1_bt"
        Me.刪除1_bt.Size = New System.Drawing.Size(110, 34)
        Me.刪除1_bt.TabIndex = 29
        Me.刪除1_bt.Text = "刪除調料單"
        Me.刪除1_bt.UseVisualStyleBackColor = True
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(822, 78)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(110, 34)
        Me.搜尋_bt.TabIndex = 30
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '清單_dgv
        '
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.Location = New System.Drawing.Point(10, 120)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Size = New System.Drawing.Size(520, 550)
        Me.清單_dgv.TabIndex = 31
        '
        '明細_dgv
        '
        Me.明細_dgv.AllowUserToAddRows = False
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.Location = New System.Drawing.Point(540, 120)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(810, 550)
        Me.明細_dgv.TabIndex = 32
        '
        '樣品物料調料單申請
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.樣品物料調料單單號_lb)
        Me.Controls.Add(Me.樣品物料調料單單號_tb)
        Me.Controls.Add(Me.廠商類別_lb)
        Me.Controls.Add(Me.廠商類別_cb)
        Me.Controls.Add(Me.供應商編碼_lb)
        Me.Controls.Add(Me.供應商編碼_cb)
        Me.Controls.Add(Me.公司名_lb)
        Me.Controls.Add(Me.公司名_tb)
        Me.Controls.Add(Me.公司電話_lb)
        Me.Controls.Add(Me.公司電話_tb)
        Me.Controls.Add(Me.聯繫人_lb)
        Me.Controls.Add(Me.聯繫人_tb)
        Me.Controls.Add(Me.發件人_lb)
        Me.Controls.Add(Me.發件人_cb)
        Me.Controls.Add(Me.提取人_lb)
        Me.Controls.Add(Me.提取人_cb)
        Me.Controls.Add(Me.for_lb)
        Me.Controls.Add(Me.for_cb)
        Me.Controls.Add(Me.年份_lb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.月份_cb)
        Me.Controls.Add(Me.項次_lb)
        Me.Controls.Add(Me.項次_tb)
        Me.Controls.Add(Me.開立_bt)
        Me.Controls.Add(Me.申請完成_bt)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.修改存檔_bt)
        Me.Controls.Add(Me.刪除1_bt)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.清單_dgv)
        Me.Controls.Add(Me.明細_dgv)
        Me.Name = "樣品物料調料單申請"
        Me.Text = "樣品物料調料單申請"
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 樣品物料調料單單號_lb As System.Windows.Forms.Label
    Friend WithEvents 樣品物料調料單單號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 廠商類別_lb As System.Windows.Forms.Label
    Friend WithEvents 廠商類別_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 供應商編碼_lb As System.Windows.Forms.Label
    Friend WithEvents 供應商編碼_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 公司名_lb As System.Windows.Forms.Label
    Friend WithEvents 公司名_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司電話_lb As System.Windows.Forms.Label
    Friend WithEvents 公司電話_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人_tb As System.Windows.Forms.TextBox
    Friend WithEvents 發件人_lb As System.Windows.Forms.Label
    Friend WithEvents 發件人_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 提取人_lb As System.Windows.Forms.Label
    Friend WithEvents 提取人_cb As System.Windows.Forms.ComboBox
    Friend WithEvents for_lb As System.Windows.Forms.Label
    Friend WithEvents for_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 年份_lb As System.Windows.Forms.Label
    Friend WithEvents 年份_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 月份_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 項次_lb As System.Windows.Forms.Label
    Friend WithEvents 項次_tb As System.Windows.Forms.TextBox
    Friend WithEvents 開立_bt As System.Windows.Forms.Button
    Friend WithEvents 申請完成_bt As System.Windows.Forms.Button
    Friend WithEvents 新增_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 修改_bt As System.Windows.Forms.Button
    Friend WithEvents 修改存檔_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除1_bt As System.Windows.Forms.Button
    Friend WithEvents 搜尋_bt As System.Windows.Forms.Button
    Friend WithEvents 清單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 明細_dgv As System.Windows.Forms.DataGridView
End Class
