<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 列印_樣品單_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each DataSet is filled by one loader below and its Tables(0) is bound to one grid. Being
    ''' ReadOnly, the same object is cleared and refilled on every load instead of being replaced.
    ''' </summary>
    Private ReadOnly ds As New DataSet       'DataGridview1 DAtaSet
    Private ReadOnly ds1 As New DataSet       'DataGridview2 DAtaSet
    Private ReadOnly ds2 As New DataSet       'DataGridview3 DAtaSet
    Private ReadOnly ds3 As New DataSet       'DataGridview4 DAtaSet
    ''' <summary>
    ''' The name ds5 matches DataGridView5. There is no ds4, and ds3 is the set that feeds
    ''' DataGridView4.
    ''' </summary>
    Private ReadOnly ds5 As New DataSet       'DataGridview5 DAtaSet
    ''' <summary>
    ''' Set to 0 each time the form loads, along with N3, N4 and N5.
    ''' </summary>
    Private N1 As Integer
    Private N3 As Integer
    Private N4 As Integer
    Private N5 As Integer

    ''' <summary>
    ''' AAA1 and AAA2 are both reset to an empty string in the Load handler.
    ''' </summary>
    Private AAA1 As String
    Private AAA2 As String
    '-----------------------------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------------------------

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose itself even if disposing the component
        ' container throws.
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.取消列印_bt = New System.Windows.Forms.Button()
        Me.確認列印_bt = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView4
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(196, 410)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowHeadersWidth = 5
        Me.DataGridView4.RowTemplate.Height = 24
        Me.DataGridView4.Size = New System.Drawing.Size(592, 143)
        Me.DataGridView4.TabIndex = 722
        '
        'DataGridView3
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(13, 410)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersWidth = 5
        Me.DataGridView3.RowTemplate.Height = 24
        Me.DataGridView3.Size = New System.Drawing.Size(177, 143)
        Me.DataGridView3.TabIndex = 720
        '
        'DataGridView2
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(13, 261)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 5
        Me.DataGridView2.RowTemplate.Height = 24
        Me.DataGridView2.Size = New System.Drawing.Size(775, 143)
        Me.DataGridView2.TabIndex = 719
        '
        '取消列印_bt
        '
        Me.取消列印_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.取消列印_bt.ForeColor = System.Drawing.Color.Red
        Me.取消列印_bt.Location = New System.Drawing.Point(128, 11)
        Me.取消列印_bt.Name = "取消列印_bt"
        Me.取消列印_bt.Size = New System.Drawing.Size(110, 54)
        Me.取消列印_bt.TabIndex = 718
        Me.取消列印_bt.Text = "取消列印"
        Me.取消列印_bt.UseVisualStyleBackColor = True
        '
        '確認列印_bt
        '
        Me.確認列印_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.確認列印_bt.ForeColor = System.Drawing.Color.Blue
        Me.確認列印_bt.Location = New System.Drawing.Point(12, 11)
        Me.確認列印_bt.Name = "確認列印_bt"
        Me.確認列印_bt.Size = New System.Drawing.Size(110, 54)
        Me.確認列印_bt.TabIndex = 717
        Me.確認列印_bt.Text = "確認列印"
        Me.確認列印_bt.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 112)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 5
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(775, 143)
        Me.DataGridView1.TabIndex = 716
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(793, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(231, 204)
        Me.PictureBox1.TabIndex = 721
        Me.PictureBox1.TabStop = False
        '
        'DataGridView5
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(13, 557)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.RowHeadersWidth = 5
        Me.DataGridView5.RowTemplate.Height = 24
        Me.DataGridView5.Size = New System.Drawing.Size(775, 143)
        Me.DataGridView5.TabIndex = 723
        '
        '列印_樣品單_NEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(252, 75)
        Me.Controls.Add(Me.DataGridView5)
        Me.Controls.Add(Me.DataGridView4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.取消列印_bt)
        Me.Controls.Add(Me.確認列印_bt)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "列印_樣品單_NEW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "列印_樣品單_NEW"
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents is what lets a Handles clause attach to these controls. Button1_Click uses it to
    ''' receive 取消列印_bt.Click.
    ''' </summary>
    Friend WithEvents DataGridView4 As DataGridView
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents 取消列印_bt As Button
    Friend WithEvents 確認列印_bt As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridView5 As DataGridView

    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Set_清單()
        ' The grid is unbound before its table is cleared and bound again after the fill.
        DataGridView1.DataSource = Nothing
        ' Clear empties the rows but keeps Tables(0), and ds is never replaced, so every load
        ' fills the same table the grid is bound to.
        DS.Clear()
        '===============================================================================
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' This height only holds because the mode above was changed from the designer's AutoSize,
        ' which would size the header itself.
        DataGridView1.ColumnHeadersHeight = 25
        ' No blank new-row appears under the printed lines.
        DataGridView1.AllowUserToAddRows = False
        '===============================================================================
        ConnOpen()
        '----------------------------------------------------------------------------------
        SQL1 = "SELECT      樣品訂單控制表.SO, 樣品訂單控制表.季節, 樣品訂單控制表.客戶, 樣品訂單控制表.型體號碼, 
                            樣品訂單控制表.型體名稱, 樣品訂單控制表.國家, 樣品訂單控制表.狀態, 樣品訂單控制表.ISS_DATE, 
                            樣品訂單控制表.ETA, 樣品訂單控制表.數量, 樣品訂單控制表.制單人, LEFT(樣品訂單控制表.制單時間, 10) 
                            AS 制單時間, 樣品訂單控制表.版次, 樣品訂單控制表.工廠, 樣品訂單控制表.REQ, 樣品訂單控制表.C_N, 
                            樣品訂單控制表.中底, 樣品訂單控制表.楦頭編號, 楦頭規格控制表.楦頭名, 模具開發控制表.模具編號, 
                            模具開發控制表.CN
                FROM        樣品訂單控制表 LEFT OUTER JOIN 模具開發控制表 ON 樣品訂單控制表.模具編號 = 模具開發控制表.模具編號 LEFT OUTER JOIN
                            楦頭規格控制表 ON 樣品訂單控制表.楦頭編號 = 楦頭規格控制表.楦頭編號
                WHERE      (樣品訂單控制表.SO LIKE N'" & Replace(列印用SQL, "'", "''") & "') AND (樣品訂單控制表.版次 LIKE N'" & Replace(列印用SQL2, "'", "''") & "')
                GROUP BY    樣品訂單控制表.SO, 樣品訂單控制表.季節, 樣品訂單控制表.客戶, 樣品訂單控制表.型體號碼, 
                            樣品訂單控制表.型體名稱, 樣品訂單控制表.國家, 樣品訂單控制表.狀態, 樣品訂單控制表.ISS_DATE, 
                            樣品訂單控制表.ETA, 樣品訂單控制表.數量, 樣品訂單控制表.制單人, LEFT(樣品訂單控制表.制單時間, 10), 
                            樣品訂單控制表.版次, 樣品訂單控制表.工廠, 樣品訂單控制表.REQ, 樣品訂單控制表.C_N, 樣品訂單控制表.中底, 
                            樣品訂單控制表.楦頭編號, 楦頭規格控制表.楦頭名, 模具開發控制表.模具編號, 模具開發控制表.CN
                ORDER BY    樣品訂單控制表.SO DESC, 樣品訂單控制表.版次 DESC"
        '--------------------------------------------------------------------------
        CmdSet_For_DGV()
        ' Replacing ' with '' keeps the order number inside the N'...' literal. Under LIKE, any %
        ' or _ in it still acts as a wildcard, so one value can match several orders or versions.
        da.Fill(ds)
        ' The grid is bound only after Fill, so it builds its columns from the query's result
        ' columns, SO through CN for this header grid.
        DataGridView1.DataSource = ds.Tables(0)
        '----------------------------------------------------------------------------------
        conn.Close()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Set_清單2()
        ' This loader uses the same sequence as Set_清單: unbind, clear, fix the header height,
        ' open, set SQL1, call CmdSet_For_DGV, fill, bind and close. It loads the item rows of the
        ' order.
        DataGridView2.DataSource = Nothing
        ' Fill adds rows to whatever the table already holds. Without this Clear, opening the form
        ' again would show the previous rows followed by a second copy.
        ds1.Clear()
        '===============================================================================
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' The header-row height is fixed at 25 in every grid, so all five grids have headers of
        ' one height.
        DataGridView2.ColumnHeadersHeight = 25
        ' No blank new-row appears below the items.
        DataGridView2.AllowUserToAddRows = False
        '===============================================================================
        ConnOpen()
        '----------------------------------------------------------------------------------
        SQL1 = "SELECT 項次, 顏色, 架號, 數量, SIZE, KEEP, 流水號, 版次, 備註, 借出者 FROM 樣品訂單清單 WHERE (SO LIKE N'" & Replace(列印用SQL, "'", "''") & "' AND 版次 LIKE N'" & Replace(列印用SQL2, "'", "''") & "') ORDER BY 項次"
        '--------------------------------------------------------------------------
        CmdSet_For_DGV()
        ' The two filters are escaped and matched exactly as in the header query. The items
        ' therefore belong to the same SO and version patterns, and they are sorted by 項次. For
        ' example, an SO of 5'A goes into the SQL as N'5''A'.
        da.Fill(ds1)
        ' After the fill, DataGridView2 shows 項次, 顏色, 架號, 數量, SIZE, KEEP, 流水號, 版次, 備註 and 借出者 in
        ' that order.
        DataGridView2.DataSource = ds1.Tables(0)
        '----------------------------------------------------------------------------------
        conn.Close()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Set_清單3()
        ' This loader lists the distinct part names for the same SO and version, reading the same
        ' table as DataGridView4.
        DataGridView3.DataSource = Nothing
        ds2.Clear()
        '===============================================================================
        DataGridView3.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' The header height is fixed here too, after EnableResizing replaces the designer's
        ' AutoSize.
        DataGridView3.ColumnHeadersHeight = 25
        DataGridView3.AllowUserToAddRows = False
        '===============================================================================
        ConnOpen()
        '----------------------------------------------------------------------------------
        SQL1 = "SELECT 部件 FROM 樣品訂單部件表 WHERE (SO LIKE N'" & Replace(列印用SQL, "'", "''") & "') AND (版次 LIKE N'" & Replace(列印用SQL2, "'", "''") & "') GROUP BY   部件 ORDER BY   部件"
        '--------------------------------------------------------------------------
        CmdSet_For_DGV()
        ' GROUP BY 部件 lists each part once, even when it has several material rows.
        da.Fill(ds2)
        ' The table has a single 部件 column, which suits this grid's 177-pixel width next to the
        ' material grid.
        DataGridView3.DataSource = ds2.Tables(0)
        '----------------------------------------------------------------------------------
        conn.Close()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Set_清單4()
        ' This loader reads every material row for the same SO and version, one row per stored
        ' record. DataGridView3 shows the grouped part list instead.
        DataGridView4.DataSource = Nothing
        ds3.Clear()
        '===============================================================================
        DataGridView4.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView4.ColumnHeadersHeight = 25
        ' No blank new-row appears below the materials.
        DataGridView4.AllowUserToAddRows = False
        '===============================================================================
        ConnOpen()
        '----------------------------------------------------------------------------------
        SQL1 = "SELECT SO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號 FROM 樣品訂單部件表 WHERE (SO LIKE N'" & Replace(列印用SQL, "'", "''") & "') AND (版次 LIKE N'" & Replace(列印用SQL2, "'", "''") & "') ORDER BY   流水號, 部件"
        '--------------------------------------------------------------------------
        CmdSet_For_DGV()
        ' Rows are sorted by 流水號 first, so rows of one part are apart when 流水號 values between them
        ' belong to other parts.
        da.Fill(ds3)
        ' The bound columns run from SO through 流水號, so each material row shows its own order
        ' number and version.
        DataGridView4.DataSource = ds3.Tables(0)
        '----------------------------------------------------------------------------------
        conn.Close()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Set_清單5()
        ' This unbind and clear follow the same pattern as the other loaders, so repeated loads
        ' never stack old remark rows under new ones.
        DataGridView5.DataSource = Nothing
        ds5.Clear()
        '===============================================================================
        DataGridView5.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' The header height is fixed as in the other grids.
        DataGridView5.ColumnHeadersHeight = 25
        DataGridView5.AllowUserToAddRows = False
        '===============================================================================
        ConnOpen()
        '----------------------------------------------------------------------------------
        SQL1 = "SELECT 項次, 備註 FROM 樣品訂單清單 WHERE (SO LIKE N'" & Replace(列印用SQL, "'", "''") & "' AND 版次 LIKE N'" & Replace(列印用SQL2, "'", "''") & "') ORDER BY 項次"
        '--------------------------------------------------------------------------
        CmdSet_For_DGV()
        ' This reads the same table as the item grid, keeping only item number and remark.
        da.Fill(ds5)
        ' The result has two columns, 項次 and 備註, one row per item in 項次 order.
        DataGridView5.DataSource = ds5.Tables(0)
        '----------------------------------------------------------------------------------
        conn.Close()
    End Sub
    ''' <summary>
    ''' This handler runs when the form is first shown. It sets the window style, resets the
    ''' counters and then fills the five grids. The filters 列印用SQL and 列印用SQL2 must already hold the
    ''' SO and version patterns when the form opens.
    ''' </summary>
    Private Sub 列印_樣品單_NEW_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The designer client size of 252 x 75 shows only the two buttons. The grids start at y =
        ' 112 and appear only when the sizable window is enlarged.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        ' With no control box the title bar has no close button, which leaves Cancel as the button
        ' that closes the screen and clears the selection.
        ControlBox = False                       '關閉控制盒
        '-----------------------------------------------------------------------------------------------------------------------------------
        N1 = 0
        ' N2 and Q1 are reset together with this form's own counters. A reopened form therefore
        ' starts from 0 whatever an earlier use left in them.
        N2 = 0
        N3 = 0
        N4 = 0
        N5 = 0
        ' Q1 returns to 0 before any grid is filled.
        Q1 = 0
        ' Both strings start empty on each load.
        AAA1 = ""
        AAA2 = ""
        '-----------------------------------------------------------------------------------------------------------------------------------
        Set_清單()
        ' The loaders run strictly one after another. Each one overwrites SQL1, reuses da, and
        ' opens and closes the connection itself, so two loads must never overlap. If a call is
        ' reordered, each grid is still filled from its own query and filters.
        Set_清單2()
        ' The part list is filled after the item grid and before the material detail grid.
        Set_清單3()
        ' This fills the material detail grid, sorted by 流水號 and then by 部件.
        Set_清單4()
        ' The remark grid is filled last, from the same table as DataGridView2.
        Set_清單5()
        '-----------------------------------------------------------------------------------------------------------------------------------
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 取消列印_bt.Click
        列印用SQL = ""
        列印用SQL2 = ""
        ' Both filters are emptied first, so the next load of this form matches only rows whose SO
        ' and version are empty, unless a caller sets them again.
        Me.Close()
    End Sub
End Class
