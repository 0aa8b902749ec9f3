' Main window of the application, built as a WinForms form. On load it appends the connection
' type, user name and version to the title, sets each gated menu item's Enabled flag from CC at a
' fixed index, runs a per-row routine over 除錯_dgv for one specific user name, and fixes the window
' size. Every menu and button click handler clears PA and then opens a form through its default
' instance: most as MDI children of this window, some as free top-level windows, and three as
' modal dialogs. A combo box picks a background image for the screen resolution, and closing this
' window also closes LoginForm1.
Partial Public Class JALRORIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in a fixed order: title, then combo selection, then hiding items, then Enabled
    ''' flags, then the optional per-row pass, then the resize. The window therefore reaches its
    ''' final size only after all the work before it has finished.
    ''' </summary>
    Private Sub OBNETEC_MES_SYS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The title keeps whatever designer text it already had and gains three segments separated
        ' by "  --  ". The last segment is the version value after a fixed label.
        Me.Text = Me.Text + "  --  " + g_conn_type + "  --  " + gUserName + "  --  系統版本  :" + 版本
        ' If this text matches one of the combo's items, WinForms selects that item. That can
        ' raise SelectedIndexChanged, so the resolution-based background is chosen during Load and
        ' not only on a user pick.
        ComboBox3.Text = "主畫面"
        預告訂單控制表ToolStripMenuItem.Visible = False

        預告訂單轉量產訂單ToolStripMenuItem.Visible = False
        共享文件夾_tsm.Visible = False


        '人事模組

        人員ID卡系統配置設定ToolStripMenuItem.Enabled = CC(52)
        考勤打卡資料補登ToolStripMenuItem.Enabled = CC(51)
        人事系統管理ToolStripMenuItem.Enabled = CC(47)
        人員入職資料表ToolStripMenuItem.Enabled = CC(48)
        請假核准ToolStripMenuItem.Enabled = CC(50)
        人員考勤明細表ToolStripMenuItem.Enabled = CC(80)
        人員行政物料領用記錄表ToolStripMenuItem.Enabled = CC(81)

        '採購模組
        樣品物料調料單一覽表ToolStripMenuItem.Enabled = CC(56)
        一般物料請購單申請ToolStripMenuItem.Enabled = CC(44)
        一般物料請購單核准ToolStripMenuItem.Enabled = CC(45)
        一般物料請購單一覽表ToolStripMenuItem.Enabled = CC(46)
        一般物料供應商資料管理ToolStripMenuItem.Enabled = CC(42)
        供應商管理ToolStripMenuItem.Enabled = CC(35)
        採購系統管理ToolStripMenuItem.Enabled = CC(34)

        '研發中心
        模具開發控制表ToolStripMenuItem.Enabled = CC(62)
        樣品物料調料單核準ToolStripMenuItem.Enabled = CC(55)
        樣品物料調料單申請ToolStripMenuItem.Enabled = CC(54)
        楦頭規格表ToolStripMenuItem.Enabled = CC(40)
        製鞋技術資料管理ToolStripMenuItem.Enabled = CC(38)
        部件清單控制表ToolStripMenuItem1.Enabled = CC(39)

        型體控制表ToolStripMenuItem1.Enabled = CC(14)

        製鞋技術資料庫除錯1ToolStripMenuItem.Enabled = CC(83)
        鞋樣素描控制表ToolStripMenuItem.Enabled = CC(84)
        形體總表MINIWALLToolStripMenuItem.Enabled = CC(85)
        底台中皮結構ToolStripMenuItem.Enabled = CC(86)

        樣品單控制表ToolStripMenuItem.Enabled = CC(22)
        樣品訂單管理ToolStripMenuItem.Enabled = CC(13)

        樣品單資料庫除錯1ToolStripMenuItem.Enabled = CC(87)

        樣品單控制表SHOWToolStripMenuItem.Enabled = CC(63)
        樣品單控制表SALESToolStripMenuItem.Enabled = CC(64)
        樣品單控制表CONFIRMATIONToolStripMenuItem.Enabled = CC(65)
        樣品單控制表FITTINGToolStripMenuItem.Enabled = CC(66)


        樣品進度表DEVELOPMENTToolStripMenuItem.Enabled = CC(67)
        樣品進度表英文版DEVELOPMENTToolStripMenuItem.Enabled = CC(67)
        樣品進度表SHOWToolStripMenuItem.Enabled = CC(68)
        樣品進度表英文版SHOWToolStripMenuItem.Enabled = CC(68)

        樣品進度表SALESToolStripMenuItem.Enabled = CC(69)
        樣品進度表英文版SALESToolStripMenuItem.Enabled = CC(69)
        樣品進度表CONFIRMATIONToolStripMenuItem.Enabled = CC(70)
        樣品進度表英文版CONFIRMATIONToolStripMenuItem.Enabled = CC(70)
        樣品進度表TITTINGToolStripMenuItem.Enabled = CC(71)

        樣品INVOICEDEVELOPMENTToolStripMenuItem.Enabled = CC(72)
        樣品INVOICESHOWToolStripMenuItem.Enabled = CC(73)
        樣品INVOICESALESToolStripMenuItem.Enabled = CC(74)
        樣品INVOICECONFIRMATIONToolStripMenuItem.Enabled = CC(75)


        樣品標籤批量列印DEVELOPMENTToolStripMenuItem.Enabled = CC(76)
        樣品標籤批量列印SHOWToolStripMenuItem.Enabled = CC(77)
        樣品標籤批量列印SALESToolStripMenuItem.Enabled = CC(78)
        樣品標籤批量列印CONFIRMATIONToolStripMenuItem.Enabled = CC(79)

        ' Indices do not follow menu order. Each item is tied to its own CC position, such as 88
        ' and 89 here, so adding a menu item means picking an index that is not already in use.
        ' Some positions are deliberately shared: 67 to 70 each drive both a progress-sheet item
        ' and its English counterpart.
        METOO專用PAGE導入ToolStripMenuItem.Enabled = CC(88)
        樣品進度表FORMETOOPAG導入ToolStripMenuItem.Enabled = CC(89)


        ' These two items read CC in reverse order (60 above 59), so check the index and not the
        ' neighbouring line when changing either one.
        DELIVERYADDRESS資料管理ToolStripMenuItem.Enabled = CC(60)
        ' The two advance-order items below also receive Enabled values, but they were already set
        ' Visible = False above. They stay hidden whatever CC holds, and a hidden item cannot be
        ' clicked from the menu.
        FACTORY資料管理ToolStripMenuItem.Enabled = CC(59)


        量產訂單控制表ToolStripMenuItem.Enabled = CC(58)
        預告訂單轉量產訂單ToolStripMenuItem.Enabled = CC(57)

        量產訂單管理ToolStripMenuItem.Enabled = CC(21)
        預告訂單控制表ToolStripMenuItem.Enabled = CC(17)

        量產訂單輸入ToolStripMenuItem.Enabled = CC(90)
        量產進度表ToolStripMenuItem.Enabled = CC(91)
        量產CXL訂單紀錄表ToolStripMenuItem.Enabled = CC(92)
        量產出貨明細表ToolStripMenuItem.Enabled = CC(93)

        '品保
        品保系統管理ToolStripMenuItem.Enabled = CC(61)

        試穿訂料授權書ToolStripMenuItem1.Enabled = CC(53)

        驗貨報告圖片導入資料庫ToolStripMenuItem.Enabled = CC(94)
        驗貨報告資料庫ToolStripMenuItem.Enabled = CC(95)

        零用金支付對帳表ToolStripMenuItem.Enabled = CC(43)
        零用金支付單列印ToolStripMenuItem4.Enabled = CC(31)

        財務系統管理ToolStripMenuItem.Enabled = CC(27)

        零用金支付申請ToolStripMenuItem1.Enabled = CC(28)
        零用金支付審核ToolStripMenuItem2.Enabled = CC(29)
        零用金支付核准ToolStripMenuItem3.Enabled = CC(30)

        樣品報價控制表ToolStripMenuItem.Enabled = CC(33)

        歷史單價紀錄表ToolStripMenuItem.Enabled = CC(5)

        成本系統管理ToolStripMenuItem.Enabled = CC(4)

        楦頭圖片資料庫ToolStripMenuItem.Enabled = CC(37)
        楦頭圖片導入資料庫ToolStripMenuItem.Enabled = CC(36)
        鞋型圖片資料庫ToolStripMenuItem.Enabled = CC(11)
        鞋型圖片導入資料庫ToolStripMenuItem.Enabled = CC(10)
        圖片資料庫管理ToolStripMenuItem.Enabled = CC(9)

        簽名檔管理ToolStripMenuItem.Enabled = CC(32)

        系統編碼規則1ToolStripMenuItem.Enabled = CC(26)

        '管理員
        資料庫系統管理ToolStripMenuItem.Enabled = CC(0)
        系統使用者管理ToolStripMenuItem.Enabled = CC(1)
        ' The administrator items use the lowest indices 0, 1 and 2. Items such as 請假申請, 個人帳號管理
        ' and 系統執行檔版本管理 get no assignment in this method and keep their designer Enabled state.
        FTP資料夾管理ToolStripMenuItem.Enabled = CC(2)


        ' The block runs only when gUserName equals one exact literal name. Every other login
        ' skips straight to the resize.
        If gUserName = "陳大文" Then

            ' Set_清單 runs before the loop, and the loop then reads whatever rows 除錯_dgv holds at
            ' that moment.
            Call Set_清單()

            Dim i As Integer


            ' The loop runs from 0 to Rows.Count - 1. With zero rows the body never executes, and
            ' with 3 rows it visits indices 0, 1 and 2.
            For i = 0 To 除錯_dgv.Rows.Count - 1

                ' .ToString is called directly on the cell values of columns 0 and 1. Every row,
                ' including any blank new-row entry the grid shows, must therefore hold non-null
                ' values in both columns, or this line throws.
                PA = 除錯_dgv.Item(0, i).Value.ToString
                PA1 = 除錯_dgv.Item(1, i).Value.ToString


                ' PA and PA1 are set from the current row just before this call, so the call runs
                ' once per row with that row's pair in those variables.
                Call SQL_刪除樣品訂單部件表()

                ' dr is closed after every row's call and not just once, so each iteration
                ' finishes with it closed before the next row starts.
                dr.Close()

            Next

            ' conn is closed once, after the last row. With an empty grid this close still runs,
            ' because it sits outside the loop.
            conn.Close()

        End If


        ' The size is a fixed 1366 by 768 regardless of the screen, set last so nothing earlier in
        ' Load overrides it.
        Me.Size = New Drawing.Size(1366, 768)

    End Sub

    ''' <summary>
    ''' Runs after this window has closed and closes the default instance of LoginForm1 too, so the
    ''' two windows do not outlive each other.
    ''' </summary>
    Private Sub OBNETEC_MES_SYS_Unload(sender As Object, e As EventArgs) Handles MyBase.FormClosed

        LoginForm1.Close()

    End Sub

    ''' <summary>
    ''' Only two texts are handled. Any other selection changes nothing, and the image already set
    ''' stays in place.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged

        If ComboBox3.Text = "主畫面" Then


            ' The image comes from an exact match on screenWidth and screenHeight. For example,
            ' 1440 by 900 loads _1440X828, and 1600 by 900 loads _1601X896. Both 2240 by 1260 and
            ' 1920 by 1080 reuse _1980X1010. A resolution not listed, such as 2560 by 1440, leaves
            ' the previous background untouched.
            If screenWidth = 2240 And screenHeight = 1260 Then

                Me.BackgroundImage = My.Resources._1980X1010

            ElseIf screenWidth = 1920 And screenHeight = 1080 Then

                Me.BackgroundImage = My.Resources._1980X1010

            ElseIf screenWidth = 1366 And screenHeight = 768 Then

                Me.BackgroundImage = My.Resources._1366X719

            ElseIf screenWidth = 1440 And screenHeight = 900 Then

                Me.BackgroundImage = My.Resources._1440X828

            ElseIf screenWidth = 1280 And screenHeight = 1024 Then

                Me.BackgroundImage = My.Resources._1280X956

            ElseIf screenWidth = 1600 And screenHeight = 900 Then

                Me.BackgroundImage = My.Resources._1601X896

            End If

            ' Stretch makes whichever resource was chosen fill the client area, even though the
            ' image sizes differ slightly from the screen sizes they are paired with.
            Me.BackgroundImageLayout = ImageLayout.Stretch

        ElseIf ComboBox3.Text = "系統運作流程邏輯01" Then

            ' This branch switches only the layout and loads no image, so the current background
            ' stays and is shown stretched.
            Me.BackgroundImageLayout = ImageLayout.Stretch

        End If

    End Sub


    ''' <summary>
    ''' 計算機 is shown without MdiParent, so it opens as its own top-level window that can move
    ''' outside this form. BringToFront raises it if it is already open.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        PA = ""
        計算機.Show()
        計算機.BringToFront()

    End Sub


    ''' <summary>
    ''' Like most handlers here, this assigns MdiParent before Show, so the form opens inside this
    ''' window's client area. That assignment requires this form to be an MDI container, or WinForms
    ''' throws.
    ''' </summary>
    Private Sub 個人帳號管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 個人帳號管理ToolStripMenuItem.Click

        PA = ""
        個人帳號管理.MdiParent = Me
        個人帳號管理.Show()

        個人帳號管理.BringToFront()

    End Sub

    ''' <summary>
    ''' The menu item was enabled from CC(2) during Load, so this handler is reachable only for
    ''' logins where that flag allowed it.
    ''' </summary>
    Private Sub FTP資料夾管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FTP資料夾管理ToolStripMenuItem.Click
        PA = ""

        ' Referring to the form by its class name uses the VB default instance. A second click
        ' reuses the same open window, and after it has been closed a fresh instance is created.
        FTP資料夾管理.MdiParent = Me
        FTP資料夾管理.Show()
        ' If the child is already open behind other MDI children, Show does not reorder it, so
        ' BringToFront is what puts it on top.
        FTP資料夾管理.BringToFront()

    End Sub

    ''' <summary>
    ''' This handler has no Enabled gate in Load, so any logged-in user can open it unless the
    ''' designer disabled the item.
    ''' </summary>
    Private Sub 系統執行檔版本管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 系統執行檔版本管理ToolStripMenuItem.Click
        PA = ""
        系統執行檔版本管理.MdiParent = Me
        系統執行檔版本管理.Show()
        系統執行檔版本管理.BringToFront()


    End Sub

    ''' <summary>
    ''' Gated by CC(1) in Load. The handler itself repeats no permission check.
    ''' </summary>
    Private Sub 系統使用者管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 系統使用者管理ToolStripMenuItem.Click

        PA = ""
        系統使用者管理.MdiParent = Me
        系統使用者管理.Show()
        系統使用者管理.BringToFront()

    End Sub

    ''' <summary>
    ''' Gated by CC(5). It opens as an MDI child like the other record-sheet forms.
    ''' </summary>
    Private Sub 歷史單價紀錄表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 歷史單價紀錄表ToolStripMenuItem.Click

        PA = ""
        歷史單價紀錄表.MdiParent = Me
        歷史單價紀錄表.Show()
        歷史單價紀錄表.BringToFront()

    End Sub

    ''' <summary>
    ''' The import form is gated by CC(10) and the viewer below by CC(11), so a user can hold one
    ''' permission without the other.
    ''' </summary>
    Private Sub 鞋型圖片導入資料庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 鞋型圖片導入資料庫ToolStripMenuItem.Click

        PA = ""
        鞋型圖片導入資料庫.MdiParent = Me
        鞋型圖片導入資料庫.Show()
        鞋型圖片導入資料庫.BringToFront()


    End Sub

    ''' <summary>
    ''' Reuses the default instance. Reopening it after closing yields a new form and does not
    ''' restore the earlier one.
    ''' </summary>
    Private Sub 鞋型圖片資料庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 鞋型圖片資料庫ToolStripMenuItem.Click

        PA = ""
        鞋型圖片資料庫.MdiParent = Me
        鞋型圖片資料庫.Show()
        鞋型圖片資料庫.BringToFront()
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this form opens as a top-level window with no MdiParent. Its menu
    ''' item is hidden in Load, so it cannot be clicked from the menu.
    ''' </summary>
    Private Sub 預告訂單控制表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 預告訂單控制表ToolStripMenuItem.Click

        PA = ""
        預告訂單控制表.Show()
        預告訂單控制表.BringToFront()

    End Sub

    ''' <summary>
    ''' The handler opens 系統編碼規則_1, whose name differs from the menu item's, so search by form name
    ''' when tracing it.
    ''' </summary>
    Private Sub 系統編碼規則1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 系統編碼規則1ToolStripMenuItem.Click

        PA = ""
        系統編碼規則_1.MdiParent = Me
        系統編碼規則_1.Show()
        系統編碼規則_1.BringToFront()

    End Sub

    ''' <summary>
    ''' The petty-cash steps below (申請, 審核, 核准, 列印) are gated separately by CC indices 28 to 31.
    ''' Each opens its own MDI child.
    ''' </summary>
    Private Sub 零用金支付申請ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 零用金支付申請ToolStripMenuItem1.Click
        PA = ""
        零用金支付申請.MdiParent = Me
        零用金支付申請.Show()
        零用金支付申請.BringToFront()

    End Sub

    ''' <summary>
    ''' Opened independently of the application form. Nothing here checks that an application exists
    ''' first.
    ''' </summary>
    Private Sub 零用金支付審核ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles 零用金支付審核ToolStripMenuItem2.Click

        PA = ""
        零用金支付審核.MdiParent = Me
        零用金支付審核.Show()
        零用金支付審核.BringToFront()
    End Sub


    ''' <summary>
    ''' Gated by CC(30), one index above the review step.
    ''' </summary>
    Private Sub 零用金支付核准ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles 零用金支付核准ToolStripMenuItem3.Click

        PA = ""
        零用金支付核准.MdiParent = Me
        零用金支付核准.Show()
        零用金支付核准.BringToFront()

    End Sub

    ''' <summary>
    ''' The menu text says print, but the form opened is 零用金支付單一覽表.
    ''' </summary>
    Private Sub 零用金支付單列印ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles 零用金支付單列印ToolStripMenuItem4.Click

        PA = ""
        零用金支付單一覽表.MdiParent = Me
        零用金支付單一覽表.Show()
        零用金支付單一覽表.BringToFront()

    End Sub

    ''' <summary>
    ''' Gated by CC(32) and opened as an MDI child.
    ''' </summary>
    Private Sub 簽名檔管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 簽名檔管理ToolStripMenuItem.Click
        PA = ""

        簽名檔管理.MdiParent = Me
        簽名檔管理.Show()
        簽名檔管理.BringToFront()

    End Sub

    ''' <summary>
    ''' Gated by CC(33).
    ''' </summary>
    Private Sub 樣品報價控制表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品報價控制表ToolStripMenuItem.Click

        PA = ""
        樣品報價控制表.MdiParent = Me
        樣品報價控制表.Show()
        樣品報價控制表.BringToFront()

    End Sub

    ''' <summary>
    ''' The shared-folder handlers that follow each open a distinct 共享文件夾_ form as a top-level
    ''' window, with no MdiParent. Their parent menu 共享文件夾_tsm is hidden during Load.
    ''' </summary>
    Private Sub SKETCHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SKETCHToolStripMenuItem.Click

        PA = ""
        共享文件夾_ME_SK.Show()
        共享文件夾_ME_SK.BringToFront()

    End Sub

    ''' <summary>
    ''' Same pattern as the sketch folder, using the PR variant of the ME group.
    ''' </summary>
    Private Sub PROTOTYPEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PROTOTYPEToolStripMenuItem.Click
        PA = ""
        共享文件夾_ME_PR.Show()
        共享文件夾_ME_PR.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the SA variant of the ME group.
    ''' </summary>
    Private Sub SALESSAMPLEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SALESSAMPLEToolStripMenuItem.Click

        PA = ""
        共享文件夾_ME_SA.Show()
        共享文件夾_ME_SA.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the OR variant of the ME group.
    ''' </summary>
    Private Sub ORIGINALSAMPLEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ORIGINALSAMPLEToolStripMenuItem.Click
        PA = ""

        共享文件夾_ME_OR.Show()
        共享文件夾_ME_OR.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the OT variant of the ME group.
    ''' </summary>
    Private Sub OTHERSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OTHERSToolStripMenuItem.Click
        PA = ""
        共享文件夾_ME_OT.Show()
        共享文件夾_ME_OT.BringToFront()

    End Sub

    ''' <summary>
    ''' The second group of folder items (suffix 1) maps to 共享文件夾_AD_ forms, not the ME forms above.
    ''' </summary>
    Private Sub SKETCHToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SKETCHToolStripMenuItem1.Click
        PA = ""
        共享文件夾_AD_SK.Show()
        共享文件夾_AD_SK.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the AD group's PR form.
    ''' </summary>
    Private Sub PROTOTYPEToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PROTOTYPEToolStripMenuItem1.Click
        PA = ""
        共享文件夾_AD_PR.Show()
        共享文件夾_AD_PR.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the AD group's SA form.
    ''' </summary>
    Private Sub SALESSAMPLEToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SALESSAMPLEToolStripMenuItem1.Click
        PA = ""
        共享文件夾_AD_SA.Show()
        共享文件夾_AD_SA.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the AD group's OR form.
    ''' </summary>
    Private Sub ORIGINALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ORIGINALToolStripMenuItem.Click
        PA = ""
        共享文件夾_AD_OR.Show()
        共享文件夾_AD_OR.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the AD group's OT form.
    ''' </summary>
    Private Sub OTHERSToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OTHERSToolStripMenuItem1.Click
        PA = ""
        共享文件夾_AD_OT.Show()
        共享文件夾_AD_OT.BringToFront()

    End Sub

    ''' <summary>
    ''' The MB group starts here.
    ''' </summary>
    Private Sub CAPACITYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CAPACITYToolStripMenuItem.Click
        PA = ""
        共享文件夾_MB_CA.Show()
        共享文件夾_MB_CA.BringToFront()

    End Sub

    ''' <summary>
    ''' Although it sits among the MB handlers, this one opens 共享文件夾_MP_CA.
    ''' </summary>
    Private Sub COMMERCIALAZITIONREPORTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles COMMERCIALAZITIONREPORTToolStripMenuItem.Click

        PA = ""
        共享文件夾_MP_CA.Show()
        共享文件夾_MP_CA.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the MB group's OO form.
    ''' </summary>
    Private Sub OFFICIALORDERSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OFFICIALORDERSToolStripMenuItem.Click
        PA = ""
        共享文件夾_MB_OO.Show()
        共享文件夾_MB_OO.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the MB group's PA form.
    ''' </summary>
    Private Sub PACKINGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PACKINGToolStripMenuItem.Click


        PA = ""
        共享文件夾_MB_PA.Show()
        共享文件夾_MB_PA.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the MB group's PR form.
    ''' </summary>
    Private Sub PRODUCTIONSCHEDULEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PRODUCTIONSCHEDULEToolStripMenuItem.Click
        PA = ""
        共享文件夾_MB_PR.Show()
        共享文件夾_MB_PR.BringToFront()

    End Sub

    ''' <summary>
    ''' The third OTHERS item maps to the MB group.
    ''' </summary>
    Private Sub OTHERSToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles OTHERSToolStripMenuItem2.Click
        PA = ""
        共享文件夾_MB_OT.Show()
        共享文件夾_MB_OT.BringToFront()

    End Sub

    ''' <summary>
    ''' The MP group follows.
    ''' </summary>
    Private Sub FITTINGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FITTINGToolStripMenuItem.Click
        PA = ""
        共享文件夾_MP_FI.Show()
        共享文件夾_MP_FI.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the MP group's PR form.
    ''' </summary>
    Private Sub PRODUCTIONSPECToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PRODUCTIONSPECToolStripMenuItem.Click
        PA = ""
        共享文件夾_MP_PR.Show()
        共享文件夾_MP_PR.BringToFront()
    End Sub

    ''' <summary>
    ''' The fourth OTHERS item maps to the MP group.
    ''' </summary>
    Private Sub OTHERSToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles OTHERSToolStripMenuItem3.Click
        PA = ""
        共享文件夾_MP_OT.Show()
        共享文件夾_MP_OT.BringToFront()

    End Sub


    ''' <summary>
    ''' ShowDialog opens the form modally, so this handler and input to the main window wait until
    ''' it closes. For that reason it is not given an MdiParent.
    ''' </summary>
    Private Sub 型體控制表ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 型體控制表ToolStripMenuItem1.Click

        PA = ""
        型體控制表.ShowDialog()

    End Sub

    ''' <summary>
    ''' The form name 供應商管理_製鞋樣品 differs from the menu name. The item is gated by CC(35).
    ''' </summary>
    Private Sub 供應商管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 供應商管理ToolStripMenuItem.Click
        PA = ""

        供應商管理_製鞋樣品.MdiParent = Me
        供應商管理_製鞋樣品.Show()
        供應商管理_製鞋樣品.BringToFront()

    End Sub

    ''' <summary>
    ''' Modal, like the model table above.
    ''' </summary>
    Private Sub 部件清單控制表ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 部件清單控制表ToolStripMenuItem1.Click

        PA = ""
        部件清單控制表.ShowDialog()

    End Sub

    ''' <summary>
    ''' Gated by CC(40).
    ''' </summary>
    Private Sub 楦頭規格表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 楦頭規格表ToolStripMenuItem.Click
        PA = ""

        楦頭規格表.MdiParent = Me
        楦頭規格表.Show()
        楦頭規格表.BringToFront()

    End Sub

    ''' <summary>
    ''' The import form is gated by CC(36) and the viewer below by CC(37).
    ''' </summary>
    Private Sub 楦頭圖片導入資料庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 楦頭圖片導入資料庫ToolStripMenuItem.Click
        PA = ""
        楦頭圖片導入資料庫.MdiParent = Me
        楦頭圖片導入資料庫.Show()
        楦頭圖片導入資料庫.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens as an MDI child.
    ''' </summary>
    Private Sub 楦頭圖片資料庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 楦頭圖片資料庫ToolStripMenuItem.Click
        PA = ""
        楦頭圖片資料庫.MdiParent = Me
        楦頭圖片資料庫.Show()
        楦頭圖片資料庫.BringToFront()

    End Sub


    ''' <summary>
    ''' Opens 供應商_一般物料, which is gated by CC(42).
    ''' </summary>
    Private Sub 一般物料供應商資料管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一般物料供應商資料管理ToolStripMenuItem.Click
        PA = ""

        供應商_一般物料.MdiParent = Me
        供應商_一般物料.Show()
        供應商_一般物料.BringToFront()

    End Sub

    ''' <summary>
    ''' The reconciliation sheet is gated by CC(43).
    ''' </summary>
    Private Sub 零用金支付對帳表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 零用金支付對帳表ToolStripMenuItem.Click
        PA = ""

        零用金支付_對帳表.MdiParent = Me
        零用金支付_對帳表.Show()
        零用金支付_對帳表.BringToFront()

    End Sub

    ''' <summary>
    ''' The request, approval and list forms for general material are gated by CC 44, 45 and 46
    ''' respectively.
    ''' </summary>
    Private Sub 一般物料請購單申請ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一般物料請購單申請ToolStripMenuItem.Click
        PA = ""

        一般物料請購單申請.MdiParent = Me
        一般物料請購單申請.Show()
        一般物料請購單申請.BringToFront()
    End Sub

    ''' <summary>
    ''' Approval opens as its own child form, independent of whether a request form is open.
    ''' </summary>
    Private Sub 一般物料請購單核准ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一般物料請購單核准ToolStripMenuItem.Click
        PA = ""

        一般物料請購單核准.MdiParent = Me
        一般物料請購單核准.Show()

        一般物料請購單核准.BringToFront()


    End Sub

    ''' <summary>
    ''' Opens as an MDI child.
    ''' </summary>
    Private Sub 一般物料請購單一覽表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一般物料請購單一覽表ToolStripMenuItem.Click

        PA = ""
        一般物料請購單一覽表.MdiParent = Me
        一般物料請購單一覽表.Show()
        一般物料請購單一覽表.BringToFront()

    End Sub

    ''' <summary>
    ''' Gated by CC(80).
    ''' </summary>
    Private Sub 人員考勤明細表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 人員考勤明細表ToolStripMenuItem.Click
        PA = ""

        人員考勤明細表.MdiParent = Me
        人員考勤明細表.Show()
        人員考勤明細表.BringToFront()
    End Sub

    ''' <summary>
    ''' No Enabled assignment exists for this item in Load, unlike the approval item below, which
    ''' uses CC(50).
    ''' </summary>
    Private Sub 請假申請ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 請假申請ToolStripMenuItem.Click
        PA = ""

        人事請假申請.MdiParent = Me
        人事請假申請.Show()
        人事請假申請.BringToFront()
    End Sub

    ''' <summary>
    ''' Gated by CC(48).
    ''' </summary>
    Private Sub 人員入職資料表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 人員入職資料表ToolStripMenuItem.Click
        PA = ""

        人員入職資料表.MdiParent = Me
        人員入職資料表.Show()
        人員入職資料表.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens 人事請假核准.
    ''' </summary>
    Private Sub 請假核准ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 請假核准ToolStripMenuItem.Click
        PA = ""

        人事請假核准.MdiParent = Me
        人事請假核准.Show()
        人事請假核准.BringToFront()


    End Sub

    ''' <summary>
    ''' Modal. The main window stays blocked until the ID-card configuration dialog closes.
    ''' </summary>
    Private Sub 人員ID卡系統配置設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 人員ID卡系統配置設定ToolStripMenuItem.Click
        PA = ""

        人員ID卡系統配置設定.ShowDialog()

    End Sub

    ''' <summary>
    ''' Gated by CC(51).
    ''' </summary>
    Private Sub 考勤打卡資料補登ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 考勤打卡資料補登ToolStripMenuItem.Click
        PA = ""

        考勤打卡資料補登.MdiParent = Me
        考勤打卡資料補登.Show()
        考勤打卡資料補登.BringToFront()

    End Sub

    ''' <summary>
    ''' Gated by CC(54). Its approval counterpart uses CC(55) and is opened from elsewhere.
    ''' </summary>
    Private Sub 樣品物料調料單申請ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品物料調料單申請ToolStripMenuItem.Click

        PA = ""
        樣品物料調料單申請.MdiParent = Me
        樣品物料調料單申請.Show()
        樣品物料調料單申請.BringToFront()

    End Sub



End Class
