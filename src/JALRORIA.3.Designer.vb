Partial Class JALRORIA
    Inherits System.Windows.Forms.Form

    Friend WithEvents 樣品物料調料單申請ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 樣品物料調料單核準ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品物料調料單一覽表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents METOOBUSINESSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CAPACITYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFFICIALORDERSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PACKINGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRODUCTIONSCHEDULEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTHERSToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents METOOPREPRODUCTIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents COMMERCIALAZITIONREPORTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FITTINGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRODUCTIONSPECToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTHERSToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FACTORY資料管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DELIVERYADDRESS資料管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 模具開發控制表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 品保系統管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 試穿訂料授權書ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 鞋樣素描控制表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 形體總表MINIWALLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品單控制表SHOWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品單控制表SALESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表DEVELOPMENTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品INVOICEDEVELOPMENTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表SHOWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表SALESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 樣品INVOICESHOWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 樣品INVOICESALESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 人員行政物料領用記錄表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 樣品單控制表CONFIRMATIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表CONFIRMATIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品INVOICECONFIRMATIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 樣品單控制表FITTINGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
