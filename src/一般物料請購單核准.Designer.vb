<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 一般物料請購單核准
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

    'Windows Form 設計工具需要此項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.申請日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.總金額_tb = New System.Windows.Forms.TextBox()
        Me.總金額_lb = New System.Windows.Forms.Label()
        Me.請購單核准_bt = New System.Windows.Forms.Button()
        Me.作廢的一般物料請購單_lb = New System.Windows.Forms.Label()
        Me.作廢_dgv = New System.Windows.Forms.DataGridView()
        Me.未審核的一般物料請購單_lb = New System.Windows.Forms.Label()
        Me.未審核_dgv = New System.Windows.Forms.DataGridView()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.申請人_lb = New System.Windows.Forms.Label()
        Me.申請人_tb = New System.Windows.Forms.TextBox()
        Me.申請日期_lb = New System.Windows.Forms.Label()
        Me.一般物料請購單號_lb = New System.Windows.Forms.Label()
        Me.一般物料請購單號_tb = New System.Windows.Forms.TextBox()
        Me.請購單作廢_bt = New System.Windows.Forms.Button()
        CType(Me.作廢_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.未審核_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '申請日期_dtp
        '
        Me.申請日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.申請日期_dtp.Location = New System.Drawing.Point(681, 29)
        Me.申請日期_dtp.Name = "申請日期_dtp"
        Me.申請日期_dtp.Size = New System.Drawing.Size(93, 23)
        Me.申請日期_dtp.TabIndex = 826
        '
        '總金額_tb
        '
        Me.總金額_tb.Location = New System.Drawing.Point(831, 29)
        Me.總金額_tb.Name = "總金額_tb"
        Me.總金額_tb.Size = New System.Drawing.Size(111, 23)
        Me.總金額_tb.TabIndex = 825
        '
        '總金額_lb
        '
        Me.總金額_lb.AutoSize = True
        Me.總金額_lb.Location = New System.Drawing.Point(781, 32)
        Me.總金額_lb.Name = "總金額_lb"
        Me.總金額_lb.Size = New System.Drawing.Size(44, 16)
        Me.總金額_lb.TabIndex = 824
        Me.總金額_lb.Text = "總金額"
        '
        '請購單核准_bt
        '
        Me.請購單核准_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.請購單核准_bt.ForeColor = System.Drawing.Color.Green
        Me.請購單核准_bt.Location = New System.Drawing.Point(943, 2)
        Me.請購單核准_bt.Name = "請購單核准_bt"
        Me.請購單核准_bt.Size = New System.Drawing.Size(104, 50)
        Me.請購單核准_bt.TabIndex = 821
        Me.請購單核准_bt.Text = "請購單核准"
        Me.請購單核准_bt.UseVisualStyleBackColor = True
        '
        '作廢的一般物料請購單_lb
        '
        Me.作廢的一般物料請購單_lb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.作廢的一般物料請購單_lb.AutoSize = True
        Me.作廢的一般物料請購單_lb.Location = New System.Drawing.Point(3, 403)
        Me.作廢的一般物料請購單_lb.Name = "作廢的一般物料請購單_lb"
        Me.作廢的一般物料請購單_lb.Size = New System.Drawing.Size(128, 16)
        Me.作廢的一般物料請購單_lb.TabIndex = 820
        Me.作廢的一般物料請購單_lb.Text = "作廢的一般物料請購單"
        '
        '作廢_dgv
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.作廢_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.作廢_dgv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.作廢_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.作廢_dgv.BackgroundColor = System.Drawing.Color.White
        Me.作廢_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.作廢_dgv.Location = New System.Drawing.Point(3, 421)
        Me.作廢_dgv.Name = "作廢_dgv"
        Me.作廢_dgv.RowHeadersWidth = 5
        Me.作廢_dgv.RowTemplate.Height = 24
        Me.作廢_dgv.Size = New System.Drawing.Size(335, 257)
        Me.作廢_dgv.TabIndex = 819
        '
        '未審核的一般物料請購單_lb
        '
        Me.未審核的一般物料請購單_lb.AutoSize = True
        Me.未審核的一般物料請購單_lb.Location = New System.Drawing.Point(3, 4)
        Me.未審核的一般物料請購單_lb.Name = "未審核的一般物料請購單_lb"
        Me.未審核的一般物料請購單_lb.Size = New System.Drawing.Size(140, 16)
        Me.未審核的一般物料請購單_lb.TabIndex = 818
        Me.未審核的一般物料請購單_lb.Text = "未審核的一般物料請購單"
        '
        '未審核_dgv
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.未審核_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.未審核_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.未審核_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.未審核_dgv.BackgroundColor = System.Drawing.Color.White
        Me.未審核_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.未審核_dgv.Location = New System.Drawing.Point(3, 22)
        Me.未審核_dgv.Name = "未審核_dgv"
        Me.未審核_dgv.RowHeadersWidth = 5
        Me.未審核_dgv.RowTemplate.Height = 24
        Me.未審核_dgv.Size = New System.Drawing.Size(335, 378)
        Me.未審核_dgv.TabIndex = 817
        '
        '明細_dgv
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.明細_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.明細_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.BackgroundColor = System.Drawing.Color.White
        Me.明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細_dgv.Location = New System.Drawing.Point(341, 55)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.RowHeadersWidth = 5
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.明細_dgv.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.明細_dgv.RowTemplate.Height = 24
        Me.明細_dgv.Size = New System.Drawing.Size(1005, 623)
        Me.明細_dgv.TabIndex = 808
        '
        '申請人_lb
        '
        Me.申請人_lb.AutoSize = True
        Me.申請人_lb.Location = New System.Drawing.Point(398, 32)
        Me.申請人_lb.Name = "申請人_lb"
        Me.申請人_lb.Size = New System.Drawing.Size(44, 16)
        Me.申請人_lb.TabIndex = 807
        Me.申請人_lb.Text = "申請人"
        '
        '申請人_tb
        '
        Me.申請人_tb.Location = New System.Drawing.Point(448, 29)
        Me.申請人_tb.Name = "申請人_tb"
        Me.申請人_tb.Size = New System.Drawing.Size(165, 23)
        Me.申請人_tb.TabIndex = 806
        '
        '申請日期_lb
        '
        Me.申請日期_lb.AutoSize = True
        Me.申請日期_lb.Location = New System.Drawing.Point(619, 32)
        Me.申請日期_lb.Name = "申請日期_lb"
        Me.申請日期_lb.Size = New System.Drawing.Size(56, 16)
        Me.申請日期_lb.TabIndex = 805
        Me.申請日期_lb.Text = "申請日期"
        '
        '一般物料請購單號_lb
        '
        Me.一般物料請購單號_lb.AutoSize = True
        Me.一般物料請購單號_lb.Location = New System.Drawing.Point(338, 6)
        Me.一般物料請購單號_lb.Name = "一般物料請購單號_lb"
        Me.一般物料請購單號_lb.Size = New System.Drawing.Size(104, 16)
        Me.一般物料請購單號_lb.TabIndex = 804
        Me.一般物料請購單號_lb.Text = "一般物料請購單號"
        '
        '一般物料請購單號_tb
        '
        Me.一般物料請購單號_tb.Location = New System.Drawing.Point(448, 3)
        Me.一般物料請購單號_tb.Name = "一般物料請購單號_tb"
        Me.一般物料請購單號_tb.Size = New System.Drawing.Size(494, 23)
        Me.一般物料請購單號_tb.TabIndex = 803
        '
        '請購單作廢_bt
        '
        Me.請購單作廢_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.請購單作廢_bt.ForeColor = System.Drawing.Color.Red
        Me.請購單作廢_bt.Location = New System.Drawing.Point(1047, 2)
        Me.請購單作廢_bt.Name = "請購單作廢_bt"
        Me.請購單作廢_bt.Size = New System.Drawing.Size(104, 50)
        Me.請購單作廢_bt.TabIndex = 823
        Me.請購單作廢_bt.Text = "請購單作廢"
        Me.請購單作廢_bt.UseVisualStyleBackColor = True
        '
        '一般物料請購單核准
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1349, 681)
        Me.Controls.Add(Me.申請日期_dtp)
        Me.Controls.Add(Me.總金額_tb)
        Me.Controls.Add(Me.總金額_lb)
        Me.Controls.Add(Me.請購單作廢_bt)
        Me.Controls.Add(Me.請購單核准_bt)
        Me.Controls.Add(Me.作廢的一般物料請購單_lb)
        Me.Controls.Add(Me.作廢_dgv)
        Me.Controls.Add(Me.未審核的一般物料請購單_lb)
        Me.Controls.Add(Me.未審核_dgv)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.申請人_lb)
        Me.Controls.Add(Me.申請人_tb)
        Me.Controls.Add(Me.申請日期_lb)
        Me.Controls.Add(Me.一般物料請購單號_lb)
        Me.Controls.Add(Me.一般物料請購單號_tb)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "一般物料請購單核准"
        Me.Text = "一般物料請購單核准"
        CType(Me.作廢_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.未審核_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 申請日期_dtp As DateTimePicker
    Friend WithEvents 總金額_tb As TextBox
    Friend WithEvents 總金額_lb As Label
    Friend WithEvents 請購單核准_bt As Button
    Friend WithEvents 作廢的一般物料請購單_lb As Label
    Friend WithEvents 作廢_dgv As DataGridView
    Friend WithEvents 未審核的一般物料請購單_lb As Label
    Friend WithEvents 未審核_dgv As DataGridView
    Friend WithEvents 明細_dgv As DataGridView
    Friend WithEvents 申請人_lb As Label
    Friend WithEvents 申請人_tb As TextBox
    Friend WithEvents 申請日期_lb As Label
    Friend WithEvents 一般物料請購單號_lb As Label
    Friend WithEvents 一般物料請購單號_tb As TextBox
    Friend WithEvents 請購單作廢_bt As Button
End Class
