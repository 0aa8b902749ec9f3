' Menu handlers on the main MDI window, each opening one sub-form through its Visual Basic default
' instance. Every handler first empties PA. It then either shows the form modally with ShowDialog,
' or docks it as an MDI child with MdiParent = Me, Show and BringToFront. The sample progress,
' sample control, invoice and label-printing handlers come in groups that differ only in the
' category string they store in a shared variable. Those handlers close the form after storing the
' value, so the next Show gets a fresh instance with the new category already set.
Partial Public Class JALRORIA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MDI-child pattern: MdiParent = Me keeps the form inside this window, Show returns at once
    ''' without blocking the menu, and BringToFront raises it above other children. Because the
    ''' default instance is reused until it is closed, a second click re-activates the same form
    ''' instead of opening a copy.
    ''' </summary>
    Private Sub 樣品物料調料單核準ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品物料調料單核準ToolStripMenuItem.Click
        PA = ""
        樣品物料調料單核準.MdiParent = Me
        樣品物料調料單核準.Show()
        樣品物料調料單核準.BringToFront()
    End Sub

    Private Sub 樣品物料調料單一覽表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品物料調料單一覽表ToolStripMenuItem.Click
        PA = ""
        樣品物料調料單一覽表.MdiParent = Me
        樣品物料調料單一覽表.Show()
        樣品物料調料單一覽表.BringToFront()
    End Sub

    ''' <summary>
    ''' No MdiParent is set here, so this form opens as a separate top-level window outside the MDI
    ''' client area, not docked like its neighbours.
    ''' </summary>
    Private Sub 預告訂單轉量產訂單ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 預告訂單轉量產訂單ToolStripMenuItem.Click
        PA = ""
        預告訂單轉量產訂單.Show()
        預告訂單轉量產訂單.BringToFront()
    End Sub

    Private Sub FACTORY資料管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FACTORY資料管理ToolStripMenuItem.Click
        PA = ""
        ' ShowDialog opens the form modally: the handler does not return, and the main window
        ' takes no input, until the dialog is closed. MdiParent is left unset because a modal form
        ' cannot be an MDI child.
        FACTORY_資料管理.ShowDialog()
    End Sub

    Private Sub DELIVERYADDRESS資料管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DELIVERYADDRESS資料管理ToolStripMenuItem.Click
        PA = ""
        ' Modal, like the FACTORY dialog above; execution stays on this call until the user closes
        ' the dialog.
        DELIVERY_ADDRESS__資料管理.ShowDialog()

    End Sub

    ''' <summary>
    ''' Not closed first, so when the form is already open it keeps whatever it currently shows and
    ''' is only brought forward.
    ''' </summary>
    Private Sub 量產訂單控制表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 量產訂單控制表ToolStripMenuItem.Click
        PA = ""
        量產訂單控制表.MdiParent = Me
        量產訂單控制表.Show()
        量產訂單控制表.BringToFront()
    End Sub

    Private Sub 模具開發控制表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 模具開發控制表ToolStripMenuItem.Click
        PA = ""
        模具開發控制表.MdiParent = Me
        模具開發控制表.Show()
        模具開發控制表.BringToFront()
    End Sub

    Private Sub 試穿訂料授權書ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 試穿訂料授權書ToolStripMenuItem1.Click
        PA = ""
        試穿_訂料授權書.MdiParent = Me
        試穿_訂料授權書.Show()
        試穿_訂料授權書.BringToFront()
    End Sub

    ''' <summary>
    ''' The sample control form's category goes in 樣品進度表分類3 and its remark in 樣品備註, both before
    ''' Close. Close ends any open instance, and the next reference to the default instance then
    ''' yields a new form. A copy already showing another category is therefore replaced rather than
    ''' merely raised, and the new one starts with both values in place.
    ''' </summary>
    Private Sub 樣品單控制表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品單控制表ToolStripMenuItem.Click
        PA = ""
        樣品進度表分類3 = "DEVELOPMENT"
        樣品備註 = ""
        樣品單控制表.Close()
        樣品單控制表.MdiParent = Me
        樣品單控制表.Show()
        樣品單控制表.BringToFront()
    End Sub

    Private Sub 樣品單控制表SHOWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品單控制表SHOWToolStripMenuItem.Click
        PA = ""
        樣品進度表分類3 = "SHOW"
        樣品備註 = ""
        樣品單控制表.Close()
        樣品單控制表.MdiParent = Me
        樣品單控制表.Show()
        樣品單控制表.BringToFront()
    End Sub

    Private Sub 樣品單控制表SALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品單控制表SALESToolStripMenuItem.Click
        PA = ""
        樣品進度表分類3 = "SALES"
        樣品備註 = ""
        樣品單控制表.Close()
        樣品單控制表.MdiParent = Me
        樣品單控制表.Show()
        樣品單控制表.BringToFront()
    End Sub

    ''' <summary>
    ''' CONFIRMATION and FITTING store a fixed remark text, while DEVELOPMENT, SHOW and SALES clear
    ''' it. This way the remark left by an earlier click never carries over into another category.
    ''' </summary>
    Private Sub 樣品單控制表CONFIRMATIONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品單控制表CONFIRMATIONToolStripMenuItem.Click
        PA = ""
        樣品進度表分類3 = "CONFIRMATION"
        樣品備註 = "AUDREY  6M (STYLE NAME： 型体更改）LEATHER UPPER BALANCE MANMADE MATERIAL MADE IN CHINA "
        樣品單控制表.Close()
        樣品單控制表.MdiParent = Me
        樣品單控制表.Show()
        樣品單控制表.BringToFront()
    End Sub

    Private Sub 樣品單控制表FITTINGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品單控制表FITTINGToolStripMenuItem.Click
        PA = ""
        樣品進度表分類3 = "FITTING"
        樣品備註 = "AUDREY  6M (STYLE NAME： 型体更改）LEATHER UPPER BALANCE MANMADE MATERIAL MADE IN CHINA "
        樣品單控制表.Close()
        樣品單控制表.MdiParent = Me
        樣品單控制表.Show()
        樣品單控制表.BringToFront()
    End Sub

    ''' <summary>
    ''' Plain MDI-child opening with no category variable; reopening only re-activates the existing
    ''' instance.
    ''' </summary>
    Private Sub 鞋樣素描控制表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 鞋樣素描控制表ToolStripMenuItem.Click
        PA = ""
        鞋樣素描控制表.MdiParent = Me
        鞋樣素描控制表.Show()
        鞋樣素描控制表.BringToFront()
    End Sub

    Private Sub 形體總表MINIWALLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 形體總表MINIWALLToolStripMenuItem.Click
        PA = ""
        形體總表MINI_WALL.MdiParent = Me
        形體總表MINI_WALL.Show()
        形體總表MINI_WALL.BringToFront()
    End Sub

    Private Sub 人員行政物料領用記錄表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 人員行政物料領用記錄表ToolStripMenuItem.Click
        PA = ""
        人員行政物料領用記錄表.MdiParent = Me
        人員行政物料領用記錄表.Show()
        人員行政物料領用記錄表.BringToFront()
    End Sub


    Private Sub METOO專用PAGE導入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles METOO專用PAGE導入ToolStripMenuItem.Click
        PA = ""
        METOO專用PAGE導入.MdiParent = Me
        METOO專用PAGE導入.Show()
        METOO專用PAGE導入.BringToFront()
    End Sub

    ''' <summary>
    ''' Same MDI-child steps as the import item above, with nothing set before opening apart from
    ''' PA.
    ''' </summary>
    Private Sub 樣品進度表FORMETOOPAG導入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表FORMETOOPAG導入ToolStripMenuItem.Click
        PA = ""
        樣品進度表FOR_ZENBEVIK_PAG導入.MdiParent = Me
        樣品進度表FOR_ZENBEVIK_PAG導入.Show()
        樣品進度表FOR_ZENBEVIK_PAG導入.BringToFront()
    End Sub

    ''' <summary>
    ''' Modal dialog; unlike the sample control handlers, no category or remark is set before it
    ''' opens.
    ''' </summary>
    Private Sub 樣品單資料庫除錯1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品單資料庫除錯1ToolStripMenuItem.Click
        PA = ""
        樣品單資料庫除錯_1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The progress form keeps its category in 樣品進度表分類1. This handler and the four after it differ
    ''' only in that string, and close-then-show gives the form a new instance for each choice.
    ''' </summary>
    Private Sub 樣品進度表DEVELOPMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表DEVELOPMENTToolStripMenuItem.Click
        PA = ""
        樣品進度表分類1 = "DEVELOPMENT"
        樣品進度表.Close()
        樣品進度表.MdiParent = Me
        樣品進度表.Show()
        樣品進度表.BringToFront()
    End Sub

    Private Sub 樣品進度表SHOWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表SHOWToolStripMenuItem.Click
        PA = ""
        樣品進度表分類1 = "SHOW"
        樣品進度表.Close()
        樣品進度表.MdiParent = Me
        樣品進度表.Show()
        樣品進度表.BringToFront()
    End Sub

    Private Sub 樣品進度表SALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表SALESToolStripMenuItem.Click
        PA = ""
        樣品進度表分類1 = "SALES"
        樣品進度表.Close()
        樣品進度表.MdiParent = Me
        樣品進度表.Show()
        樣品進度表.BringToFront()
    End Sub

    Private Sub 樣品進度表CONFIRMATIONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表CONFIRMATIONToolStripMenuItem.Click
        PA = ""
        樣品進度表分類1 = "CONFIRMATION"
        樣品進度表.Close()
        樣品進度表.MdiParent = Me
        樣品進度表.Show()
        樣品進度表.BringToFront()
    End Sub

    ''' <summary>
    ''' The menu item is named TITTING, but the value stored is FITTING, the same category string
    ''' the control-table FITTING handler uses.
    ''' </summary>
    Private Sub 樣品進度表TITTINGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表TITTINGToolStripMenuItem.Click
        PA = ""
        樣品進度表分類1 = "FITTING"
        樣品進度表.Close()
        樣品進度表.MdiParent = Me
        樣品進度表.Show()
        樣品進度表.BringToFront()
    End Sub

    ''' <summary>
    ''' The English-version progress form uses its own variable, 樣品進度表分類2, so a category chosen here
    ''' leaves the one held for 樣品進度表 unchanged. Only four categories are offered in this group.
    ''' </summary>
    Private Sub 樣品進度表英文版DEVELOPMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表英文版DEVELOPMENTToolStripMenuItem.Click
        PA = ""
        樣品進度表分類2 = "DEVELOPMENT"
        樣品進度表_英文版_.Close()
        樣品進度表_英文版_.MdiParent = Me
        樣品進度表_英文版_.Show()
        樣品進度表_英文版_.BringToFront()
    End Sub

    Private Sub 樣品進度表英文版SHOWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表英文版SHOWToolStripMenuItem.Click
        PA = ""
        樣品進度表分類2 = "SHOW"
        樣品進度表_英文版_.Close()
        樣品進度表_英文版_.MdiParent = Me
        樣品進度表_英文版_.Show()
        樣品進度表_英文版_.BringToFront()
    End Sub

    Private Sub 樣品進度表英文版SALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表英文版SALESToolStripMenuItem.Click
        PA = ""
        樣品進度表分類2 = "SALES"
        樣品進度表_英文版_.Close()
        樣品進度表_英文版_.MdiParent = Me
        樣品進度表_英文版_.Show()
        樣品進度表_英文版_.BringToFront()
    End Sub

    Private Sub 樣品進度表英文版CONFIRMATIONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品進度表英文版CONFIRMATIONToolStripMenuItem.Click
        PA = ""
        樣品進度表分類2 = "CONFIRMATION"
        樣品進度表_英文版_.Close()
        樣品進度表_英文版_.MdiParent = Me
        樣品進度表_英文版_.Show()
        樣品進度表_英文版_.BringToFront()
    End Sub

    ''' <summary>
    ''' Simple MDI-child opening; the order MdiParent, Show, BringToFront is the same as elsewhere,
    ''' since the parent must be assigned before the form is first shown to appear docked.
    ''' </summary>
    Private Sub 量產CXL訂單紀錄表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 量產CXL訂單紀錄表ToolStripMenuItem.Click
        PA = ""
        CXL訂單紀錄表.MdiParent = Me
        CXL訂單紀錄表.Show()
        CXL訂單紀錄表.BringToFront()
    End Sub

    Private Sub 驗貨報告圖片導入資料庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 驗貨報告圖片導入資料庫ToolStripMenuItem.Click
        PA = ""
        驗貨報告圖片導入資料庫.MdiParent = Me
        驗貨報告圖片導入資料庫.Show()
        驗貨報告圖片導入資料庫.BringToFront()
    End Sub

    Private Sub 驗貨報告資料庫ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 驗貨報告資料庫ToolStripMenuItem.Click
        PA = ""
        驗貨報告資料庫.MdiParent = Me
        驗貨報告資料庫.Show()
        驗貨報告資料庫.BringToFront()
    End Sub

    Private Sub 量產進度表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 量產進度表ToolStripMenuItem.Click
        PA = ""
        量產生產進度表.MdiParent = Me
        量產生產進度表.Show()
        量產生產進度表.BringToFront()
    End Sub

    ''' <summary>
    ''' The invoice form stores its category in 樣品進度表分類4 and is closed first like the progress
    ''' forms. Each of the four handlers in this group therefore opens a new instance with its own
    ''' category.
    ''' </summary>
    Private Sub 樣品INVOICEDEVELOPMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品INVOICEDEVELOPMENTToolStripMenuItem.Click
        PA = ""
        樣品進度表分類4 = "DEVELOPMENT"
        樣品INVOICE.Close()
        樣品INVOICE.MdiParent = Me
        樣品INVOICE.Show()
        樣品INVOICE.BringToFront()
    End Sub

    Private Sub 樣品INVOICESHOWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品INVOICESHOWToolStripMenuItem.Click
        PA = ""
        樣品進度表分類4 = "SHOW"
        樣品INVOICE.Close()
        樣品INVOICE.MdiParent = Me
        樣品INVOICE.Show()
        樣品INVOICE.BringToFront()
    End Sub

    Private Sub 樣品INVOICESALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品INVOICESALESToolStripMenuItem.Click
        PA = ""
        樣品進度表分類4 = "SALES"
        樣品INVOICE.Close()
        樣品INVOICE.MdiParent = Me
        樣品INVOICE.Show()
        樣品INVOICE.BringToFront()
    End Sub

    Private Sub 樣品INVOICECONFIRMATIONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品INVOICECONFIRMATIONToolStripMenuItem.Click
        PA = ""
        樣品進度表分類4 = "CONFIRMATION"
        樣品INVOICE.Close()
        樣品INVOICE.MdiParent = Me
        樣品INVOICE.Show()
        樣品INVOICE.BringToFront()
    End Sub

    ''' <summary>
    ''' Label batch printing uses 樣品進度表分類5. Variables 1 to 5 are separate, so setting one group's
    ''' category never alters the value another form family last received.
    ''' </summary>
    Private Sub 樣品標籤批量列印DEVELOPMENTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品標籤批量列印DEVELOPMENTToolStripMenuItem.Click
        PA = ""
        樣品進度表分類5 = "DEVELOPMENT"
        樣品標籤批量列印.Close()
        樣品標籤批量列印.MdiParent = Me
        樣品標籤批量列印.Show()
        樣品標籤批量列印.BringToFront()
    End Sub

    Private Sub 樣品標籤批量列印SHOWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品標籤批量列印SHOWToolStripMenuItem.Click
        PA = ""
        樣品進度表分類5 = "SHOW"
        樣品標籤批量列印.Close()
        樣品標籤批量列印.MdiParent = Me
        樣品標籤批量列印.Show()
        樣品標籤批量列印.BringToFront()
    End Sub

    Private Sub 樣品標籤批量列印SALESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品標籤批量列印SALESToolStripMenuItem.Click
        PA = ""
        樣品進度表分類5 = "SALES"
        樣品標籤批量列印.Close()
        樣品標籤批量列印.MdiParent = Me
        樣品標籤批量列印.Show()
        樣品標籤批量列印.BringToFront()
    End Sub

    Private Sub 樣品標籤批量列印CONFIRMATIONToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 樣品標籤批量列印CONFIRMATIONToolStripMenuItem.Click
        PA = ""
        樣品進度表分類5 = "CONFIRMATION"
        樣品標籤批量列印.Close()
        樣品標籤批量列印.MdiParent = Me
        樣品標籤批量列印.Show()
        樣品標籤批量列印.BringToFront()
    End Sub

    Private Sub 量產出貨明細表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 量產出貨明細表ToolStripMenuItem.Click
        PA = ""
        量產出貨明細表.MdiParent = Me
        量產出貨明細表.Show()
        量產出貨明細表.BringToFront()
    End Sub

    ''' <summary>
    ''' Modal, so this handler waits until the structure dialog is closed before returning.
    ''' </summary>
    Private Sub 底台中皮結構ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 底台中皮結構ToolStripMenuItem.Click
        PA = ""
        中皮結構_中底作法.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens 製鞋技術資料庫狀態 as a non-modal MDI child, whereas the sample database item above uses a
    ''' modal dialog.
    ''' </summary>
    Private Sub 製鞋技術資料庫除錯1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 製鞋技術資料庫除錯1ToolStripMenuItem.Click
        PA = ""
        製鞋技術資料庫狀態.MdiParent = Me
        製鞋技術資料庫狀態.Show()
        製鞋技術資料庫狀態.BringToFront()
    End Sub

    ''' <summary>
    ''' Order entry opens without closing any existing instance, so partly entered data in an open
    ''' copy stays on screen when the item is clicked again.
    ''' </summary>
    Private Sub 量產訂單輸入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 量產訂單輸入ToolStripMenuItem.Click
        PA = ""
        量產訂單輸入.MdiParent = Me
        量產訂單輸入.Show()
        量產訂單輸入.BringToFront()
    End Sub

    Private Sub 訂單價格利潤明細表ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 訂單價格利潤明細表ToolStripMenuItem.Click
        PA = ""
        訂單價格利潤明細表.MdiParent = Me
        訂單價格利潤明細表.Show()
        訂單價格利潤明細表.BringToFront()
    End Sub

    ''' <summary>
    ''' Modal like the other management dialogs. Nothing follows the call, so the handler simply
    ''' ends when the dialog closes.
    ''' </summary>
    Private Sub 成本資料庫管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 成本資料庫管理ToolStripMenuItem.Click
        PA = ""
        成本資料庫管理.ShowDialog()
    End Sub

End Class
