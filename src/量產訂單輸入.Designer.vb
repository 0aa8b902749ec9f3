<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 量產訂單輸入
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
        Me.訂單流水號_tb = New System.Windows.Forms.TextBox()
        Me.資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.客戶訂單號_tb = New System.Windows.Forms.TextBox()
        Me.備註3_tb = New System.Windows.Forms.TextBox()
        Me.搜尋顏色_tb = New System.Windows.Forms.TextBox()
        Me.工廠_cb = New System.Windows.Forms.ComboBox()
        Me.Remark_cb = New System.Windows.Forms.ComboBox()
        Me.C_N_cb = New System.Windows.Forms.ComboBox()
        Me.ModeOfDelivery_cb = New System.Windows.Forms.ComboBox()
        Me.DeliveryTerms_cb = New System.Windows.Forms.ComboBox()
        Me.FromPort_cb = New System.Windows.Forms.ComboBox()
        Me.ToPort_cb = New System.Windows.Forms.ComboBox()
        Me.客戶名稱_cb = New System.Windows.Forms.ComboBox()
        Me.客戶_cb = New System.Windows.Forms.ComboBox()
        Me.型體號碼_cb = New System.Windows.Forms.ComboBox()
        Me.型體名稱_cb = New System.Windows.Forms.ComboBox()
        Me.訂單屬性_cb = New System.Windows.Forms.ComboBox()
        Me.DM_cb = New System.Windows.Forms.ComboBox()
        Me.季節_cb = New System.Windows.Forms.ComboBox()
        Me.交期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.下單日_dtp = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        '訂單流水號_tb
        '
        Me.訂單流水號_tb.Location = New System.Drawing.Point(12, 12)
        Me.訂單流水號_tb.Name = "訂單流水號_tb"
        Me.訂單流水號_tb.Size = New System.Drawing.Size(150, 23)
        Me.訂單流水號_tb.TabIndex = 0
        '
        '資料流水號_tb
        '
        Me.資料流水號_tb.Location = New System.Drawing.Point(12, 43)
        Me.資料流水號_tb.Name = "資料流水號_tb"
        Me.資料流水號_tb.Size = New System.Drawing.Size(150, 23)
        Me.資料流水號_tb.TabIndex = 1
        '
        '客戶訂單號_tb
        '
        Me.客戶訂單號_tb.Location = New System.Drawing.Point(12, 74)
        Me.客戶訂單號_tb.Name = "客戶訂單號_tb"
        Me.客戶訂單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.客戶訂單號_tb.TabIndex = 2
        '
        '備註3_tb
        '
        Me.備註3_tb.Location = New System.Drawing.Point(12, 105)
        Me.備註3_tb.Name = "備註3_tb"
        Me.備註3_tb.Size = New System.Drawing.Size(150, 23)
        Me.備註3_tb.TabIndex = 3
        '
        '搜尋顏色_tb
        '
        Me.搜尋顏色_tb.Location = New System.Drawing.Point(12, 136)
        Me.搜尋顏色_tb.Name = "搜尋顏色_tb"
        Me.搜尋顏色_tb.Size = New System.Drawing.Size(150, 23)
        Me.搜尋顏色_tb.TabIndex = 4
        '
        '工廠_cb
        '
        Me.工廠_cb.Location = New System.Drawing.Point(12, 167)
        Me.工廠_cb.Name = "工廠_cb"
        Me.工廠_cb.Size = New System.Drawing.Size(150, 23)
        Me.工廠_cb.TabIndex = 5
        '
        'Remark_cb
        '
        Me.Remark_cb.Location = New System.Drawing.Point(12, 198)
        Me.Remark_cb.Name = "Remark_cb"
        Me.Remark_cb.Size = New System.Drawing.Size(150, 23)
        Me.Remark_cb.TabIndex = 6
        '
        'C_N_cb
        '
        Me.C_N_cb.Location = New System.Drawing.Point(12, 229)
        Me.C_N_cb.Name = "C_N_cb"
        Me.C_N_cb.Size = New System.Drawing.Size(150, 23)
        Me.C_N_cb.TabIndex = 7
        '
        'ModeOfDelivery_cb
        '
        Me.ModeOfDelivery_cb.Location = New System.Drawing.Point(12, 260)
        Me.ModeOfDelivery_cb.Name = "ModeOfDelivery_cb"
        Me.ModeOfDelivery_cb.Size = New System.Drawing.Size(150, 23)
        Me.ModeOfDelivery_cb.TabIndex = 8
        '
        'DeliveryTerms_cb
        '
        Me.DeliveryTerms_cb.Location = New System.Drawing.Point(12, 291)
        Me.DeliveryTerms_cb.Name = "DeliveryTerms_cb"
        Me.DeliveryTerms_cb.Size = New System.Drawing.Size(150, 23)
        Me.DeliveryTerms_cb.TabIndex = 9
        '
        'FromPort_cb
        '
        Me.FromPort_cb.Location = New System.Drawing.Point(12, 322)
        Me.FromPort_cb.Name = "FromPort_cb"
        Me.FromPort_cb.Size = New System.Drawing.Size(150, 23)
        Me.FromPort_cb.TabIndex = 10
        '
        'ToPort_cb
        '
        Me.ToPort_cb.Location = New System.Drawing.Point(12, 353)
        Me.ToPort_cb.Name = "ToPort_cb"
        Me.ToPort_cb.Size = New System.Drawing.Size(150, 23)
        Me.ToPort_cb.TabIndex = 11
        '
        '客戶名稱_cb
        '
        Me.客戶名稱_cb.Location = New System.Drawing.Point(12, 384)
        Me.客戶名稱_cb.Name = "客戶名稱_cb"
        Me.客戶名稱_cb.Size = New System.Drawing.Size(150, 23)
        Me.客戶名稱_cb.TabIndex = 12
        '
        '客戶_cb
        '
        Me.客戶_cb.Location = New System.Drawing.Point(12, 415)
        Me.客戶_cb.Name = "客戶_cb"
        Me.客戶_cb.Size = New System.Drawing.Size(150, 23)
        Me.客戶_cb.TabIndex = 13
        '
        '型體號碼_cb
        '
        Me.型體號碼_cb.Location = New System.Drawing.Point(12, 446)
        Me.型體號碼_cb.Name = "型體號碼_cb"
        Me.型體號碼_cb.Size = New System.Drawing.Size(150, 23)
        Me.型體號碼_cb.TabIndex = 14
        '
        '型體名稱_cb
        '
        Me.型體名稱_cb.Location = New System.Drawing.Point(12, 477)
        Me.型體名稱_cb.Name = "型體名稱_cb"
        Me.型體名稱_cb.Size = New System.Drawing.Size(150, 23)
        Me.型體名稱_cb.TabIndex = 15
        '
        '訂單屬性_cb
        '
        Me.訂單屬性_cb.Location = New System.Drawing.Point(12, 508)
        Me.訂單屬性_cb.Name = "訂單屬性_cb"
        Me.訂單屬性_cb.Size = New System.Drawing.Size(150, 23)
        Me.訂單屬性_cb.TabIndex = 16
        '
        'DM_cb
        '
        Me.DM_cb.Location = New System.Drawing.Point(12, 539)
        Me.DM_cb.Name = "DM_cb"
        Me.DM_cb.Size = New System.Drawing.Size(150, 23)
        Me.DM_cb.TabIndex = 17
        '
        '季節_cb
        '
        Me.季節_cb.Location = New System.Drawing.Point(12, 570)
        Me.季節_cb.Name = "季節_cb"
        Me.季節_cb.Size = New System.Drawing.Size(150, 23)
        Me.季節_cb.TabIndex = 18
        '
        '交期_dtp
        '
        Me.交期_dtp.Location = New System.Drawing.Point(392, 12)
        Me.交期_dtp.Name = "交期_dtp"
        Me.交期_dtp.Size = New System.Drawing.Size(150, 23)
        Me.交期_dtp.TabIndex = 19
        '
        '下單日_dtp
        '
        Me.下單日_dtp.Location = New System.Drawing.Point(392, 43)
        Me.下單日_dtp.Name = "下單日_dtp"
        Me.下單日_dtp.Size = New System.Drawing.Size(150, 23)
        Me.下單日_dtp.TabIndex = 20
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(392, 74)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(150, 23)
        Me.DateTimePicker2.TabIndex = 21
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Location = New System.Drawing.Point(392, 105)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(150, 23)
        Me.DateTimePicker3.TabIndex = 22
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Location = New System.Drawing.Point(392, 136)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(150, 23)
        Me.DateTimePicker4.TabIndex = 23
        '
        '量產訂單輸入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.訂單流水號_tb)
        Me.Controls.Add(Me.資料流水號_tb)
        Me.Controls.Add(Me.客戶訂單號_tb)
        Me.Controls.Add(Me.備註3_tb)
        Me.Controls.Add(Me.搜尋顏色_tb)
        Me.Controls.Add(Me.工廠_cb)
        Me.Controls.Add(Me.Remark_cb)
        Me.Controls.Add(Me.C_N_cb)
        Me.Controls.Add(Me.ModeOfDelivery_cb)
        Me.Controls.Add(Me.DeliveryTerms_cb)
        Me.Controls.Add(Me.FromPort_cb)
        Me.Controls.Add(Me.ToPort_cb)
        Me.Controls.Add(Me.客戶名稱_cb)
        Me.Controls.Add(Me.客戶_cb)
        Me.Controls.Add(Me.型體號碼_cb)
        Me.Controls.Add(Me.型體名稱_cb)
        Me.Controls.Add(Me.訂單屬性_cb)
        Me.Controls.Add(Me.DM_cb)
        Me.Controls.Add(Me.季節_cb)
        Me.Controls.Add(Me.交期_dtp)
        Me.Controls.Add(Me.下單日_dtp)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Name = "量產訂單輸入"
        Me.Text = "量產訂單輸入"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 訂單流水號_tb As TextBox
    Friend WithEvents 資料流水號_tb As TextBox
    Friend WithEvents 客戶訂單號_tb As TextBox
    Friend WithEvents 備註3_tb As TextBox
    Friend WithEvents 搜尋顏色_tb As TextBox
    Friend WithEvents 工廠_cb As ComboBox
    Friend WithEvents Remark_cb As ComboBox
    Friend WithEvents C_N_cb As ComboBox
    Friend WithEvents ModeOfDelivery_cb As ComboBox
    Friend WithEvents DeliveryTerms_cb As ComboBox
    Friend WithEvents FromPort_cb As ComboBox
    Friend WithEvents ToPort_cb As ComboBox
    Friend WithEvents 客戶名稱_cb As ComboBox
    Friend WithEvents 客戶_cb As ComboBox
    Friend WithEvents 型體號碼_cb As ComboBox
    Friend WithEvents 型體名稱_cb As ComboBox
    Friend WithEvents 訂單屬性_cb As ComboBox
    Friend WithEvents DM_cb As ComboBox
    Friend WithEvents 季節_cb As ComboBox
    Friend WithEvents 交期_dtp As DateTimePicker
    Friend WithEvents 下單日_dtp As DateTimePicker
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents DateTimePicker3 As DateTimePicker
    Friend WithEvents DateTimePicker4 As DateTimePicker
End Class
