<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 清單修改2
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
        Me.ATTN_lb = New System.Windows.Forms.Label()
        Me.ATTN_tb = New System.Windows.Forms.TextBox()
        Me.TEL_lb = New System.Windows.Forms.Label()
        Me.TEL_tb = New System.Windows.Forms.TextBox()
        Me.原ATTN_tb = New System.Windows.Forms.TextBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ATTN_lb
        '
        Me.ATTN_lb.AutoSize = True
        Me.ATTN_lb.Location = New System.Drawing.Point(12, 15)
        Me.ATTN_lb.Name = "ATTN_lb"
        Me.ATTN_lb.TabIndex = 0
        Me.ATTN_lb.Text = "ATTN"
        '
        'ATTN_tb
        '
        Me.ATTN_tb.Location = New System.Drawing.Point(60, 12)
        Me.ATTN_tb.Name = "ATTN_tb"
        Me.ATTN_tb.Size = New System.Drawing.Size(354, 23)
        Me.ATTN_tb.TabIndex = 1
        '
        'TEL_lb
        '
        Me.TEL_lb.AutoSize = True
        Me.TEL_lb.Location = New System.Drawing.Point(12, 44)
        Me.TEL_lb.Name = "TEL_lb"
        Me.TEL_lb.TabIndex = 2
        Me.TEL_lb.Text = "TEL"
        '
        'TEL_tb
        '
        Me.TEL_tb.Location = New System.Drawing.Point(60, 41)
        Me.TEL_tb.Name = "TEL_tb"
        Me.TEL_tb.Size = New System.Drawing.Size(354, 23)
        Me.TEL_tb.TabIndex = 3
        '
        '原ATTN_tb
        '
        Me.原ATTN_tb.Location = New System.Drawing.Point(430, 12)
        Me.原ATTN_tb.Name = "原ATTN_tb"
        Me.原ATTN_tb.Size = New System.Drawing.Size(130, 23)
        Me.原ATTN_tb.TabIndex = 4
        Me.原ATTN_tb.Visible = False
        '
        '新增_bt
        '
        Me.新增_bt.ForeColor = System.Drawing.Color.Blue
        Me.新增_bt.Location = New System.Drawing.Point(12, 70)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(130, 45)
        Me.新增_bt.TabIndex = 5
        Me.新增_bt.Text = "新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '修改_bt
        '
        Me.修改_bt.ForeColor = System.Drawing.Color.DarkGreen
        Me.修改_bt.Location = New System.Drawing.Point(148, 70)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(130, 45)
        Me.修改_bt.TabIndex = 6
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.ForeColor = System.Drawing.Color.Red
        Me.刪除_bt.Location = New System.Drawing.Point(284, 70)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(130, 45)
        Me.刪除_bt.TabIndex = 7
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '清單_dgv
        '
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_dgv.Location = New System.Drawing.Point(12, 121)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.RowHeadersWidth = 5
        Me.清單_dgv.Size = New System.Drawing.Size(402, 466)
        Me.清單_dgv.TabIndex = 8
        '
        '清單修改2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 599)
        Me.Controls.Add(Me.ATTN_lb)
        Me.Controls.Add(Me.ATTN_tb)
        Me.Controls.Add(Me.TEL_lb)
        Me.Controls.Add(Me.TEL_tb)
        Me.Controls.Add(Me.原ATTN_tb)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.清單_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "清單修改2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INVOICE 客戶資料清單修改"
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ATTN_lb As Label
    Friend WithEvents ATTN_tb As TextBox
    Friend WithEvents TEL_lb As Label
    Friend WithEvents TEL_tb As TextBox
    Friend WithEvents 原ATTN_tb As TextBox
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 清單_dgv As DataGridView
End Class
