' Runs the second-level approval screen for petty-cash payment slips: it lists pending and voided
' slips, shows the chosen slip's detail lines and total, and shows the chosen signature image.
' Picking a signature also builds a verification code. Approve and void write the result and then
' reload both lists. Shared values (PA, PA1, PA19, DTP, DTP2, da, dr, conn) are set just before
' each SQL_ helper is called, so that order of steps must be kept.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography

Public Class 零用金支付核准
    ''' <summary>
    ''' ds, ds2, ds3 and ds4 back the detail, signature, pending and voided grids; each is cleared
    ''' before its refill so rows don't pile up.
    ''' </summary>
    Dim ds As New DataSet
    Dim ds2 As New DataSet
    Dim ds3 As New DataSet
    Dim ds4 As New DataSet

    ''' <summary>
    ''' QQW holds the twelve pieces of the verification code; slots 4 to 11 hold one character each.
    ''' </summary>
    Dim QQW(11) As String
    ''' <summary>
    ''' Index of the QQW slot that 轉換 rewrites; it must be set before each call.
    ''' </summary>
    Dim II As Integer
    Dim 已超出 As Boolean

    Private Sub Set_財務單清單()

        明細_dgv.DataSource = Nothing
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = 35

        ' PA1 must hold the slip number before SQL_財務帳清單 runs and da is filled.
        PA1 = 零用金單號_tb.Text

        SQL_財務帳清單()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()

        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).Width = 80
        明細_dgv.Columns(2).Width = 342
        明細_dgv.Columns(3).Width = 140
        明細_dgv.Columns(4).Width = 350

        明細_dgv.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        總金額_tb.Text = "0.00"
        ' Val reads the running total only while it has no thousands separator, so formatting
        ' waits until after the loop. Example: 100.5 and 200 give "300.5", shown as "300.50".
        For i As Integer = 0 To 明細_dgv.Rows.Count - 1
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(i).Cells("金額").Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0.00")


    End Sub

    Private Sub Set_清單3()

        二級未核准_dgv.DataSource = Nothing
        ds3.Clear()
        二級未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        二級未核准_dgv.ColumnHeadersHeight = 25
        二級未核准_dgv.AllowUserToAddRows = False

        ' Both slip lists call SQL_財務單據 and differ only in PA, so PA has to be set right before
        ' each call.
        PA19 = "%%"
        PA = "二級未核准"


        SQL_財務單據()
        da.Fill(ds3)
        二級未核准_dgv.DataSource = ds3.Tables(0)
        conn.Close()


        二級未核准_dgv.Columns(0).FillWeight = 120
        二級未核准_dgv.Columns(1).FillWeight = 114
        二級未核准_dgv.Columns(2).FillWeight = 114
        二級未核准_dgv.Columns(3).FillWeight = 115
        二級未核准_dgv.Columns(4).FillWeight = 115
        二級未核准_dgv.Columns(5).FillWeight = 115
        二級未核准_dgv.Columns(6).FillWeight = 115
        二級未核准_dgv.Columns(7).FillWeight = 115
        二級未核准_dgv.Columns(8).Visible = False
        二級未核准_dgv.Columns(9).FillWeight = 90



    End Sub

    Private Sub Set_清單4()

        二級作廢_dgv.DataSource = Nothing
        ' Same as Set_清單3, except that PA selects voided slips; column 8 stays hidden here as
        ' well.
        ds4.Clear()
        二級作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        二級作廢_dgv.ColumnHeadersHeight = 25
        二級作廢_dgv.AllowUserToAddRows = False

        PA19 = "%%"
        PA = "二級作廢"

        SQL_財務單據()
        da.Fill(ds4)
        二級作廢_dgv.DataSource = ds4.Tables(0)
        conn.Close()


        二級作廢_dgv.Columns(0).FillWeight = 120
        二級作廢_dgv.Columns(1).FillWeight = 114
        二級作廢_dgv.Columns(2).FillWeight = 114
        二級作廢_dgv.Columns(3).FillWeight = 115
        二級作廢_dgv.Columns(4).FillWeight = 115
        二級作廢_dgv.Columns(5).FillWeight = 115
        二級作廢_dgv.Columns(6).FillWeight = 115
        二級作廢_dgv.Columns(7).FillWeight = 115
        二級作廢_dgv.Columns(8).Visible = False
        二級作廢_dgv.Columns(9).FillWeight = 90


    End Sub

    Private Sub Set_清單()

        簽名檔_dgv.DataSource = Nothing
        ds2.Clear()
        簽名檔_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        簽名檔_dgv.ColumnHeadersHeight = 25
        簽名檔_dgv.AllowUserToAddRows = False

        SQL_簽名檔管理1()
        da.Fill(ds2)
        簽名檔_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        簽名檔_dgv.Columns(0).Width = 110
        簽名檔_dgv.Columns(1).Width = 63


    End Sub

    Private Sub 零用金支付核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True

        ' The signature list and both slip lists are loaded; the detail grid stays empty until a
        ' slip is clicked.
        Set_清單()
        Set_清單3()
        Set_清單4()


    End Sub

    Private Sub 轉換()

        If QQW(II) = "1" Then
            QQW(II) = "A"
        ElseIf QQW(II) = "2" Then
            QQW(II) = "B"
        ElseIf QQW(II) = "3" Then
            QQW(II) = "C"
        ElseIf QQW(II) = "4" Then
            QQW(II) = "D"
        ElseIf QQW(II) = "5" Then
            QQW(II) = "E"
        ElseIf QQW(II) = "6" Then
            QQW(II) = "F"
        ElseIf QQW(II) = "7" Then
            QQW(II) = "G"
        ElseIf QQW(II) = "8" Then
            QQW(II) = "H"
        ElseIf QQW(II) = "9" Then
            QQW(II) = "I"
        ElseIf QQW(II) = "0" Then
            QQW(II) = "J"


        End If
    End Sub

    ''' <summary>
    ''' Uses rejection sampling to return a value from minValue up to maxValue minus one. Draws at
    ''' or above limit are retried, so each remainder is equally likely. Example: (1, 4096) gives
    ''' range 4095 and results from 1 to 4095. Equal bounds give range 0, and Mod then throws
    ''' DivideByZeroException.
    ''' </summary>
    Private Shared Function 取得亂數(minValue As Integer, maxValue As Integer) As Integer
        Dim range As UInteger = CUInt(maxValue - minValue)
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod range)
        Dim bytes(3) As Byte
        Dim value As UInteger
        Using rng As New RNGCryptoServiceProvider()
            Do
                rng.GetBytes(bytes)
                value = BitConverter.ToUInt32(bytes, 0)
            Loop While value >= limit
        End Using
        Return minValue + CInt(value Mod range)
    End Function

    Public Sub Delay(ByRef Interval As Double) '暫停函式 

        Dim StartTime As DateTime = Date.Now
        ' EndTime is counted in DateTime ticks of 100 ns. Example: an Interval of 3 waits 3702
        ' ticks, about 0.37 ms.
        Dim EndTime As Double = Interval * 1234

        Do Until Date.Now.Ticks - StartTime.Ticks >= EndTime
            ' DoEvents keeps the form responding during the busy wait, so other event handlers can
            ' run before Delay returns.
            Application.DoEvents()

        Loop

    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 簽名檔_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If

        圖片編碼_tb.Text = 簽名檔_dgv.Item(0, e.RowIndex).Value.ToString


        SQL_簽名檔管理2()
        While dr.Read
            Dim b() As Byte = New Byte(-1) {}
            b = DirectCast(dr("簽名檔圖片"), Byte())
            ' The stream stays open because Image.FromStream needs it for as long as the image is
            ' in use. The old image is disposed only after the new one is showing.
            Dim ms As New IO.MemoryStream(b)
            Dim oldImage As System.Drawing.Image = PictureBox1.Image
            PictureBox1.Image = System.Drawing.Image.FromStream(ms)
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End While
        conn.Close()

        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom


        ' Makes up to 1000 tries at a code; each try rebuilds QQW from the signature id and
        ' today's date.
        For AA As Integer = 0 To 999
            QQW(0) = Microsoft.VisualBasic.Right(簽名檔_dgv.Item(0, e.RowIndex).Value.ToString, 2)
            QQW(1) = Microsoft.VisualBasic.Right(Year(Today), 2)
            QQW(2) = Microsoft.VisualBasic.Left(Year(Today), 2)
            ' Month plus 9 always gives two digits, from 10 to 21. Example: id ending "37" in May
            ' 2024 gives QQW(0..3) as "37", "24", "20", "14".
            QQW(3) = Month(Today) + 9
            QQW(4) = Microsoft.VisualBasic.Right(QQW(0), 1)
            QQW(5) = Microsoft.VisualBasic.Left(QQW(0), 1)
            QQW(6) = Microsoft.VisualBasic.Right(QQW(1), 1)
            QQW(7) = Microsoft.VisualBasic.Left(QQW(1), 1)
            QQW(8) = Microsoft.VisualBasic.Right(QQW(2), 1)
            QQW(9) = Microsoft.VisualBasic.Left(QQW(2), 1)
            QQW(10) = Microsoft.VisualBasic.Right(QQW(3), 1)
            QQW(11) = Microsoft.VisualBasic.Left(QQW(3), 1)

            For A4 As Integer = 4 To 11
                Dim delay1 As Double = 3
                Delay(delay1)
                Dim result4 As Integer = 取得亂數(1, 4096)
                ' Takes away 9 until the value is 9 or less; an exact 9 matches neither branch and
                ' stays 9. Example: 100 ends at 1, and 4095 ends at 9.
                For A5 As Integer = 0 To 4096
                    If result4 > 9 Then
                        result4 = result4 - 9
                    ElseIf result4 < 9 Then
                        A5 = 4096
                    End If
                Next

                ' Outcomes 1, 2, 4, 6, 8 and 9 turn the slot's digit into a letter; 3, 5 and 7
                ' keep the digit.
                If result4 = 1 Then
                    II = A4
                    轉換()
                ElseIf result4 = 2 Then
                    II = A4
                    轉換()
                ElseIf result4 = 3 Then
                ElseIf result4 = 4 Then
                    II = A4
                    轉換()
                ElseIf result4 = 5 Then
                ElseIf result4 = 6 Then
                    II = A4
                    轉換()
                ElseIf result4 = 7 Then
                ElseIf result4 = 8 Then
                    II = A4
                    轉換()
                ElseIf result4 = 9 Then
                    II = A4
                    轉換()
                End If
            Next

            Dim result As Integer
            result = 0
            result = 取得亂數(1, 4096)

            ' Values above 99 lose 49 at a time until they reach 99 or less. Example: 200 becomes
            ' 151, then 102, then 53. Starting values above 99 end between 51 and 99.
            For A2 As Integer = 0 To 4096
                If result > 99 Then
                    result = result - 49
                ElseIf result < 99 Then
                    A2 = 4096
                End If
            Next
            驗證碼_tb.Text = QQW(11) & 2 & QQW(9) & 7 & QQW(7) & 0 & QQW(5) & QQW(4) & 1 & QQW(6) & 3 & QQW(8) & 9 & QQW(10) & result

            SQL_零用金支付表()
            ' A returned row makes the loop build a new code; no row sets AA to 999, which ends
            ' the loop with this code kept.
            If dr.Read Then
            Else
                AA = 999
            End If
            conn.Close()

        Next

    End Sub

    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 二級未核准_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If

        零用金單號_tb.Text = 二級未核准_dgv(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = 二級未核准_dgv(1, e.RowIndex).Value.ToString
        申請人_tb.Text = 二級未核准_dgv(2, e.RowIndex).Value.ToString

        ' Set_財務單清單 reads 零用金單號_tb, so the textboxes have to be filled before this call.
        Set_財務單清單()

    End Sub

    Private Sub DataGridView5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 二級作廢_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        End If

        零用金單號_tb.Text = 二級作廢_dgv(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = 二級作廢_dgv(1, e.RowIndex).Value.ToString
        申請人_tb.Text = 二級作廢_dgv(2, e.RowIndex).Value.ToString

        Set_財務單清單()

    End Sub

    Private Sub Set_日期格式轉換()

        DTP = Format(Today(), "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        DTP2 = Format(Today(), "yyyy/MM/dd")

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 核准_bt.Click


        ' The timestamps are refreshed before validation, so DTP and DTP2 are current when the
        ' update runs.
        Set_日期格式轉換()

        If 零用金單號_tb.Text = "" Then
            MsgBox("沒有選擇零用金支付單")
            Exit Sub
        End If

        ' Approval needs a verification code, and that code comes only from clicking a signature
        ' row.
        If 驗證碼_tb.Text = "" Then
            MsgBox("沒有選擇簽名檔")
            Exit Sub
        End If


        SQL_修改零用金支付表()
        conn.Close()

        MsgBox("單據  " & 零用金單號_tb.Text & "  核准完成")

        Set_清單3()
        Set_清單4()

        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""
        驗證碼_tb.Text = ""
        圖片編碼_tb.Text = ""

        明細_dgv.DataSource = Nothing
        ds.Clear()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 作廢_bt.Click


        Set_日期格式轉換()

        If 零用金單號_tb.Text = "" Then
            MsgBox("沒有選擇零用金支付單")
            Exit Sub
        End If


        ' Voiding needs only a slip and a confirmed OK; no verification code is checked.
        Dim result As MsgBoxResult = MsgBox("確定要作廢該筆資料?", MsgBoxStyle.OkCancel)
        If result = MsgBoxResult.Ok Then

            SQL_修改零用金支付表2()
            conn.Close()

            MsgBox("單據  " & 零用金單號_tb.Text & "  已作廢")

            Set_清單3()
            Set_清單4()


            零用金單號_tb.Text = ""
            申請部門_tb.Text = ""
            申請人_tb.Text = ""
            驗證碼_tb.Text = ""
            圖片編碼_tb.Text = ""

            明細_dgv.DataSource = Nothing
            ds.Clear()

        End If


    End Sub

    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        Dim sum As Double

        ' A single-cell selection resets 已超出, so a new sum can start.
        If 明細_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If


        If 明細_dgv.SelectedCells.Count > 0 Then

            ' Only the first selected cell's column is tested. Once it falls outside column 3, 已超出
            ' keeps the total at 0 until a single cell is selected again.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 3 Then
                If Not 已超出 Then
                    sum = 0
                    For i As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                        sum += Val(明細_dgv.Rows(明細_dgv.SelectedCells(i).RowIndex).Cells(明細_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next
                    ' The "#,##0" format rounds the sum to whole units. Example: 100, 250.5 and
                    ' 49.5 show "合計 : 400".
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(sum, "#,##0")
                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If

            Else
                已超出 = True
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")

            End If


        End If

    End Sub

End Class
