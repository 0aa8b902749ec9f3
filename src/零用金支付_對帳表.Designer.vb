<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 零用金支付_對帳表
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
        Me.帳本名稱_lb = New System.Windows.Forms.Label()
        Me.帳本名稱_cb = New System.Windows.Forms.ComboBox()
        Me.帳本編號_cb = New System.Windows.Forms.ComboBox()
        Me.年份_lb = New System.Windows.Forms.Label()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月份_lb = New System.Windows.Forms.Label()
        Me.月份_cb = New System.Windows.Forms.ComboBox()
        Me.部門_lb = New System.Windows.Forms.Label()
        Me.部門_cb = New System.Windows.Forms.ComboBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.文字提示_lb = New System.Windows.Forms.Label()
        Me.對帳_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.對帳_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '帳本名稱_lb
        '
        Me.帳本名稱_lb.AutoSize = True
        Me.帳本名稱_lb.Location = New System.Drawing.Point(8, 13)
        Me.帳本名稱_lb.Name = "帳本名稱_lb"
        Me.帳本名稱_lb.TabIndex = 0
        Me.帳本名稱_lb.Text = "帳本"
        '
        '帳本名稱_cb
        '
        Me.帳本名稱_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.帳本名稱_cb.Location = New System.Drawing.Point(54, 8)
        Me.帳本名稱_cb.Name = "帳本名稱_cb"
        Me.帳本名稱_cb.Size = New System.Drawing.Size(200, 23)
        Me.帳本名稱_cb.TabIndex = 1
        '
        '帳本編號_cb
        '
        Me.帳本編號_cb.Visible = False
        Me.帳本編號_cb.Location = New System.Drawing.Point(260, 8)
        Me.帳本編號_cb.Name = "帳本編號_cb"
        Me.帳本編號_cb.Size = New System.Drawing.Size(80, 23)
        Me.帳本編號_cb.TabIndex = 2
        '
        '年份_lb
        '
        Me.年份_lb.AutoSize = True
        Me.年份_lb.Location = New System.Drawing.Point(346, 13)
        Me.年份_lb.Name = "年份_lb"
        Me.年份_lb.TabIndex = 3
        Me.年份_lb.Text = "年份"
        '
        '年份_cb
        '
        Me.年份_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.年份_cb.Location = New System.Drawing.Point(387, 8)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(80, 23)
        Me.年份_cb.TabIndex = 4
        '
        '月份_lb
        '
        Me.月份_lb.AutoSize = True
        Me.月份_lb.Location = New System.Drawing.Point(473, 13)
        Me.月份_lb.Name = "月份_lb"
        Me.月份_lb.TabIndex = 5
        Me.月份_lb.Text = "月份"
        '
        '月份_cb
        '
        Me.月份_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.月份_cb.Items.AddRange(New Object() {"全年", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.月份_cb.Location = New System.Drawing.Point(514, 8)
        Me.月份_cb.Name = "月份_cb"
        Me.月份_cb.Size = New System.Drawing.Size(70, 23)
        Me.月份_cb.TabIndex = 6
        '
        '部門_lb
        '
        Me.部門_lb.AutoSize = True
        Me.部門_lb.Location = New System.Drawing.Point(590, 13)
        Me.部門_lb.Name = "部門_lb"
        Me.部門_lb.TabIndex = 7
        Me.部門_lb.Text = "部門"
        '
        '部門_cb
        '
        Me.部門_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.部門_cb.Location = New System.Drawing.Point(631, 8)
        Me.部門_cb.Name = "部門_cb"
        Me.部門_cb.Size = New System.Drawing.Size(110, 23)
        Me.部門_cb.TabIndex = 8
        '
        '查詢_bt
        '
        Me.查詢_bt.Location = New System.Drawing.Point(747, 8)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(80, 30)
        Me.查詢_bt.TabIndex = 9
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(833, 8)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(80, 30)
        Me.存檔_bt.TabIndex = 10
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(919, 8)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(100, 30)
        Me.列印_bt.TabIndex = 11
        Me.列印_bt.Text = "列印明細"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '總金額_lb
        '
        Me.總金額_lb.AutoSize = True
        Me.總金額_lb.Location = New System.Drawing.Point(1025, 13)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.TabIndex = 12
        Me.總金額_lb.Text = "總金額"
        '
        '總金額_tb
        '
        Me.總金額_tb.ReadOnly = True
        Me.總金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.總金額_tb.Location = New System.Drawing.Point(1081, 8)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.總金額_tb.TabIndex = 13
        '
        '文字提示_lb
        '
        Me.文字提示_lb.AutoSize = True
        Me.文字提示_lb.Location = New System.Drawing.Point(8, 44)
        Me.文字提示_lb.Name = "文字提示_lb"
        Me.文字提示_lb.TabIndex = 14
        Me.文字提示_lb.Text = "勾選 會計作業／出納作業 標記作帳或付款，並以 現金／備用金／公帳 分類，再按存檔"
        '
        '對帳_dgv
        '
        Me.對帳_dgv.Location = New System.Drawing.Point(8, 66)
        Me.對帳_dgv.Name = "對帳_dgv"
        Me.對帳_dgv.Size = New System.Drawing.Size(1564, 724)
        Me.對帳_dgv.TabIndex = 15
        '
        '零用金支付_對帳表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 800)
        Me.Controls.Add(Me.帳本名稱_lb)
        Me.Controls.Add(Me.帳本名稱_cb)
        Me.Controls.Add(Me.帳本編號_cb)
        Me.Controls.Add(Me.年份_lb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.月份_lb)
        Me.Controls.Add(Me.月份_cb)
        Me.Controls.Add(Me.部門_lb)
        Me.Controls.Add(Me.部門_cb)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.總金額_lb)
        Me.Controls.Add(Me.總金額_tb)
        Me.Controls.Add(Me.文字提示_lb)
        Me.Controls.Add(Me.對帳_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "零用金支付_對帳表"
        Me.Text = "零用金支付對帳表"
        CType(Me.對帳_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 帳本名稱_lb As System.Windows.Forms.Label
    Friend WithEvents 帳本名稱_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 帳本編號_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 年份_lb As System.Windows.Forms.Label
    Friend WithEvents 年份_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 月份_lb As System.Windows.Forms.Label
    Friend WithEvents 月份_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 部門_lb As System.Windows.Forms.Label
    Friend WithEvents 部門_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 查詢_bt As System.Windows.Forms.Button
    Friend WithEvents 存檔_bt As System.Windows.Forms.Button
    Friend WithEvents 列印_bt As System.Windows.Forms.Button
    Friend WithEvents 總金額_lb As System.Windows.Forms.Label
    Friend WithEvents 總金額_tb As System.Windows.Forms.TextBox
    Friend WithEvents 文字提示_lb As System.Windows.Forms.Label
    Friend WithEvents 對帳_dgv As System.Windows.Forms.DataGridView
End Class
