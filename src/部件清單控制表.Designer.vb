<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 部件清單控制表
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
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(部件清單控制表))
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.部件大項分類_cb = New System.Windows.Forms.ComboBox()
        Me.部件大項分類_lb = New System.Windows.Forms.Label()
        Me.貼標對應名稱_cb = New System.Windows.Forms.ComboBox()
        Me.貼標對應名稱_lb = New System.Windows.Forms.Label()
        Me.部件_cb = New System.Windows.Forms.TextBox()
        Me.部件1_cb = New System.Windows.Forms.TextBox()
        Me.部件名稱_lb = New System.Windows.Forms.Label()
        Me.文字提示1_lb = New System.Windows.Forms.Label()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.文字提示_lb = New System.Windows.Forms.Label()
        Me.文字提示2_lb = New System.Windows.Forms.Label()
        Me.文字提示3_lb = New System.Windows.Forms.Label()
        Me.確認新增_bt = New System.Windows.Forms.Button()
        Me.清空_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.文字提示4_lb = New System.Windows.Forms.Label()
        Me.全部取消選_bt = New System.Windows.Forms.Button()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.儲存修改_bt = New System.Windows.Forms.Button()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '清單_dgv
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.清單_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.清單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.清單_dgv.Location = New System.Drawing.Point(21, 103)
        Me.清單_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.RowHeadersWidth = 5
        Me.清單_dgv.RowTemplate.Height = 24
        Me.清單_dgv.Size = New System.Drawing.Size(425, 553)
        Me.清單_dgv.TabIndex = 677
        '
        '部件大項分類_cb
        '
        Me.部件大項分類_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.部件大項分類_cb.FormattingEnabled = True
        Me.部件大項分類_cb.Location = New System.Drawing.Point(104, 13)
        Me.部件大項分類_cb.Name = "部件大項分類_cb"
        Me.部件大項分類_cb.Size = New System.Drawing.Size(242, 24)
        Me.部件大項分類_cb.TabIndex = 692
        '
        '部件大項分類_lb
        '
        Me.部件大項分類_lb.AutoSize = True
        Me.部件大項分類_lb.ForeColor = System.Drawing.Color.Red
        Me.部件大項分類_lb.Location = New System.Drawing.Point(18, 16)
        Me.部件大項分類_lb.Name = "部件大項分類_lb"
        Me.部件大項分類_lb.Size = New System.Drawing.Size(80, 16)
        Me.部件大項分類_lb.TabIndex = 693
        Me.部件大項分類_lb.Text = "部件大項分類"
        '
        '貼標對應名稱_cb
        '
        Me.貼標對應名稱_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.貼標對應名稱_cb.FormattingEnabled = True
        Me.貼標對應名稱_cb.Location = New System.Drawing.Point(104, 72)
        Me.貼標對應名稱_cb.Name = "貼標對應名稱_cb"
        Me.貼標對應名稱_cb.Size = New System.Drawing.Size(188, 24)
        Me.貼標對應名稱_cb.TabIndex = 694
        '
        '貼標對應名稱_lb
        '
        Me.貼標對應名稱_lb.AutoSize = True
        Me.貼標對應名稱_lb.ForeColor = System.Drawing.Color.Red
        Me.貼標對應名稱_lb.Location = New System.Drawing.Point(18, 75)
        Me.貼標對應名稱_lb.Name = "貼標對應名稱_lb"
        Me.貼標對應名稱_lb.Size = New System.Drawing.Size(80, 16)
        Me.貼標對應名稱_lb.TabIndex = 695
        Me.貼標對應名稱_lb.Text = "貼標對應名稱"
        '
        '部件_cb
        '
        Me.部件_cb.Location = New System.Drawing.Point(104, 43)
        Me.部件_cb.Name = "部件_cb"
        Me.部件_cb.Size = New System.Drawing.Size(46, 23)
        Me.部件_cb.TabIndex = 696
        '
        '部件1_cb
        '
        Me.部件1_cb.Location = New System.Drawing.Point(156, 43)
        Me.部件1_cb.Name = "部件1_cb"
        Me.部件1_cb.Size = New System.Drawing.Size(190, 23)
        Me.部件1_cb.TabIndex = 697
        '
        '部件名稱_lb
        '
        Me.部件名稱_lb.AutoSize = True
        Me.部件名稱_lb.ForeColor = System.Drawing.Color.Red
        Me.部件名稱_lb.Location = New System.Drawing.Point(18, 46)
        Me.部件名稱_lb.Name = "部件名稱_lb"
        Me.部件名稱_lb.Size = New System.Drawing.Size(56, 16)
        Me.部件名稱_lb.TabIndex = 698
        Me.部件名稱_lb.Text = "部件名稱"
        '
        '文字提示1_lb
        '
        Me.文字提示1_lb.AutoSize = True
        Me.文字提示1_lb.Location = New System.Drawing.Point(452, 65)
        Me.文字提示1_lb.Name = "文字提示1_lb"
        Me.文字提示1_lb.Size = New System.Drawing.Size(152, 48)
        Me.文字提示1_lb.TabIndex = 699
        Me.文字提示1_lb.Text = "先點擊新增按鈕清除左手邊" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "控制項上的資料，再選擇部" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "件大項分類。"
        '
        '新增_bt
        '
        Me.新增_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.新增_bt.ForeColor = System.Drawing.Color.Blue
        Me.新增_bt.Location = New System.Drawing.Point(452, 12)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(156, 50)
        Me.新增_bt.TabIndex = 707
        Me.新增_bt.Text = "新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '文字提示_lb
        '
        Me.文字提示_lb.AutoSize = True
        Me.文字提示_lb.Location = New System.Drawing.Point(452, 117)
        Me.文字提示_lb.Name = "文字提示_lb"
        Me.文字提示_lb.Size = New System.Drawing.Size(152, 80)
        Me.文字提示_lb.TabIndex = 708
        Me.文字提示_lb.Text = "選擇完大項分類之後，請寫" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入部件名稱，注意下面清單" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "中名稱前兩個字元，是由剛" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "剛選擇的大項生成，不需要" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "手動輸入。"
        '
        '文字提示2_lb
        '
        Me.文字提示2_lb.AutoSize = True
        Me.文字提示2_lb.Location = New System.Drawing.Point(452, 201)
        Me.文字提示2_lb.Name = "文字提示2_lb"
        Me.文字提示2_lb.Size = New System.Drawing.Size(152, 64)
        Me.文字提示2_lb.TabIndex = 709
        Me.文字提示2_lb.Text = "如新建的部件再列印貼標時" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不需要顯示，那就不要選擇" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "貼標對應名稱的資料，讓它" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保持空白。"
        '
        '文字提示3_lb
        '
        Me.文字提示3_lb.AutoSize = True
        Me.文字提示3_lb.Location = New System.Drawing.Point(452, 270)
        Me.文字提示3_lb.Name = "文字提示3_lb"
        Me.文字提示3_lb.Size = New System.Drawing.Size(152, 32)
        Me.文字提示3_lb.TabIndex = 710
        Me.文字提示3_lb.Text = "確定資料無誤之後再點擊下" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "方確認新增，將資料存檔。"
        '
        '確認新增_bt
        '
        Me.確認新增_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.確認新增_bt.ForeColor = System.Drawing.Color.Blue
        Me.確認新增_bt.Location = New System.Drawing.Point(452, 305)
        Me.確認新增_bt.Name = "確認新增_bt"
        Me.確認新增_bt.Size = New System.Drawing.Size(156, 50)
        Me.確認新增_bt.TabIndex = 711
        Me.確認新增_bt.Text = "確認新增"
        Me.確認新增_bt.UseVisualStyleBackColor = True
        '
        '清空_bt
        '
        Me.清空_bt.Location = New System.Drawing.Point(298, 72)
        Me.清空_bt.Name = "清空_bt"
        Me.清空_bt.Size = New System.Drawing.Size(48, 24)
        Me.清空_bt.TabIndex = 712
        Me.清空_bt.Text = "清空"
        Me.清空_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.刪除_bt.ForeColor = System.Drawing.Color.Red
        Me.刪除_bt.Location = New System.Drawing.Point(452, 606)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(156, 50)
        Me.刪除_bt.TabIndex = 713
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '文字提示4_lb
        '
        Me.文字提示4_lb.AutoSize = True
        Me.文字提示4_lb.Location = New System.Drawing.Point(452, 523)
        Me.文字提示4_lb.Name = "文字提示4_lb"
        Me.文字提示4_lb.Size = New System.Drawing.Size(152, 80)
        Me.文字提示4_lb.TabIndex = 714
        Me.文字提示4_lb.Text = "該控制表內的刪除功能只在" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "資料剛新新建且新建錯誤時" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "使用，已經開始使用的資料" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不能刪除或是修改，請注意" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "使用時機是否得當"
        '
        '全部取消選_bt
        '
        Me.全部取消選_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.全部取消選_bt.ForeColor = System.Drawing.Color.Olive
        Me.全部取消選_bt.Location = New System.Drawing.Point(365, 72)
        Me.全部取消選_bt.Name = "全部取消選_bt"
        Me.全部取消選_bt.Size = New System.Drawing.Size(81, 25)
        Me.全部取消選_bt.TabIndex = 815
        Me.全部取消選_bt.Text = "全部取消選"
        Me.全部取消選_bt.UseVisualStyleBackColor = True
        '
        '全部選擇_bt
        '
        Me.全部選擇_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.全部選擇_bt.ForeColor = System.Drawing.Color.Olive
        Me.全部選擇_bt.Location = New System.Drawing.Point(365, 42)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Size = New System.Drawing.Size(81, 25)
        Me.全部選擇_bt.TabIndex = 814
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.UseVisualStyleBackColor = True
        '
        '儲存修改_bt
        '
        Me.儲存修改_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.儲存修改_bt.ForeColor = System.Drawing.Color.Blue
        Me.儲存修改_bt.Location = New System.Drawing.Point(365, 12)
        Me.儲存修改_bt.Name = "儲存修改_bt"
        Me.儲存修改_bt.Size = New System.Drawing.Size(81, 26)
        Me.儲存修改_bt.TabIndex = 816
        Me.儲存修改_bt.Text = "儲存修改"
        Me.儲存修改_bt.UseVisualStyleBackColor = True
        '
        '部件清單控制表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 669)
        Me.Controls.Add(Me.儲存修改_bt)
        Me.Controls.Add(Me.全部取消選_bt)
        Me.Controls.Add(Me.全部選擇_bt)
        Me.Controls.Add(Me.文字提示4_lb)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.清空_bt)
        Me.Controls.Add(Me.確認新增_bt)
        Me.Controls.Add(Me.文字提示3_lb)
        Me.Controls.Add(Me.文字提示2_lb)
        Me.Controls.Add(Me.文字提示_lb)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.文字提示1_lb)
        Me.Controls.Add(Me.部件名稱_lb)
        Me.Controls.Add(Me.部件1_cb)
        Me.Controls.Add(Me.部件_cb)
        Me.Controls.Add(Me.貼標對應名稱_cb)
        Me.Controls.Add(Me.貼標對應名稱_lb)
        Me.Controls.Add(Me.部件大項分類_cb)
        Me.Controls.Add(Me.部件大項分類_lb)
        Me.Controls.Add(Me.清單_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "部件清單控制表"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "部件清單控制表"
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 清單_dgv As DataGridView
    Friend WithEvents 部件大項分類_cb As ComboBox
    Friend WithEvents 部件大項分類_lb As Label
    Friend WithEvents 貼標對應名稱_cb As ComboBox
    Friend WithEvents 貼標對應名稱_lb As Label
    Friend WithEvents 部件_cb As TextBox
    Friend WithEvents 部件1_cb As TextBox
    Friend WithEvents 部件名稱_lb As Label
    Friend WithEvents 文字提示1_lb As Label
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 文字提示_lb As Label
    Friend WithEvents 文字提示2_lb As Label
    Friend WithEvents 文字提示3_lb As Label
    Friend WithEvents 確認新增_bt As Button
    Friend WithEvents 清空_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 文字提示4_lb As Label
    Friend WithEvents 全部取消選_bt As Button
    Friend WithEvents 全部選擇_bt As Button
    Friend WithEvents 儲存修改_bt As Button
End Class
