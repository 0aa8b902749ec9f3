<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 人員考勤明細表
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
        Me.年份_lb = New System.Windows.Forms.Label()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月份_lb = New System.Windows.Forms.Label()
        Me.月份_cb = New System.Windows.Forms.ComboBox()
        Me.姓名_lb = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.年度_bt = New System.Windows.Forms.Button()
        Me.員工_dgv = New System.Windows.Forms.DataGridView()
        Me.日期_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.員工_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.日期_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '年份_lb
        '
        Me.年份_lb.AutoSize = True
        Me.年份_lb.Location = New System.Drawing.Point(10, 13)
        Me.年份_lb.Name = "年份_lb"
        Me.年份_lb.TabIndex = 0
        Me.年份_lb.Text = "年份"
        '
        '年份_cb
        '
        Me.年份_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.年份_cb.Location = New System.Drawing.Point(55, 10)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(80, 24)
        Me.年份_cb.TabIndex = 1
        '
        '月份_lb
        '
        Me.月份_lb.AutoSize = True
        Me.月份_lb.Location = New System.Drawing.Point(150, 13)
        Me.月份_lb.Name = "月份_lb"
        Me.月份_lb.TabIndex = 2
        Me.月份_lb.Text = "月份"
        '
        '月份_cb
        '
        Me.月份_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.月份_cb.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.月份_cb.Location = New System.Drawing.Point(195, 10)
        Me.月份_cb.Name = "月份_cb"
        Me.月份_cb.Size = New System.Drawing.Size(60, 24)
        Me.月份_cb.TabIndex = 3
        '
        '姓名_lb
        '
        Me.姓名_lb.AutoSize = True
        Me.姓名_lb.Location = New System.Drawing.Point(270, 13)
        Me.姓名_lb.Name = "姓名_lb"
        Me.姓名_lb.TabIndex = 4
        Me.姓名_lb.Text = "人員"
        '
        '姓名_tb
        '
        Me.姓名_tb.Location = New System.Drawing.Point(315, 10)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(120, 24)
        Me.姓名_tb.TabIndex = 5
        '
        '查詢_bt
        '
        Me.查詢_bt.Location = New System.Drawing.Point(450, 5)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(110, 34)
        Me.查詢_bt.TabIndex = 6
        Me.查詢_bt.Text = "當月明細"
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '年度_bt
        '
        Me.年度_bt.Location = New System.Drawing.Point(566, 5)
        Me.年度_bt.Name = "年度_bt"
        Me.年度_bt.Size = New System.Drawing.Size(110, 34)
        Me.年度_bt.TabIndex = 7
        Me.年度_bt.Text = "整年明細"
        Me.年度_bt.UseVisualStyleBackColor = True
        '
        '員工_dgv
        '
        Me.員工_dgv.AllowUserToAddRows = False
        Me.員工_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.員工_dgv.ReadOnly = True
        Me.員工_dgv.Location = New System.Drawing.Point(10, 50)
        Me.員工_dgv.Name = "員工_dgv"
        Me.員工_dgv.Size = New System.Drawing.Size(200, 620)
        Me.員工_dgv.TabIndex = 8
        '
        '日期_dgv
        '
        Me.日期_dgv.AllowUserToAddRows = False
        Me.日期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.日期_dgv.ReadOnly = True
        Me.日期_dgv.Location = New System.Drawing.Point(220, 50)
        Me.日期_dgv.Name = "日期_dgv"
        Me.日期_dgv.Size = New System.Drawing.Size(1130, 620)
        Me.日期_dgv.TabIndex = 9
        '
        '人員考勤明細表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.年份_lb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.月份_lb)
        Me.Controls.Add(Me.月份_cb)
        Me.Controls.Add(Me.姓名_lb)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.年度_bt)
        Me.Controls.Add(Me.員工_dgv)
        Me.Controls.Add(Me.日期_dgv)
        Me.Name = "人員考勤明細表"
        Me.Text = "人員考勤明細表"
        CType(Me.員工_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.日期_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 年份_lb As System.Windows.Forms.Label
    Friend WithEvents 年份_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 月份_lb As System.Windows.Forms.Label
    Friend WithEvents 月份_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 姓名_lb As System.Windows.Forms.Label
    Friend WithEvents 姓名_tb As System.Windows.Forms.TextBox
    Friend WithEvents 查詢_bt As System.Windows.Forms.Button
    Friend WithEvents 年度_bt As System.Windows.Forms.Button
    Friend WithEvents 員工_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 日期_dgv As System.Windows.Forms.DataGridView
End Class
