' Shows one mass-production order for viewing and editing as an MDI child of JALRORIA. Load takes
' the order number from the shared PA, fills the header fields and three grids, and shows a
' shoe-style picture. Queries run through SQL_量產訂單管理系統 and hand back rows in the shared reader dr
' on conn, which this form closes when it is done reading. Size edits in 表單3_dgv recompute the
' totals in the row-aligned 表單2_dgv. Saving writes the header and then every row of both grids
' through PA globals, Print copies fields into OD slots for 列印_訂單明細, and the attachment panel
' proposes the next V serial.
Imports System.IO


Partial Public Class 量產訂單明細表
    Inherits Form


    ''' <summary>
    ''' Fills the form only when PA holds an order number; with PA empty the form opens blank, and
    ''' in both cases PA and PA5 are cleared at the end.
    ''' </summary>
    Private Sub 量產訂單明細表_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The parent is maximized before this form attaches to it, so the child then fills the
        ' whole MDI area.
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True

        ' Formatting runs before any data is loaded, so the values below land on controls that are
        ' already set up.
        Set_格式設定1()
        資料刪除_bt.Enabled = False

        ' The page address is Target plus the second AA entry plus a trailing slash, and
        ' WebBrowser1 opens it.
        Target1 = Target + AA(1) + "/"
        WebBrowser1.Url = New Uri(Target1)


        ' GroupBox1 stays hidden until the attachment import button shows it. 日期2_dtp is never
        ' shown, because it only serves as a date parser in 表單2_dgv's CellEndEdit.
        GroupBox1.Visible = False
        日期2_dtp.Visible = False

        If PA = "" Then
        Else


            訂單號_tb.Text = PA

            下拉表單資料載入1()

            基本資料載入()

            SQL_量產訂單管理系統.SQL_查詢資料()

            ' Only the first row returned is used. With no row, all header fields keep their prior
            ' contents.
            If dr.Read Then

                Delivery_cb.Text = dr("ModeOfDelivery").ToString
                Terms_cb.Text = dr("DeliveryTerms").ToString
                FromPort_cb.Text = dr("FromPort").ToString
                ToPort_cb.Text = dr("ToPort").ToString
                ShippingCarrier_tb.Text = dr("ShippingCarrier").ToString
                VendorReference_tb.Text = dr("VendorReference").ToString
                CustomerName_tb.Text = dr("CustomerName").ToString
                SalesOrder_tb.Text = dr("SalesOrder").ToString
                DeliveryAddress_tb.Text = dr("DeliveryAddress").ToString
                Brand_cb.Text = dr("Brand").ToString
                CustomerRequisition_tb.Text = dr("CustomerRequisition").ToString

                Date1 = dr("CreatedDate").ToString
                Date2 = dr("OrgShipDate").ToString
                Date3 = dr("ModifiedDate").ToString
                Date4 = dr("ShipDate").ToString
                Date5 = dr("下單日").ToString
                Date6 = dr("交期").ToString
                Date7 = dr("ETADate").ToString


                ' A blank or single-space date is skipped, so that picker keeps the format and
                ' value it already had. Only a real date switches it to Short format.
                If Date1 = " " Or Date1 = "" Then
                Else
                    日期_dtp.Format = DateTimePickerFormat.Short
                    日期_dtp.Text = dr("CreatedDate").ToString
                End If


                If Date2 = " " Or Date2 = "" Then
                Else
                    日期1_dtp.Format = DateTimePickerFormat.Short
                    日期1_dtp.Text = dr("OrgShipDate").ToString
                End If

                If Date3 = " " Or Date3 = "" Then
                Else
                    日期3_dtp.Format = DateTimePickerFormat.Short
                    日期3_dtp.Text = dr("ModifiedDate").ToString
                End If


                If Date4 = " " Or Date4 = "" Then
                Else
                    日期4_dtp.Format = DateTimePickerFormat.Short
                    日期4_dtp.Text = dr("ShipDate").ToString
                End If

                ' The picker numbers do not follow the Date numbers: 下單日 goes to 日期6, 交期 to 日期7
                ' and ETADate to 日期5. Set_日期格式轉換 keeps this same pairing.
                If Date5 = " " Or Date5 = "" Then
                Else
                    日期6_dtp.Format = DateTimePickerFormat.Short
                    日期6_dtp.Text = dr("下單日").ToString
                End If

                If Date6 = " " Or Date6 = "" Then
                Else
                    日期7_dtp.Format = DateTimePickerFormat.Short
                    日期7_dtp.Text = dr("交期").ToString
                End If

                If Date7 = " " Or Date7 = "" Then
                Else
                    日期5_dtp.Format = DateTimePickerFormat.Short
                    日期5_dtp.Text = dr("ETADate").ToString
                End If

                ' Assigning Remark_cb.Text raises its TextChanged handler. If that handler's
                ' address query returns a row, it replaces the DeliveryAddress filled in above.
                Remark_cb.Text = dr("REMARK").ToString

            End If

            ' The header reader is closed before the grid loaders and picture queries run, since
            ' the picture queries reuse the shared conn and dr.
            conn.Close()

            Set_訂單清單()
            Set_自動彙總1()
            Set_清單3()
            ' The grids must be filled here, because the next lines read row 0 of 表單2_dgv. That
            ' grid needs at least one row, or the read throws.
            Set_清單2()


            訂單屬性_tb.Text = 表單2_dgv.Rows(0).Cells("CFMSPEC").Value


            換圖(PictureBox1, Nothing)

            ' The style number of the first order row selects the picture; PA5 is the parameter
            ' the picture queries use.
            PA5 = 表單2_dgv.Rows(0).Cells("型體號碼").Value

            ' Up to three picture sources are tried in order, 1 then 2 then 3. The first one that
            ' returns any row supplies the image, and if none does, PictureBox1 stays empty.
            SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫1()

            If dr.Read() Then
                PictureBox1.Image = Nothing
                ' The test Read already used up the first row, so the query runs again to start
                ' from the top. Each row's image replaces the previous one through 換圖, leaving the
                ' last row's picture shown.
                SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫1()
                Do While dr.Read()
                    Dim PhotoByte1(-1) As Byte
                    Dim PhotoByte2() As Byte

                    PhotoByte2 = dr("圖片")

                    ' Image.FromStream needs its stream to stay open for as long as the image
                    ' lives, so ms is not disposed here.
                    Dim ms As New MemoryStream(PhotoByte2)
                    換圖(PictureBox1, Image.FromStream(ms))

                Loop

                conn.Close()
            Else
                PictureBox1.Image = Nothing
                SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫2()

                If dr.Read() Then
                    PictureBox1.Image = Nothing
                    SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫2()
                    Do While dr.Read()
                        Dim PhotoByte1(-1) As Byte
                        Dim PhotoByte2() As Byte

                        PhotoByte2 = dr("圖片")

                        Dim ms As New MemoryStream(PhotoByte2)
                        換圖(PictureBox1, Image.FromStream(ms))

                    Loop

                    conn.Close()
                Else
                    PictureBox1.Image = Nothing
                    SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫3()

                    If dr.Read() Then
                        PictureBox1.Image = Nothing
                        SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫3()
                        Do While dr.Read()
                            Dim PhotoByte1(-1) As Byte
                            Dim PhotoByte2() As Byte

                            PhotoByte2 = dr("圖片")

                            Dim ms As New MemoryStream(PhotoByte2)
                            換圖(PictureBox1, Image.FromStream(ms))

                        Loop

                        conn.Close()
                    Else
                        conn.Close()
                    End If
                End If
            End If

            ' Zoom scales the picture to fit the box and keeps its aspect ratio.
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

            列印用SQL1 = 訂單號_tb.Text

        End If

        ' Clearing the shared parameters keeps a later open of this form from reusing this order's
        ' number or style.
        PA = ""
        PA5 = ""

    End Sub

    ''' <summary>
    ''' Shows the attachment image of the clicked 表單1_dgv row in PictureBox2.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 表單1_dgv.CellClick

        ' A click on the header row gives index -1 and is ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        換圖(PictureBox2, Nothing)


        ' PA6 and PA7 are the parameters read by SQL_一筆訂單附件資料. The save handler and the 表單2_dgv
        ' click reuse them for other values.
        PA6 = 表單1_dgv.Rows(e.RowIndex).Cells("訂單流水號").Value
        PA7 = 表單1_dgv.Rows(e.RowIndex).Cells("附件數").Value

        SQL_量產訂單管理系統.SQL_一筆訂單附件資料()

        ' With no row, PictureBox2 stays cleared; with several rows, the last image read is the
        ' one shown.
        Do While dr.Read()
            Dim PhotoByte1(-1) As Byte
            Dim PhotoByte2() As Byte

            PhotoByte2 = dr("圖片")

            Dim ms As New MemoryStream(PhotoByte2)
            換圖(PictureBox2, Image.FromStream(ms))

        Loop

        conn.Close()

        PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    ''' <summary>
    ''' Shows the picture for the style number of the clicked 表單2_dgv row. It uses the same
    ''' try-then-reread fallback as Load, with sources 4, 5 and 6 and PA6 as the parameter in place
    ''' of PA5.
    ''' </summary>
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 表單2_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If


        換圖(PictureBox1, Nothing)

        PA6 = 表單2_dgv.Rows(e.RowIndex).Cells("型體號碼").Value

        SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫4()

        If dr.Read() Then
            PictureBox1.Image = Nothing
            ' The query reruns because the test Read already used up the first row.
            SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫4()
            Do While dr.Read()
                Dim PhotoByte1(-1) As Byte
                Dim PhotoByte2() As Byte

                PhotoByte2 = dr("圖片")

                Dim ms As New MemoryStream(PhotoByte2)
                換圖(PictureBox1, Image.FromStream(ms))

            Loop

            conn.Close()
        Else
            PictureBox1.Image = Nothing
            SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫5()

            If dr.Read() Then
                PictureBox1.Image = Nothing
                SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫5()
                Do While dr.Read()
                    Dim PhotoByte1(-1) As Byte
                    Dim PhotoByte2() As Byte

                    PhotoByte2 = dr("圖片")

                    Dim ms As New MemoryStream(PhotoByte2)
                    換圖(PictureBox1, Image.FromStream(ms))

                Loop

                conn.Close()
            Else
                PictureBox1.Image = Nothing
                SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫6()

                If dr.Read() Then
                    PictureBox1.Image = Nothing
                    SQL_量產訂單管理系統.SQL_一筆鞋型圖片資料庫6()
                    Do While dr.Read()
                        Dim PhotoByte1(-1) As Byte
                        Dim PhotoByte2() As Byte

                        PhotoByte2 = dr("圖片")

                        Dim ms As New MemoryStream(PhotoByte2)
                        換圖(PictureBox1, Image.FromStream(ms))

                    Loop

                    conn.Close()
                Else
                    conn.Close()
                End If
            End If
        End If

        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

    End Sub


    ''' <summary>
    ''' Runs after any cell edit in 表單3_dgv. Row i of 表單3_dgv and row i of 表單2_dgv must be the same
    ''' order line, and 表單2_dgv needs at least as many rows.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 表單3_dgv.CellEndEdit
        Dim aa1 As Integer

        TotalNumber_tb.Text = "0"


        aa1 = 表單3_dgv.Rows.Count() - 1


        ' Each row's quantity is the sum of the 20 size columns: 4 to 13 in half steps, then 14.
        ' For example, 10 at size 4, 20 at size 4.5 and 0 elsewhere give 30 in both 訂單數量 and
        ' TOTAL.
        For i = 0 To aa1


            表單2_dgv.Rows(i).Cells("訂單數量").Value = 表單3_dgv.Rows(i).Cells("4").Value + 表單3_dgv.Rows(i).Cells("4.5").Value _
                + 表單3_dgv.Rows(i).Cells("5").Value + 表單3_dgv.Rows(i).Cells("5.5").Value + 表單3_dgv.Rows(i).Cells("6").Value _
                + 表單3_dgv.Rows(i).Cells("6.5").Value + 表單3_dgv.Rows(i).Cells("7").Value + 表單3_dgv.Rows(i).Cells("7.5").Value _
                + 表單3_dgv.Rows(i).Cells("8").Value + 表單3_dgv.Rows(i).Cells("8.5").Value + 表單3_dgv.Rows(i).Cells("9").Value _
                + 表單3_dgv.Rows(i).Cells("9.5").Value + 表單3_dgv.Rows(i).Cells("10").Value + 表單3_dgv.Rows(i).Cells("10.5").Value _
                + 表單3_dgv.Rows(i).Cells("11").Value + 表單3_dgv.Rows(i).Cells("11.5").Value + 表單3_dgv.Rows(i).Cells("12").Value _
                + 表單3_dgv.Rows(i).Cells("12.5").Value + 表單3_dgv.Rows(i).Cells("13").Value + 表單3_dgv.Rows(i).Cells("14").Value

            表單3_dgv.Rows(i).Cells("TOTAL").Value = 表單2_dgv.Rows(i).Cells("訂單數量").Value

        Next

        Dim aa2 As Integer
        aa2 = 表單2_dgv.Rows.Count() - 1

        ' The running total stays plain digits inside the loop because Val stops at a comma. Val
        ' of "1,200" would return 1.
        For i = 0 To aa2
            TotalNumber_tb.Text = Val(TotalNumber_tb.Text) + 表單2_dgv.Rows(i).Cells("訂單數量").Value
        Next

        ' The thousands separator is added once the sum is done, so rows of 1200 and 350 show as
        ' "1,550".
        TotalNumber_tb.Text = Format(Val(TotalNumber_tb.Text), "#,##0")

        ' The summary boxes are refreshed from the updated quantities.
        Set_自動彙總1()



    End Sub


    ''' <summary>
    ''' Rewrites the three delivery date cells of the edited row in yyyy/MM/dd form. The hidden
    ''' 日期2_dtp parses each text, and empty cells are left untouched.
    ''' </summary>
    Private Sub DataGridView3_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles 表單2_dgv.CellEndEdit
        Dim dateText(2) As String

        dateText(0) = (表單2_dgv("交期開始", e.RowIndex).Value.ToString)
        If dateText(0) = "" Then
        Else
            日期2_dtp.Text = dateText(0)
            表單2_dgv.Rows(e.RowIndex).Cells("交期開始").Value = Format(日期2_dtp.Value, "yyyy/MM/dd")
        End If

        dateText(1) = (表單2_dgv("交期結束", e.RowIndex).Value.ToString)
        If dateText(1) = "" Then
        Else
            日期2_dtp.Text = dateText(1)
            表單2_dgv.Rows(e.RowIndex).Cells("交期結束").Value = Format(日期2_dtp.Value, "yyyy/MM/dd")
        End If

        dateText(2) = (表單2_dgv("工廠交期", e.RowIndex).Value.ToString)
        If dateText(2) = "" Then
        Else
            日期2_dtp.Text = dateText(2)
            表單2_dgv.Rows(e.RowIndex).Cells("工廠交期").Value = Format(日期2_dtp.Value, "yyyy/MM/dd")
        End If

    End Sub

    ''' <summary>
    ''' Looks up the delivery address for the current remark whenever its text or selection changes,
    ''' and overwrites DeliveryAddress_tb only when a row is found.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Remark_cb.TextChanged, Remark_cb.SelectedIndexChanged
        SQL_量產訂單管理系統.SQL_DELIVERYADDRESS2()

        If dr.Read Then
            DeliveryAddress_tb.Text = dr("DELIVERYADDRESS").ToString

        End If
        conn.Close()

    End Sub


    ''' <summary>
    ''' Clears the shared 列印用SQL after closing. The 列印用SQL1 set in Load is not cleared.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles 返回訂單控制表_bt.Click
        Me.Close()
        列印用SQL = ""
    End Sub
    ''' <summary>
    ''' Fills the shared OD slots that 列印_訂單明細 is shown with. Slot numbers are positional and not in
    ''' control order: the remark is at 40, the requisition at 39, and 合計15_tb and 合計17_tb sit at 41
    ''' and 42.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click

        OD(0) = Number_tb.Text
        OD(1) = 日期_dtp.Text
        OD(2) = Brand_cb.Text
        OD(3) = Vendor_tb.Text
        OD(4) = Delivery_cb.Text
        OD(5) = Terms_cb.Text
        OD(6) = 備註_tb.Text
        OD(7) = 日期1_dtp.Text
        OD(8) = FromPort_cb.Text
        OD(9) = ToPort_cb.Text
        OD(10) = ShippingCarrier_tb.Text
        OD(11) = VendorReference_tb.Text
        OD(12) = 日期3_dtp.Text
        OD(13) = CustomerName_tb.Text
        OD(14) = 日期4_dtp.Text
        OD(15) = SalesOrder_tb.Text
        OD(16) = 日期5_dtp.Text
        OD(17) = DeliveryAddress_tb.Text
        OD(18) = 訂單號_tb.Text
        OD(19) = 工廠_tb.Text
        OD(20) = 日期6_dtp.Text
        OD(21) = 日期7_dtp.Text
        OD(40) = Remark_cb.Text

        OD(22) = 合計2_tb.Text
        OD(23) = 合計3_tb.Text
        OD(24) = 合計4_tb.Text
        OD(25) = 合計5_tb.Text
        OD(26) = 合計6_tb.Text
        OD(27) = 合計7_tb.Text
        OD(28) = 合計8_tb.Text
        OD(29) = 合計9_tb.Text
        OD(30) = 合計10_tb.Text
        OD(31) = 合計11_tb.Text
        OD(32) = 合計12_tb.Text
        OD(33) = 合計13_tb.Text
        OD(34) = 合計14_tb.Text
        OD(35) = 合計16_tb.Text
        OD(36) = 合計18_tb.Text
        OD(37) = 合計19_tb.Text
        OD(38) = 合計20_tb.Text

        OD(39) = CustomerRequisition_tb.Text

        OD(41) = 合計15_tb.Text
        OD(42) = 合計17_tb.Text
        OD(43) = 合計_tb.Text
        OD(44) = 合計1_tb.Text

        OD(45) = 訂單屬性_tb.Text

        列印_訂單明細.Show()

    End Sub

    ''' <summary>
    ''' Builds the DTPs date strings that the header update reads. A picker showing a single space
    ''' becomes an empty string, and any other value is written as yyyy/MM/dd.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTPs(0) = 日期_dtp.Text
        DTPs(1) = 日期1_dtp.Text
        DTPs(2) = 日期3_dtp.Text
        DTPs(3) = 日期4_dtp.Text
        DTPs(4) = 日期6_dtp.Text
        DTPs(5) = 日期7_dtp.Text
        DTPs(6) = 日期5_dtp.Text

        If DTPs(0) = " " Then
            DTPs(0) = ""
        Else
            DTPs(0) = Format(日期_dtp.Value, "yyyy/MM/dd")
        End If

        If DTPs(1) = " " Then
            DTPs(1) = ""
        Else
            DTPs(1) = Format(日期1_dtp.Value, "yyyy/MM/dd")
        End If

        If DTPs(2) = " " Then
            DTPs(2) = ""
        Else
            DTPs(2) = Format(日期3_dtp.Value, "yyyy/MM/dd")
        End If

        If DTPs(3) = " " Then
            DTPs(3) = ""
        Else
            DTPs(3) = Format(日期4_dtp.Value, "yyyy/MM/dd")
        End If

        If DTPs(4) = " " Then
            DTPs(4) = ""
        Else
            DTPs(4) = Format(日期6_dtp.Value, "yyyy/MM/dd")
        End If

        If DTPs(5) = " " Then
            DTPs(5) = ""
        Else
            DTPs(5) = Format(日期7_dtp.Value, "yyyy/MM/dd")
        End If

        If DTPs(6) = " " Then
            DTPs(6) = ""
        Else
            DTPs(6) = Format(日期5_dtp.Value, "yyyy/MM/dd")
        End If

    End Sub


    ''' <summary>
    ''' Saves in a fixed order: header first, then every 表單2_dgv row by its 資料流水號, then every
    ''' 表單3_dgv row by its 資料流水號.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles 資料存檔_bt.Click

        ' DTPs must be filled before SQL_修改訂單明細表抬頭 runs.
        Set_日期格式轉換()

        SQL_量產訂單管理系統.SQL_修改訂單明細表抬頭()
        conn.Close()
        Dim Aa1 As Integer

        Aa1 = 表單2_dgv.Rows.Count() - 1

        For i = 0 To Aa1

            資料數 = 表單2_dgv.Rows.Count
            ' 資料數 is set to the grid's row count before each 進度條 call, and the bar and 最終數 are
            ' reset to 0 after each loop.
            MyModule1.進度條()

            PA8 = 表單2_dgv.Rows(i).Cells("訂單數量").Value
            PA9 = 表單2_dgv.Rows(i).Cells("交期開始").Value
            PA10 = 表單2_dgv.Rows(i).Cells("交期結束").Value
            PA11 = 表單2_dgv.Rows(i).Cells("備註").Value
            PA12 = 表單2_dgv.Rows(i).Cells("工廠交期").Value
            PA13 = 表單2_dgv.Rows(i).Cells("BUYER").Value

            PA14 = 表單2_dgv.Rows(i).Cells("資料流水號").Value

            SQL_量產訂單管理系統.SQL_修改訂單控制表5()
            conn.Close()

        Next

        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0

        Dim Aa2 As Integer

        Aa2 = 表單3_dgv.Rows.Count() - 1

        For i = 0 To Aa2

            資料數 = 表單3_dgv.Rows.Count
            MyModule1.進度條()

            PA15 = 表單3_dgv.Rows(i).Cells("4").Value
            PA16 = 表單3_dgv.Rows(i).Cells("4.5").Value
            PA17 = 表單3_dgv.Rows(i).Cells("5").Value
            PA18 = 表單3_dgv.Rows(i).Cells("5.5").Value
            PA19 = 表單3_dgv.Rows(i).Cells("6").Value
            PA20 = 表單3_dgv.Rows(i).Cells("6.5").Value
            PA21 = 表單3_dgv.Rows(i).Cells("7").Value
            PA22 = 表單3_dgv.Rows(i).Cells("7.5").Value
            PA23 = 表單3_dgv.Rows(i).Cells("8").Value
            PA24 = 表單3_dgv.Rows(i).Cells("8.5").Value
            PA25 = 表單3_dgv.Rows(i).Cells("9").Value
            PA26 = 表單3_dgv.Rows(i).Cells("9.5").Value
            PA27 = 表單3_dgv.Rows(i).Cells("10").Value
            PA28 = 表單3_dgv.Rows(i).Cells("10.5").Value
            PA29 = 表單3_dgv.Rows(i).Cells("11").Value
            PA30 = 表單3_dgv.Rows(i).Cells("11.5").Value
            PA31 = 表單3_dgv.Rows(i).Cells("12").Value
            PA32 = 表單3_dgv.Rows(i).Cells("12.5").Value
            PA33 = 表單3_dgv.Rows(i).Cells("13").Value
            ' Size 14 goes into PA7, the same global the 表單1_dgv click uses for 附件數, so that value
            ' is overwritten here.
            PA7 = 表單3_dgv.Rows(i).Cells("14").Value


            PA4 = 表單3_dgv.Rows(i).Cells("資料流水號").Value

            SQL_量產訂單管理系統.SQL_修改訂單明細表1()
            conn.Close()
        Next

        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0

        MsgBox("存檔完成。")

    End Sub


    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 訂單附件導入_bt.Click
        ' Reads the existing attachment rows to find the highest V serial.
        SQL_量產訂單管理系統.SQL_訂單附件資料1()

        ' The rows come in text order, where V99 sorts above V100, so all of them are read for the
        ' highest number.
        新流水號3 = "V00"
        Do While dr.Read
            If Val(Mid(dr("附件數").ToString, 2)) > Val(Mid(新流水號3, 2)) Then 新流水號3 = dr("附件數").ToString
        Loop

        conn.Close()

        Dim serialNo As Integer

        ' The serial takes the digits after the V plus one. "V07" gives V08, and no row gives
        ' "V00" and so V01. At 99 the result is V100, and the next call gives V101.
        serialNo = Double.Parse(Strings.Mid(新流水號3, 2)) + 1

        ' Below 10 the number gets one padding zero, so 8 becomes "V08". From 10 up it is written
        ' as is, so 12 becomes "V12".
        If serialNo < 10 Then
            新流水號3 = "V0" + CType(serialNo, String)
        ElseIf serialNo > 9 Then
            新流水號3 = "V" + CType(serialNo, String)
        End If

        ' TextBox3 shows the proposed serial in the import panel.
        TextBox3.Text = 新流水號3


        GroupBox1.Visible = True
        ' The box lies over 表單2_dgv and 表單3_dgv, which come before it in Controls: it is brought in front of them.
        GroupBox1.BringToFront()

        ' If the folder dialog is cancelled, the panel still opens with whatever WebBrowser2
        ' showed before.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then

            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)

        End If

    End Sub

    ''' <summary>
    ''' Hides the import panel without clearing TextBox3 or WebBrowser2.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Puts the new image in place before disposing the old one, so the box never holds a disposed
    ''' image. Passing Nothing clears the box and frees its image.
    ''' </summary>
    Private Sub 換圖(pb As PictureBox, img As Image)
        Dim old As Image = pb.Image
        pb.Image = img
        If old IsNot Nothing Then old.Dispose()
    End Sub


    ''' <summary>
    ''' Picks a new folder for WebBrowser2 and leaves the proposed serial in TextBox3 unchanged.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then

            WebBrowser2.Navigate(FolderBrowserDialog1.SelectedPath)

        End If

    End Sub

End Class
