''' <summary>樣品進度表英文版 (SALES): pick season and customer to list versions and the English progress table (each SO's latest version), with parts A, B, C, D, F filling UPPER, LINING, BUCKLE, SOCK LINING, OTHER.</summary>
<TestFixture>
Public Class 樣品進度表_英文版_測試
    <TearDown>
    Public Sub 關閉()
        Dim 畫面 = Global.JALRORIA.My.MyProject.Forms.樣品進度表_英文版_
        畫面.關閉_bt.PerformClick()
        樣品測試.關閉(畫面)
    End Sub

    <Test>
    Public Sub 選季節客戶列出最新版次並填入部件()
        Dim 季節 = 唯一("S"), 客戶 = 唯一("C"), SO = 唯一("SO")
        樣品測試.部件(SO, "V01", 樣品測試.樣品單(SO, "V01", 季節, 客戶, "SALES", "EN1"), "A.1", "OLD")
        Dim 流水號 = 樣品測試.樣品單(SO, "V02", 季節, 客戶, "SALES", "EN1")
        樣品測試.部件(SO, "V02", 流水號, "A.1", "LEATHER", "BLACK", "SUP")
        樣品測試.部件(SO, "V02", 流水號, "A.2", "MESH")
        樣品測試.部件(SO, "V02", 流水號, "B.1", "PIGSKIN")
        樣品測試.部件(SO, "V02", 流水號, "C.1", "", "GOLD")
        樣品測試.部件(SO, "V02", 流水號, "D.1", "EVA")
        樣品測試.部件(SO, "V02", 流水號, "F.1", "LACE", "", "Y")
        登入.管理員().樣品進度表英文版SALESToolStripMenuItem.PerformClick()
        Dim 畫面 = Global.JALRORIA.My.MyProject.Forms.樣品進度表_英文版_
        點選列(畫面.季節客戶_dgv, "客戶", 客戶)

        Assert.That(欄值(畫面.版本_dgv, "版次"), [Is].EqualTo({"V02", "V01"}))
        Assert.That(欄值(畫面.進度表_dgv, "版次"), [Is].EqualTo({"V02"}))
        Dim 列 = 畫面.進度表_dgv.Rows(0)
        Assert.That(列.Cells("UPPER").Value, [Is].EqualTo("1、A.1 - LEATHER-BLACK-SUP " & vbCrLf & " 2、A.2 - MESH"))
        Assert.That(列.Cells("LINING").Value, [Is].EqualTo("1、B.1 - PIGSKIN"))
        Assert.That(列.Cells("BUCKLE").Value, [Is].EqualTo("1、C.1 - GOLD"))
        Assert.That(列.Cells("SOCK LINING").Value, [Is].EqualTo("1、D.1 - EVA"))
        Assert.That(列.Cells("OTHER").Value, [Is].EqualTo("1、F.1 - LACE-Y"))
    End Sub
End Class
