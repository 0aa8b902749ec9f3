<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 考勤打卡資料補登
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
        Me.請假日期_lb = New System.Windows.Forms.Label()
        Me.請假日期_tb = New System.Windows.Forms.TextBox()
        Me.公差補登_bt = New System.Windows.Forms.Button()
        Me.上午_lb = New System.Windows.Forms.Label()
        Me.上午小時_cb = New System.Windows.Forms.ComboBox()
        Me.上午分鐘1_cb = New System.Windows.Forms.ComboBox()
        Me.上午分鐘2_cb = New System.Windows.Forms.ComboBox()
        Me.上午秒數1_cb = New System.Windows.Forms.ComboBox()
        Me.上午秒數2_cb = New System.Windows.Forms.ComboBox()
        Me.上午補登_bt = New System.Windows.Forms.Button()
        Me.下午_lb = New System.Windows.Forms.Label()
        Me.下午小時_cb = New System.Windows.Forms.ComboBox()
        Me.下午分鐘1_cb = New System.Windows.Forms.ComboBox()
        Me.下午分鐘2_cb = New System.Windows.Forms.ComboBox()
        Me.下午秒數1_cb = New System.Windows.Forms.ComboBox()
        Me.下午秒數2_cb = New System.Windows.Forms.ComboBox()
        Me.下午補登_bt = New System.Windows.Forms.Button()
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
        Me.查詢_bt.Size = New System.Drawing.Size(90, 34)
        Me.查詢_bt.TabIndex = 6
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '請假日期_lb
        '
        Me.請假日期_lb.AutoSize = True
        Me.請假日期_lb.Location = New System.Drawing.Point(560, 13)
        Me.請假日期_lb.Name = "請假日期_lb"
        Me.請假日期_lb.TabIndex = 7
        Me.請假日期_lb.Text = "補登日期"
        '
        '請假日期_tb
        '
        Me.請假日期_tb.Location = New System.Drawing.Point(635, 10)
        Me.請假日期_tb.Name = "請假日期_tb"
        Me.請假日期_tb.Size = New System.Drawing.Size(110, 24)
        Me.請假日期_tb.TabIndex = 8
        '
        '公差補登_bt
        '
        Me.公差補登_bt.Location = New System.Drawing.Point(760, 5)
        Me.公差補登_bt.Name = "公差補登_bt"
        Me.公差補登_bt.Size = New System.Drawing.Size(110, 34)
        Me.公差補登_bt.TabIndex = 9
        Me.公差補登_bt.Text = "公差補登"
        Me.公差補登_bt.UseVisualStyleBackColor = True
        '
        '上午_lb
        '
        Me.上午_lb.AutoSize = True
        Me.上午_lb.Location = New System.Drawing.Point(10, 48)
        Me.上午_lb.Name = "上午_lb"
        Me.上午_lb.TabIndex = 10
        Me.上午_lb.Text = "上午上班"
        '
        '上午小時_cb
        '
        Me.上午小時_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.上午小時_cb.Items.AddRange(New Object() {"06", "07", "08", "09", "10", "11", "12"})
        Me.上午小時_cb.Location = New System.Drawing.Point(90, 45)
        Me.上午小時_cb.Name = "上午小時_cb"
        Me.上午小時_cb.Size = New System.Drawing.Size(55, 24)
        Me.上午小時_cb.TabIndex = 11
        '
        '上午分鐘1_cb
        '
        Me.上午分鐘1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.上午分鐘1_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.上午分鐘1_cb.Location = New System.Drawing.Point(155, 45)
        Me.上午分鐘1_cb.Name = "上午分鐘1_cb"
        Me.上午分鐘1_cb.Size = New System.Drawing.Size(45, 24)
        Me.上午分鐘1_cb.TabIndex = 12
        '
        '上午分鐘2_cb
        '
        Me.上午分鐘2_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.上午分鐘2_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.上午分鐘2_cb.Location = New System.Drawing.Point(205, 45)
        Me.上午分鐘2_cb.Name = "上午分鐘2_cb"
        Me.上午分鐘2_cb.Size = New System.Drawing.Size(45, 24)
        Me.上午分鐘2_cb.TabIndex = 13
        '
        '上午秒數1_cb
        '
        Me.上午秒數1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.上午秒數1_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.上午秒數1_cb.Location = New System.Drawing.Point(260, 45)
        Me.上午秒數1_cb.Name = "上午秒數1_cb"
        Me.上午秒數1_cb.Size = New System.Drawing.Size(45, 24)
        Me.上午秒數1_cb.TabIndex = 14
        '
        '上午秒數2_cb
        '
        Me.上午秒數2_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.上午秒數2_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.上午秒數2_cb.Location = New System.Drawing.Point(310, 45)
        Me.上午秒數2_cb.Name = "上午秒數2_cb"
        Me.上午秒數2_cb.Size = New System.Drawing.Size(45, 24)
        Me.上午秒數2_cb.TabIndex = 15
        '
        '上午補登_bt
        '
        Me.上午補登_bt.Location = New System.Drawing.Point(370, 42)
        Me.上午補登_bt.Name = "上午補登_bt"
        Me.上午補登_bt.Size = New System.Drawing.Size(110, 30)
        Me.上午補登_bt.TabIndex = 16
        Me.上午補登_bt.Text = "上午補登"
        Me.上午補登_bt.UseVisualStyleBackColor = True
        '
        '下午_lb
        '
        Me.下午_lb.AutoSize = True
        Me.下午_lb.Location = New System.Drawing.Point(10, 83)
        Me.下午_lb.Name = "下午_lb"
        Me.下午_lb.TabIndex = 17
        Me.下午_lb.Text = "下午下班"
        '
        '下午小時_cb
        '
        Me.下午小時_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.下午小時_cb.Items.AddRange(New Object() {"12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.下午小時_cb.Location = New System.Drawing.Point(90, 80)
        Me.下午小時_cb.Name = "下午小時_cb"
        Me.下午小時_cb.Size = New System.Drawing.Size(55, 24)
        Me.下午小時_cb.TabIndex = 18
        '
        '下午分鐘1_cb
        '
        Me.下午分鐘1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.下午分鐘1_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.下午分鐘1_cb.Location = New System.Drawing.Point(155, 80)
        Me.下午分鐘1_cb.Name = "下午分鐘1_cb"
        Me.下午分鐘1_cb.Size = New System.Drawing.Size(45, 24)
        Me.下午分鐘1_cb.TabIndex = 19
        '
        '下午分鐘2_cb
        '
        Me.下午分鐘2_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.下午分鐘2_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.下午分鐘2_cb.Location = New System.Drawing.Point(205, 80)
        Me.下午分鐘2_cb.Name = "下午分鐘2_cb"
        Me.下午分鐘2_cb.Size = New System.Drawing.Size(45, 24)
        Me.下午分鐘2_cb.TabIndex = 20
        '
        '下午秒數1_cb
        '
        Me.下午秒數1_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.下午秒數1_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.下午秒數1_cb.Location = New System.Drawing.Point(260, 80)
        Me.下午秒數1_cb.Name = "下午秒數1_cb"
        Me.下午秒數1_cb.Size = New System.Drawing.Size(45, 24)
        Me.下午秒數1_cb.TabIndex = 21
        '
        '下午秒數2_cb
        '
        Me.下午秒數2_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.下午秒數2_cb.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.下午秒數2_cb.Location = New System.Drawing.Point(310, 80)
        Me.下午秒數2_cb.Name = "下午秒數2_cb"
        Me.下午秒數2_cb.Size = New System.Drawing.Size(45, 24)
        Me.下午秒數2_cb.TabIndex = 22
        '
        '下午補登_bt
        '
        Me.下午補登_bt.Location = New System.Drawing.Point(370, 77)
        Me.下午補登_bt.Name = "下午補登_bt"
        Me.下午補登_bt.Size = New System.Drawing.Size(110, 30)
        Me.下午補登_bt.TabIndex = 23
        Me.下午補登_bt.Text = "下午補登"
        Me.下午補登_bt.UseVisualStyleBackColor = True
        '
        '員工_dgv
        '
        Me.員工_dgv.AllowUserToAddRows = False
        Me.員工_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.員工_dgv.ReadOnly = True
        Me.員工_dgv.Location = New System.Drawing.Point(10, 120)
        Me.員工_dgv.Name = "員工_dgv"
        Me.員工_dgv.Size = New System.Drawing.Size(200, 550)
        Me.員工_dgv.TabIndex = 24
        '
        '日期_dgv
        '
        Me.日期_dgv.AllowUserToAddRows = False
        Me.日期_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.日期_dgv.ReadOnly = True
        Me.日期_dgv.Location = New System.Drawing.Point(220, 120)
        Me.日期_dgv.Name = "日期_dgv"
        Me.日期_dgv.Size = New System.Drawing.Size(1130, 550)
        Me.日期_dgv.TabIndex = 25
        '
        '考勤打卡資料補登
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
        Me.Controls.Add(Me.請假日期_lb)
        Me.Controls.Add(Me.請假日期_tb)
        Me.Controls.Add(Me.公差補登_bt)
        Me.Controls.Add(Me.上午_lb)
        Me.Controls.Add(Me.上午小時_cb)
        Me.Controls.Add(Me.上午分鐘1_cb)
        Me.Controls.Add(Me.上午分鐘2_cb)
        Me.Controls.Add(Me.上午秒數1_cb)
        Me.Controls.Add(Me.上午秒數2_cb)
        Me.Controls.Add(Me.上午補登_bt)
        Me.Controls.Add(Me.下午_lb)
        Me.Controls.Add(Me.下午小時_cb)
        Me.Controls.Add(Me.下午分鐘1_cb)
        Me.Controls.Add(Me.下午分鐘2_cb)
        Me.Controls.Add(Me.下午秒數1_cb)
        Me.Controls.Add(Me.下午秒數2_cb)
        Me.Controls.Add(Me.下午補登_bt)
        Me.Controls.Add(Me.員工_dgv)
        Me.Controls.Add(Me.日期_dgv)
        Me.Name = "考勤打卡資料補登"
        Me.Text = "考勤打卡資料補登"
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
    Friend WithEvents 請假日期_lb As System.Windows.Forms.Label
    Friend WithEvents 請假日期_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公差補登_bt As System.Windows.Forms.Button
    Friend WithEvents 上午_lb As System.Windows.Forms.Label
    Friend WithEvents 上午小時_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 上午分鐘1_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 上午分鐘2_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 上午秒數1_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 上午秒數2_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 上午補登_bt As System.Windows.Forms.Button
    Friend WithEvents 下午_lb As System.Windows.Forms.Label
    Friend WithEvents 下午小時_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 下午分鐘1_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 下午分鐘2_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 下午秒數1_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 下午秒數2_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 下午補登_bt As System.Windows.Forms.Button
    Friend WithEvents 員工_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 日期_dgv As System.Windows.Forms.DataGridView
End Class
