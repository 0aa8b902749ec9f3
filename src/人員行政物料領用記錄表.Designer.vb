<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 人員行政物料領用記錄表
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
        Me.人員_lb = New System.Windows.Forms.Label()
        Me.人員_tb = New System.Windows.Forms.TextBox()
        Me.選擇行政物料_lb = New System.Windows.Forms.Label()
        Me.選擇行政物料_cb = New System.Windows.Forms.ComboBox()
        Me.篩選_ch = New System.Windows.Forms.CheckBox()
        Me.選擇資料流水號_lb = New System.Windows.Forms.Label()
        Me.選擇資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.清單修改_bt = New System.Windows.Forms.Button()
        Me.人員_dgv = New System.Windows.Forms.DataGridView()
        Me.紀錄_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.人員_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.紀錄_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '人員_lb
        '
        Me.人員_lb.AutoSize = True
        Me.人員_lb.Location = New System.Drawing.Point(10, 13)
        Me.人員_lb.Name = "人員_lb"
        Me.人員_lb.TabIndex = 0
        Me.人員_lb.Text = "人員"
        '
        '人員_tb
        '
        Me.人員_tb.Location = New System.Drawing.Point(55, 10)
        Me.人員_tb.Name = "人員_tb"
        Me.人員_tb.Size = New System.Drawing.Size(120, 24)
        Me.人員_tb.TabIndex = 1
        '
        '選擇行政物料_lb
        '
        Me.選擇行政物料_lb.AutoSize = True
        Me.選擇行政物料_lb.Location = New System.Drawing.Point(190, 13)
        Me.選擇行政物料_lb.Name = "選擇行政物料_lb"
        Me.選擇行政物料_lb.TabIndex = 2
        Me.選擇行政物料_lb.Text = "行政物料"
        '
        '選擇行政物料_cb
        '
        Me.選擇行政物料_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.選擇行政物料_cb.Location = New System.Drawing.Point(265, 10)
        Me.選擇行政物料_cb.Name = "選擇行政物料_cb"
        Me.選擇行政物料_cb.Size = New System.Drawing.Size(160, 24)
        Me.選擇行政物料_cb.TabIndex = 3
        '
        '篩選_ch
        '
        Me.篩選_ch.Location = New System.Drawing.Point(440, 10)
        Me.篩選_ch.Name = "篩選_ch"
        Me.篩選_ch.Size = New System.Drawing.Size(110, 24)
        Me.篩選_ch.TabIndex = 4
        Me.篩選_ch.Text = "只列此物料"
        Me.篩選_ch.UseVisualStyleBackColor = True
        '
        '選擇資料流水號_lb
        '
        Me.選擇資料流水號_lb.AutoSize = True
        Me.選擇資料流水號_lb.Location = New System.Drawing.Point(560, 13)
        Me.選擇資料流水號_lb.Name = "選擇資料流水號_lb"
        Me.選擇資料流水號_lb.TabIndex = 5
        Me.選擇資料流水號_lb.Text = "流水號"
        '
        '選擇資料流水號_tb
        '
        Me.選擇資料流水號_tb.Location = New System.Drawing.Point(620, 10)
        Me.選擇資料流水號_tb.Name = "選擇資料流水號_tb"
        Me.選擇資料流水號_tb.Size = New System.Drawing.Size(130, 24)
        Me.選擇資料流水號_tb.TabIndex = 6
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(10, 45)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(120, 34)
        Me.新增_bt.TabIndex = 7
        Me.新增_bt.Text = "領用新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(136, 45)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(120, 34)
        Me.存檔_bt.TabIndex = 8
        Me.存檔_bt.Text = "修改存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(262, 45)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(120, 34)
        Me.刪除_bt.TabIndex = 9
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '清單修改_bt
        '
        Me.清單修改_bt.Location = New System.Drawing.Point(388, 45)
        Me.清單修改_bt.Name = "清單修改_bt"
        Me.清單修改_bt.Size = New System.Drawing.Size(120, 34)
        Me.清單修改_bt.TabIndex = 10
        Me.清單修改_bt.Text = "行政物料清單"
        Me.清單修改_bt.UseVisualStyleBackColor = True
        '
        '人員_dgv
        '
        Me.人員_dgv.AllowUserToAddRows = False
        Me.人員_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.人員_dgv.ReadOnly = True
        Me.人員_dgv.Location = New System.Drawing.Point(10, 90)
        Me.人員_dgv.Name = "人員_dgv"
        Me.人員_dgv.Size = New System.Drawing.Size(200, 580)
        Me.人員_dgv.TabIndex = 11
        '
        '紀錄_dgv
        '
        Me.紀錄_dgv.AllowUserToAddRows = False
        Me.紀錄_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.紀錄_dgv.Location = New System.Drawing.Point(220, 90)
        Me.紀錄_dgv.Name = "紀錄_dgv"
        Me.紀錄_dgv.Size = New System.Drawing.Size(1130, 580)
        Me.紀錄_dgv.TabIndex = 12
        '
        '人員行政物料領用記錄表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.人員_lb)
        Me.Controls.Add(Me.人員_tb)
        Me.Controls.Add(Me.選擇行政物料_lb)
        Me.Controls.Add(Me.選擇行政物料_cb)
        Me.Controls.Add(Me.篩選_ch)
        Me.Controls.Add(Me.選擇資料流水號_lb)
        Me.Controls.Add(Me.選擇資料流水號_tb)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.清單修改_bt)
        Me.Controls.Add(Me.人員_dgv)
        Me.Controls.Add(Me.紀錄_dgv)
        Me.Name = "人員行政物料領用記錄表"
        Me.Text = "人員行政物料領用記錄表"
        CType(Me.人員_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.紀錄_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 人員_lb As System.Windows.Forms.Label
    Friend WithEvents 人員_tb As System.Windows.Forms.TextBox
    Friend WithEvents 選擇行政物料_lb As System.Windows.Forms.Label
    Friend WithEvents 選擇行政物料_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 篩選_ch As System.Windows.Forms.CheckBox
    Friend WithEvents 選擇資料流水號_lb As System.Windows.Forms.Label
    Friend WithEvents 選擇資料流水號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 新增_bt As System.Windows.Forms.Button
    Friend WithEvents 存檔_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 清單修改_bt As System.Windows.Forms.Button
    Friend WithEvents 人員_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 紀錄_dgv As System.Windows.Forms.DataGridView
End Class
