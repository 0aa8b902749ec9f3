<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 一般物料請購單一覽表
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
        Me.帳本編號_lb = New System.Windows.Forms.Label()
        Me.帳本編號_cb = New System.Windows.Forms.ComboBox()
        Me.一般物料請購單號_lb = New System.Windows.Forms.Label()
        Me.一般物料請購單號_tb = New System.Windows.Forms.TextBox()
        Me.已採購_bt = New System.Windows.Forms.Button()
        Me.轉請款_bt = New System.Windows.Forms.Button()
        Me.已審核_dgv = New System.Windows.Forms.DataGridView()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.已審核_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '帳本編號_lb
        '
        Me.帳本編號_lb.AutoSize = True
        Me.帳本編號_lb.Location = New System.Drawing.Point(10, 13)
        Me.帳本編號_lb.Name = "帳本編號_lb"
        Me.帳本編號_lb.TabIndex = 0
        Me.帳本編號_lb.Text = "帳本編號"
        '
        '帳本編號_cb
        '
        Me.帳本編號_cb.Location = New System.Drawing.Point(85, 10)
        Me.帳本編號_cb.Name = "帳本編號_cb"
        Me.帳本編號_cb.Size = New System.Drawing.Size(150, 24)
        Me.帳本編號_cb.TabIndex = 1
        '
        '一般物料請購單號_lb
        '
        Me.一般物料請購單號_lb.AutoSize = True
        Me.一般物料請購單號_lb.Location = New System.Drawing.Point(260, 13)
        Me.一般物料請購單號_lb.Name = "一般物料請購單號_lb"
        Me.一般物料請購單號_lb.TabIndex = 2
        Me.一般物料請購單號_lb.Text = "請購單號"
        '
        '一般物料請購單號_tb
        '
        Me.一般物料請購單號_tb.Location = New System.Drawing.Point(335, 10)
        Me.一般物料請購單號_tb.Name = "一般物料請購單號_tb"
        Me.一般物料請購單號_tb.Size = New System.Drawing.Size(170, 24)
        Me.一般物料請購單號_tb.TabIndex = 3
        '
        '已採購_bt
        '
        Me.已採購_bt.Location = New System.Drawing.Point(540, 5)
        Me.已採購_bt.Name = "已採購_bt"
        Me.已採購_bt.Size = New System.Drawing.Size(110, 34)
        Me.已採購_bt.TabIndex = 4
        Me.已採購_bt.Text = "已採購"
        Me.已採購_bt.UseVisualStyleBackColor = True
        '
        '轉請款_bt
        '
        Me.轉請款_bt.Location = New System.Drawing.Point(660, 5)
        Me.轉請款_bt.Name = "轉請款_bt"
        Me.轉請款_bt.Size = New System.Drawing.Size(130, 34)
        Me.轉請款_bt.TabIndex = 5
        Me.轉請款_bt.Text = "轉零用金請款"
        Me.轉請款_bt.UseVisualStyleBackColor = True
        '
        '已審核_dgv
        '
        Me.已審核_dgv.AllowUserToAddRows = False
        Me.已審核_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.已審核_dgv.ReadOnly = True
        Me.已審核_dgv.Location = New System.Drawing.Point(10, 50)
        Me.已審核_dgv.Name = "已審核_dgv"
        Me.已審核_dgv.Size = New System.Drawing.Size(560, 620)
        Me.已審核_dgv.TabIndex = 6
        '
        '明細_dgv
        '
        Me.明細_dgv.AllowUserToAddRows = False
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ReadOnly = True
        Me.明細_dgv.Location = New System.Drawing.Point(580, 50)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(770, 620)
        Me.明細_dgv.TabIndex = 7
        '
        '一般物料請購單一覽表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.帳本編號_lb)
        Me.Controls.Add(Me.帳本編號_cb)
        Me.Controls.Add(Me.一般物料請購單號_lb)
        Me.Controls.Add(Me.一般物料請購單號_tb)
        Me.Controls.Add(Me.已採購_bt)
        Me.Controls.Add(Me.轉請款_bt)
        Me.Controls.Add(Me.已審核_dgv)
        Me.Controls.Add(Me.明細_dgv)
        Me.Name = "一般物料請購單一覽表"
        Me.Text = "一般物料請購單一覽表"
        CType(Me.已審核_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 帳本編號_lb As System.Windows.Forms.Label
    Friend WithEvents 帳本編號_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 一般物料請購單號_lb As System.Windows.Forms.Label
    Friend WithEvents 一般物料請購單號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 已採購_bt As System.Windows.Forms.Button
    Friend WithEvents 轉請款_bt As System.Windows.Forms.Button
    Friend WithEvents 已審核_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 明細_dgv As System.Windows.Forms.DataGridView
End Class
