<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品進度表_英文版_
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
        Me.SEASON_cb = New System.Windows.Forms.ComboBox()
        Me.CUST_cb = New System.Windows.Forms.ComboBox()
        Me.進度表_dgv = New System.Windows.Forms.DataGridView()
        Me.部件A_dgv = New System.Windows.Forms.DataGridView()
        Me.部件B_dgv = New System.Windows.Forms.DataGridView()
        Me.部件C_dgv = New System.Windows.Forms.DataGridView()
        Me.部件D_dgv = New System.Windows.Forms.DataGridView()
        Me.部件E_dgv = New System.Windows.Forms.DataGridView()
        Me.部件F_dgv = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        '
        'SEASON_cb
        '
        Me.SEASON_cb.Location = New System.Drawing.Point(12, 12)
        Me.SEASON_cb.Name = "SEASON_cb"
        Me.SEASON_cb.Size = New System.Drawing.Size(150, 23)
        Me.SEASON_cb.TabIndex = 0
        '
        'CUST_cb
        '
        Me.CUST_cb.Location = New System.Drawing.Point(12, 43)
        Me.CUST_cb.Name = "CUST_cb"
        Me.CUST_cb.Size = New System.Drawing.Size(150, 23)
        Me.CUST_cb.TabIndex = 1
        '
        '進度表_dgv
        '
        Me.進度表_dgv.Location = New System.Drawing.Point(12, 74)
        Me.進度表_dgv.Name = "進度表_dgv"
        Me.進度表_dgv.Size = New System.Drawing.Size(360, 200)
        Me.進度表_dgv.TabIndex = 2
        '
        '部件A_dgv
        '
        Me.部件A_dgv.Location = New System.Drawing.Point(12, 282)
        Me.部件A_dgv.Name = "部件A_dgv"
        Me.部件A_dgv.Size = New System.Drawing.Size(360, 200)
        Me.部件A_dgv.TabIndex = 3
        '
        '部件B_dgv
        '
        Me.部件B_dgv.Location = New System.Drawing.Point(12, 490)
        Me.部件B_dgv.Name = "部件B_dgv"
        Me.部件B_dgv.Size = New System.Drawing.Size(360, 200)
        Me.部件B_dgv.TabIndex = 4
        '
        '部件C_dgv
        '
        Me.部件C_dgv.Location = New System.Drawing.Point(392, 12)
        Me.部件C_dgv.Name = "部件C_dgv"
        Me.部件C_dgv.Size = New System.Drawing.Size(360, 200)
        Me.部件C_dgv.TabIndex = 5
        '
        '部件D_dgv
        '
        Me.部件D_dgv.Location = New System.Drawing.Point(392, 220)
        Me.部件D_dgv.Name = "部件D_dgv"
        Me.部件D_dgv.Size = New System.Drawing.Size(360, 200)
        Me.部件D_dgv.TabIndex = 6
        '
        '部件E_dgv
        '
        Me.部件E_dgv.Location = New System.Drawing.Point(392, 428)
        Me.部件E_dgv.Name = "部件E_dgv"
        Me.部件E_dgv.Size = New System.Drawing.Size(360, 200)
        Me.部件E_dgv.TabIndex = 7
        '
        '部件F_dgv
        '
        Me.部件F_dgv.Location = New System.Drawing.Point(772, 12)
        Me.部件F_dgv.Name = "部件F_dgv"
        Me.部件F_dgv.Size = New System.Drawing.Size(360, 200)
        Me.部件F_dgv.TabIndex = 8
        '
        '樣品進度表_英文版_
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.SEASON_cb)
        Me.Controls.Add(Me.CUST_cb)
        Me.Controls.Add(Me.進度表_dgv)
        Me.Controls.Add(Me.部件A_dgv)
        Me.Controls.Add(Me.部件B_dgv)
        Me.Controls.Add(Me.部件C_dgv)
        Me.Controls.Add(Me.部件D_dgv)
        Me.Controls.Add(Me.部件E_dgv)
        Me.Controls.Add(Me.部件F_dgv)
        Me.Name = "樣品進度表_英文版_"
        Me.Text = "樣品進度表_英文版_"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents SEASON_cb As ComboBox
    Friend WithEvents CUST_cb As ComboBox
    Friend WithEvents 進度表_dgv As DataGridView
    Friend WithEvents 部件A_dgv As DataGridView
    Friend WithEvents 部件B_dgv As DataGridView
    Friend WithEvents 部件C_dgv As DataGridView
    Friend WithEvents 部件D_dgv As DataGridView
    Friend WithEvents 部件E_dgv As DataGridView
    Friend WithEvents 部件F_dgv As DataGridView
End Class
