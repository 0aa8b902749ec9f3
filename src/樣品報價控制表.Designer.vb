<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品報價控制表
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
        Me.含已報價_ch = New System.Windows.Forms.CheckBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.返回_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.樣品清單_lb = New System.Windows.Forms.Label()
        Me.樣品清單_dgv = New System.Windows.Forms.DataGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SO_lb = New System.Windows.Forms.Label()
        Me.SO_tb = New System.Windows.Forms.TextBox()
        Me.版次_lb = New System.Windows.Forms.Label()
        Me.版次_tb = New System.Windows.Forms.TextBox()
        Me.項次_lb = New System.Windows.Forms.Label()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.SEASON_lb = New System.Windows.Forms.Label()
        Me.SEASON_tb = New System.Windows.Forms.TextBox()
        Me.CUST_lb = New System.Windows.Forms.Label()
        Me.CUST_tb = New System.Windows.Forms.TextBox()
        Me.FACTORY_lb = New System.Windows.Forms.Label()
        Me.FACTORY_tb = New System.Windows.Forms.TextBox()
        Me.STYLE_lb = New System.Windows.Forms.Label()
        Me.STYLE_tb = New System.Windows.Forms.TextBox()
        Me.STYLENAME_lb = New System.Windows.Forms.Label()
        Me.STYLENAME_tb = New System.Windows.Forms.TextBox()
        Me.COLOR_lb = New System.Windows.Forms.Label()
        Me.COLOR_tb = New System.Windows.Forms.TextBox()
        Me.Materials_lb = New System.Windows.Forms.Label()
        Me.Materials_tb = New System.Windows.Forms.TextBox()
        Me.Outsole_lb = New System.Windows.Forms.Label()
        Me.Outsole_tb = New System.Windows.Forms.TextBox()
        Me.部件清單_lb = New System.Windows.Forms.Label()
        Me.部件清單_dgv = New System.Windows.Forms.DataGridView()
        Me.報價清單_lb = New System.Windows.Forms.Label()
        Me.報價清單_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.樣品清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報價清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '含已報價_ch
        '
        Me.含已報價_ch.Location = New System.Drawing.Point(8, 8)
        Me.含已報價_ch.Name = "含已報價_ch"
        Me.含已報價_ch.Size = New System.Drawing.Size(110, 23)
        Me.含已報價_ch.TabIndex = 0
        Me.含已報價_ch.Text = "含已報價樣品"
        Me.含已報價_ch.UseVisualStyleBackColor = True
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(124, 8)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(90, 30)
        Me.新增_bt.TabIndex = 1
        Me.新增_bt.Text = "建立報價"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(220, 8)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(90, 30)
        Me.修改_bt.TabIndex = 2
        Me.修改_bt.Text = "修改存檔"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(316, 8)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(90, 30)
        Me.刪除_bt.TabIndex = 3
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(412, 8)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(90, 30)
        Me.搜尋_bt.TabIndex = 4
        Me.搜尋_bt.Text = "搜尋報價"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '返回_bt
        '
        Me.返回_bt.Location = New System.Drawing.Point(508, 8)
        Me.返回_bt.Name = "返回_bt"
        Me.返回_bt.Size = New System.Drawing.Size(90, 30)
        Me.返回_bt.TabIndex = 5
        Me.返回_bt.Text = "全部報價"
        Me.返回_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(604, 8)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(110, 30)
        Me.列印_bt.TabIndex = 6
        Me.列印_bt.Text = "列印報價單"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '樣品清單_lb
        '
        Me.樣品清單_lb.AutoSize = True
        Me.樣品清單_lb.Location = New System.Drawing.Point(8, 46)
        Me.樣品清單_lb.Name = "樣品清單_lb"
        Me.樣品清單_lb.TabIndex = 7
        Me.樣品清單_lb.Text = "樣品單清單"
        '
        '樣品清單_dgv
        '
        Me.樣品清單_dgv.ReadOnly = True
        Me.樣品清單_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.樣品清單_dgv.Location = New System.Drawing.Point(8, 66)
        Me.樣品清單_dgv.Name = "樣品清單_dgv"
        Me.樣品清單_dgv.Size = New System.Drawing.Size(760, 330)
        Me.樣品清單_dgv.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(776, 66)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(330, 330)
        Me.PictureBox1.TabIndex = 9
        '
        'SO_lb
        '
        Me.SO_lb.AutoSize = True
        Me.SO_lb.Location = New System.Drawing.Point(1114, 70)
        Me.SO_lb.Name = "SO_lb"
        Me.SO_lb.TabIndex = 10
        Me.SO_lb.Text = "SO"
        '
        'SO_tb
        '
        Me.SO_tb.ReadOnly = True
        Me.SO_tb.Location = New System.Drawing.Point(1200, 66)
        Me.SO_tb.Name = "SO_tb"
        Me.SO_tb.Size = New System.Drawing.Size(370, 23)
        Me.SO_tb.TabIndex = 11
        '
        '版次_lb
        '
        Me.版次_lb.AutoSize = True
        Me.版次_lb.Location = New System.Drawing.Point(1114, 100)
        Me.版次_lb.Name = "版次_lb"
        Me.版次_lb.TabIndex = 12
        Me.版次_lb.Text = "版次"
        '
        '版次_tb
        '
        Me.版次_tb.ReadOnly = True
        Me.版次_tb.Location = New System.Drawing.Point(1200, 96)
        Me.版次_tb.Name = "版次_tb"
        Me.版次_tb.Size = New System.Drawing.Size(370, 23)
        Me.版次_tb.TabIndex = 13
        '
        '項次_lb
        '
        Me.項次_lb.AutoSize = True
        Me.項次_lb.Location = New System.Drawing.Point(1114, 130)
        Me.項次_lb.Name = "項次_lb"
        Me.項次_lb.TabIndex = 14
        Me.項次_lb.Text = "項次"
        '
        '項次_tb
        '
        Me.項次_tb.ReadOnly = True
        Me.項次_tb.Location = New System.Drawing.Point(1200, 126)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(370, 23)
        Me.項次_tb.TabIndex = 15
        '
        'SEASON_lb
        '
        Me.SEASON_lb.AutoSize = True
        Me.SEASON_lb.Location = New System.Drawing.Point(1114, 160)
        Me.SEASON_lb.Name = "SEASON_lb"
        Me.SEASON_lb.TabIndex = 16
        Me.SEASON_lb.Text = "SEASON"
        '
        'SEASON_tb
        '
        Me.SEASON_tb.ReadOnly = True
        Me.SEASON_tb.Location = New System.Drawing.Point(1200, 156)
        Me.SEASON_tb.Name = "SEASON_tb"
        Me.SEASON_tb.Size = New System.Drawing.Size(370, 23)
        Me.SEASON_tb.TabIndex = 17
        '
        'CUST_lb
        '
        Me.CUST_lb.AutoSize = True
        Me.CUST_lb.Location = New System.Drawing.Point(1114, 190)
        Me.CUST_lb.Name = "CUST_lb"
        Me.CUST_lb.TabIndex = 18
        Me.CUST_lb.Text = "CUST"
        '
        'CUST_tb
        '
        Me.CUST_tb.ReadOnly = True
        Me.CUST_tb.Location = New System.Drawing.Point(1200, 186)
        Me.CUST_tb.Name = "CUST_tb"
        Me.CUST_tb.Size = New System.Drawing.Size(370, 23)
        Me.CUST_tb.TabIndex = 19
        '
        'FACTORY_lb
        '
        Me.FACTORY_lb.AutoSize = True
        Me.FACTORY_lb.Location = New System.Drawing.Point(1114, 220)
        Me.FACTORY_lb.Name = "FACTORY_lb"
        Me.FACTORY_lb.TabIndex = 20
        Me.FACTORY_lb.Text = "FACTORY"
        '
        'FACTORY_tb
        '
        Me.FACTORY_tb.ReadOnly = True
        Me.FACTORY_tb.Location = New System.Drawing.Point(1200, 216)
        Me.FACTORY_tb.Name = "FACTORY_tb"
        Me.FACTORY_tb.Size = New System.Drawing.Size(370, 23)
        Me.FACTORY_tb.TabIndex = 21
        '
        'STYLE_lb
        '
        Me.STYLE_lb.AutoSize = True
        Me.STYLE_lb.Location = New System.Drawing.Point(1114, 250)
        Me.STYLE_lb.Name = "STYLE_lb"
        Me.STYLE_lb.TabIndex = 22
        Me.STYLE_lb.Text = "STYLE"
        '
        'STYLE_tb
        '
        Me.STYLE_tb.ReadOnly = True
        Me.STYLE_tb.Location = New System.Drawing.Point(1200, 246)
        Me.STYLE_tb.Name = "STYLE_tb"
        Me.STYLE_tb.Size = New System.Drawing.Size(370, 23)
        Me.STYLE_tb.TabIndex = 23
        '
        'STYLENAME_lb
        '
        Me.STYLENAME_lb.AutoSize = True
        Me.STYLENAME_lb.Location = New System.Drawing.Point(1114, 280)
        Me.STYLENAME_lb.Name = "STYLENAME_lb"
        Me.STYLENAME_lb.TabIndex = 24
        Me.STYLENAME_lb.Text = "STYLENAME"
        '
        'STYLENAME_tb
        '
        Me.STYLENAME_tb.ReadOnly = True
        Me.STYLENAME_tb.Location = New System.Drawing.Point(1200, 276)
        Me.STYLENAME_tb.Name = "STYLENAME_tb"
        Me.STYLENAME_tb.Size = New System.Drawing.Size(370, 23)
        Me.STYLENAME_tb.TabIndex = 25
        '
        'COLOR_lb
        '
        Me.COLOR_lb.AutoSize = True
        Me.COLOR_lb.Location = New System.Drawing.Point(1114, 310)
        Me.COLOR_lb.Name = "COLOR_lb"
        Me.COLOR_lb.TabIndex = 26
        Me.COLOR_lb.Text = "COLOR"
        '
        'COLOR_tb
        '
        Me.COLOR_tb.ReadOnly = True
        Me.COLOR_tb.Location = New System.Drawing.Point(1200, 306)
        Me.COLOR_tb.Name = "COLOR_tb"
        Me.COLOR_tb.Size = New System.Drawing.Size(370, 23)
        Me.COLOR_tb.TabIndex = 27
        '
        'Materials_lb
        '
        Me.Materials_lb.AutoSize = True
        Me.Materials_lb.Location = New System.Drawing.Point(1114, 340)
        Me.Materials_lb.Name = "Materials_lb"
        Me.Materials_lb.TabIndex = 28
        Me.Materials_lb.Text = "MATERIALS"
        '
        'Materials_tb
        '
        Me.Materials_tb.Multiline = True
        Me.Materials_tb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Materials_tb.Location = New System.Drawing.Point(1200, 336)
        Me.Materials_tb.Name = "Materials_tb"
        Me.Materials_tb.Size = New System.Drawing.Size(370, 100)
        Me.Materials_tb.TabIndex = 29
        '
        'Outsole_lb
        '
        Me.Outsole_lb.AutoSize = True
        Me.Outsole_lb.Location = New System.Drawing.Point(1114, 448)
        Me.Outsole_lb.Name = "Outsole_lb"
        Me.Outsole_lb.TabIndex = 30
        Me.Outsole_lb.Text = "OUTSOLE"
        '
        'Outsole_tb
        '
        Me.Outsole_tb.Multiline = True
        Me.Outsole_tb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Outsole_tb.Location = New System.Drawing.Point(1200, 444)
        Me.Outsole_tb.Name = "Outsole_tb"
        Me.Outsole_tb.Size = New System.Drawing.Size(370, 60)
        Me.Outsole_tb.TabIndex = 31
        '
        '部件清單_lb
        '
        Me.部件清單_lb.AutoSize = True
        Me.部件清單_lb.Location = New System.Drawing.Point(8, 404)
        Me.部件清單_lb.Name = "部件清單_lb"
        Me.部件清單_lb.TabIndex = 32
        Me.部件清單_lb.Text = "部件清單 (A 鞋面 / E 大底)"
        '
        '部件清單_dgv
        '
        Me.部件清單_dgv.ReadOnly = True
        Me.部件清單_dgv.Location = New System.Drawing.Point(8, 424)
        Me.部件清單_dgv.Name = "部件清單_dgv"
        Me.部件清單_dgv.Size = New System.Drawing.Size(1098, 180)
        Me.部件清單_dgv.TabIndex = 33
        '
        '報價清單_lb
        '
        Me.報價清單_lb.AutoSize = True
        Me.報價清單_lb.Location = New System.Drawing.Point(8, 612)
        Me.報價清單_lb.Name = "報價清單_lb"
        Me.報價清單_lb.TabIndex = 34
        Me.報價清單_lb.Text = "報價清單 (MATERIALS、MATERIAL_CLASS、OUTSOLE、INSOLE、FC、REMARK 可直接修改)"
        '
        '報價清單_dgv
        '
        Me.報價清單_dgv.Location = New System.Drawing.Point(8, 632)
        Me.報價清單_dgv.Name = "報價清單_dgv"
        Me.報價清單_dgv.Size = New System.Drawing.Size(1564, 220)
        Me.報價清單_dgv.TabIndex = 35
        '
        '樣品報價控制表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 860)
        Me.Controls.Add(Me.含已報價_ch)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.返回_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.樣品清單_lb)
        Me.Controls.Add(Me.樣品清單_dgv)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SO_lb)
        Me.Controls.Add(Me.SO_tb)
        Me.Controls.Add(Me.版次_lb)
        Me.Controls.Add(Me.版次_tb)
        Me.Controls.Add(Me.項次_lb)
        Me.Controls.Add(Me.項次_tb)
        Me.Controls.Add(Me.SEASON_lb)
        Me.Controls.Add(Me.SEASON_tb)
        Me.Controls.Add(Me.CUST_lb)
        Me.Controls.Add(Me.CUST_tb)
        Me.Controls.Add(Me.FACTORY_lb)
        Me.Controls.Add(Me.FACTORY_tb)
        Me.Controls.Add(Me.STYLE_lb)
        Me.Controls.Add(Me.STYLE_tb)
        Me.Controls.Add(Me.STYLENAME_lb)
        Me.Controls.Add(Me.STYLENAME_tb)
        Me.Controls.Add(Me.COLOR_lb)
        Me.Controls.Add(Me.COLOR_tb)
        Me.Controls.Add(Me.Materials_lb)
        Me.Controls.Add(Me.Materials_tb)
        Me.Controls.Add(Me.Outsole_lb)
        Me.Controls.Add(Me.Outsole_tb)
        Me.Controls.Add(Me.部件清單_lb)
        Me.Controls.Add(Me.部件清單_dgv)
        Me.Controls.Add(Me.報價清單_lb)
        Me.Controls.Add(Me.報價清單_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "樣品報價控制表"
        Me.Text = "樣品報價控制表"
        CType(Me.樣品清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報價清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 含已報價_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 新增_bt As System.Windows.Forms.Button
    Friend WithEvents 修改_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 搜尋_bt As System.Windows.Forms.Button
    Friend WithEvents 返回_bt As System.Windows.Forms.Button
    Friend WithEvents 列印_bt As System.Windows.Forms.Button
    Friend WithEvents 樣品清單_lb As System.Windows.Forms.Label
    Friend WithEvents 樣品清單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SO_lb As System.Windows.Forms.Label
    Friend WithEvents SO_tb As System.Windows.Forms.TextBox
    Friend WithEvents 版次_lb As System.Windows.Forms.Label
    Friend WithEvents 版次_tb As System.Windows.Forms.TextBox
    Friend WithEvents 項次_lb As System.Windows.Forms.Label
    Friend WithEvents 項次_tb As System.Windows.Forms.TextBox
    Friend WithEvents SEASON_lb As System.Windows.Forms.Label
    Friend WithEvents SEASON_tb As System.Windows.Forms.TextBox
    Friend WithEvents CUST_lb As System.Windows.Forms.Label
    Friend WithEvents CUST_tb As System.Windows.Forms.TextBox
    Friend WithEvents FACTORY_lb As System.Windows.Forms.Label
    Friend WithEvents FACTORY_tb As System.Windows.Forms.TextBox
    Friend WithEvents STYLE_lb As System.Windows.Forms.Label
    Friend WithEvents STYLE_tb As System.Windows.Forms.TextBox
    Friend WithEvents STYLENAME_lb As System.Windows.Forms.Label
    Friend WithEvents STYLENAME_tb As System.Windows.Forms.TextBox
    Friend WithEvents COLOR_lb As System.Windows.Forms.Label
    Friend WithEvents COLOR_tb As System.Windows.Forms.TextBox
    Friend WithEvents Materials_lb As System.Windows.Forms.Label
    Friend WithEvents Materials_tb As System.Windows.Forms.TextBox
    Friend WithEvents Outsole_lb As System.Windows.Forms.Label
    Friend WithEvents Outsole_tb As System.Windows.Forms.TextBox
    Friend WithEvents 部件清單_lb As System.Windows.Forms.Label
    Friend WithEvents 部件清單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 報價清單_lb As System.Windows.Forms.Label
    Friend WithEvents 報價清單_dgv As System.Windows.Forms.DataGridView
End Class
