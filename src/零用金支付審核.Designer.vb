<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 零用金支付審核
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
        Me.審核_bt = New System.Windows.Forms.Button()
        Me.作廢_bt = New System.Windows.Forms.Button()
        Me.零用金單號_lb = New System.Windows.Forms.Label()
        Me.零用金單號_tb = New System.Windows.Forms.TextBox()
        Me.申請部門_lb = New System.Windows.Forms.Label()
        Me.申請部門_tb = New System.Windows.Forms.TextBox()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.一級未審核_lb = New System.Windows.Forms.Label()
        Me.一級未審核_dgv = New System.Windows.Forms.DataGridView()
        Me.一級作廢_lb = New System.Windows.Forms.Label()
        Me.一級作廢_dgv = New System.Windows.Forms.DataGridView()
        Me.明細_lb = New System.Windows.Forms.Label()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.一級未審核_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.一級作廢_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '審核_bt
        '
        Me.審核_bt.Location = New System.Drawing.Point(346, 8)
        Me.審核_bt.Name = "審核_bt"
        Me.審核_bt.Size = New System.Drawing.Size(100, 30)
        Me.審核_bt.TabIndex = 3
        Me.審核_bt.Text = "審核通過"
        Me.審核_bt.UseVisualStyleBackColor = True
        '
        '作廢_bt
        '
        Me.作廢_bt.Location = New System.Drawing.Point(452, 8)
        Me.作廢_bt.Name = "作廢_bt"
        Me.作廢_bt.Size = New System.Drawing.Size(100, 30)
        Me.作廢_bt.TabIndex = 4
        Me.作廢_bt.Text = "作廢"
        Me.作廢_bt.UseVisualStyleBackColor = True
        '
        '零用金單號_lb
        '
        Me.零用金單號_lb.AutoSize = True
        Me.零用金單號_lb.Location = New System.Drawing.Point(8, 51)
        Me.零用金單號_lb.Name = "零用金單號_lb"
        Me.零用金單號_lb.TabIndex = 5
        Me.零用金單號_lb.Text = "零用金單號"
        '
        '零用金單號_tb
        '
        Me.零用金單號_tb.ReadOnly = True
        Me.零用金單號_tb.Location = New System.Drawing.Point(84, 46)
        Me.零用金單號_tb.Name = "零用金單號_tb"
        Me.零用金單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.零用金單號_tb.TabIndex = 6
        '
        '申請部門_lb
        '
        Me.申請部門_lb.AutoSize = True
        Me.申請部門_lb.Location = New System.Drawing.Point(240, 51)
        Me.申請部門_lb.Name = "申請部門_lb"
        Me.申請部門_lb.TabIndex = 7
        Me.申請部門_lb.Text = "申請部門"
        '
        '申請部門_tb
        '
        Me.申請部門_tb.ReadOnly = True
        Me.申請部門_tb.Location = New System.Drawing.Point(306, 46)
        Me.申請部門_tb.Name = "申請部門_tb"
        Me.申請部門_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請部門_tb.TabIndex = 8
        '
        '申請人_lb
        '
        Me.申請人_lb.AutoSize = True
        Me.申請人_lb.Location = New System.Drawing.Point(422, 51)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.TabIndex = 9
        Me.申請人_lb.Text = "申請人"
        '
        '申請人_tb
        '
        Me.申請人_tb.ReadOnly = True
        Me.申請人_tb.Location = New System.Drawing.Point(478, 46)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.Size = New System.Drawing.Size(110, 23)
        Me.申請人_tb.TabIndex = 10
        '
        '總金額_lb
        '
        Me.總金額_lb.AutoSize = True
        Me.總金額_lb.Location = New System.Drawing.Point(594, 51)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.TabIndex = 11
        Me.總金額_lb.Text = "總金額"
        '
        '總金額_tb
        '
        Me.總金額_tb.ReadOnly = True
        Me.總金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.總金額_tb.Location = New System.Drawing.Point(650, 46)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.Size = New System.Drawing.Size(120, 23)
        Me.總金額_tb.TabIndex = 12
        '
        '一級未審核_lb
        '
        Me.一級未審核_lb.AutoSize = True
        Me.一級未審核_lb.Location = New System.Drawing.Point(8, 82)
        Me.一級未審核_lb.Name = "一級未審核_lb"
        Me.一級未審核_lb.TabIndex = 13
        Me.一級未審核_lb.Text = "待審核"
        '
        '一級未審核_dgv
        '
        Me.一級未審核_dgv.ReadOnly = True
        Me.一級未審核_dgv.Location = New System.Drawing.Point(8, 102)
        Me.一級未審核_dgv.Name = "一級未審核_dgv"
        Me.一級未審核_dgv.Size = New System.Drawing.Size(760, 330)
        Me.一級未審核_dgv.TabIndex = 14
        '
        '一級作廢_lb
        '
        Me.一級作廢_lb.AutoSize = True
        Me.一級作廢_lb.Location = New System.Drawing.Point(8, 440)
        Me.一級作廢_lb.Name = "一級作廢_lb"
        Me.一級作廢_lb.TabIndex = 15
        Me.一級作廢_lb.Text = "已作廢"
        '
        '一級作廢_dgv
        '
        Me.一級作廢_dgv.ReadOnly = True
        Me.一級作廢_dgv.Location = New System.Drawing.Point(8, 460)
        Me.一級作廢_dgv.Name = "一級作廢_dgv"
        Me.一級作廢_dgv.Size = New System.Drawing.Size(760, 330)
        Me.一級作廢_dgv.TabIndex = 16
        '
        '明細_lb
        '
        Me.明細_lb.AutoSize = True
        Me.明細_lb.Location = New System.Drawing.Point(776, 82)
        Me.明細_lb.Name = "明細_lb"
        Me.明細_lb.TabIndex = 17
        Me.明細_lb.Text = "零用金支付明細"
        '
        '明細_dgv
        '
        Me.明細_dgv.ReadOnly = True
        Me.明細_dgv.Location = New System.Drawing.Point(776, 102)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(796, 688)
        Me.明細_dgv.TabIndex = 18
        '
        '零用金支付審核
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 800)
        Me.Controls.Add(Me.帳本名稱_lb)
        Me.Controls.Add(Me.帳本名稱_cb)
        Me.Controls.Add(Me.帳本編號_cb)
        Me.Controls.Add(Me.審核_bt)
        Me.Controls.Add(Me.作廢_bt)
        Me.Controls.Add(Me.零用金單號_lb)
        Me.Controls.Add(Me.零用金單號_tb)
        Me.Controls.Add(Me.申請部門_lb)
        Me.Controls.Add(Me.申請部門_tb)
        Me.Controls.Add(Me.申請人_lb)
        Me.Controls.Add(Me.申請人_tb)
        Me.Controls.Add(Me.總金額_lb)
        Me.Controls.Add(Me.總金額_tb)
        Me.Controls.Add(Me.一級未審核_lb)
        Me.Controls.Add(Me.一級未審核_dgv)
        Me.Controls.Add(Me.一級作廢_lb)
        Me.Controls.Add(Me.一級作廢_dgv)
        Me.Controls.Add(Me.明細_lb)
        Me.Controls.Add(Me.明細_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "零用金支付審核"
        Me.Text = "零用金支付審核"
        CType(Me.一級未審核_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.一級作廢_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 帳本名稱_lb As System.Windows.Forms.Label
    Friend WithEvents 帳本名稱_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 帳本編號_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 審核_bt As System.Windows.Forms.Button
    Friend WithEvents 作廢_bt As System.Windows.Forms.Button
    Friend WithEvents 零用金單號_lb As System.Windows.Forms.Label
    Friend WithEvents 零用金單號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 申請部門_lb As System.Windows.Forms.Label
    Friend WithEvents 申請部門_tb As System.Windows.Forms.TextBox
    Friend WithEvents 申請人_lb As System.Windows.Forms.Label
    Friend WithEvents 申請人_tb As System.Windows.Forms.TextBox
    Friend WithEvents 總金額_lb As System.Windows.Forms.Label
    Friend WithEvents 總金額_tb As System.Windows.Forms.TextBox
    Friend WithEvents 一級未審核_lb As System.Windows.Forms.Label
    Friend WithEvents 一級未審核_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 一級作廢_lb As System.Windows.Forms.Label
    Friend WithEvents 一級作廢_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 明細_lb As System.Windows.Forms.Label
    Friend WithEvents 明細_dgv As System.Windows.Forms.DataGridView
End Class
