Imports System.Reflection

''' <summary>主畫面: window menu, background picture by resolution and ComboBox3, orphan part rows cleared when 陳大文 logs in.</summary>
<TestFixture>
Public Class 主畫面測試
    ''' <summary>
    ''' Closes every MDI child, but closes the main form only when the logged-in name is not 系統管理員,
    ''' so a test that logged in with another account leaves no main form behind.
    ''' </summary>
    <TearDown>
    Public Sub 關閉子視窗()
        Dim 主畫面 = Global.JALRORIA.My.MyProject.Forms.JALRORIA
        For Each 子 In 主畫面.MdiChildren
            子.Close()
        Next
        If gUserName <> "系統管理員" Then 主畫面.Close()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Opens two children through the New Window menu; DoEvents lets queued window messages run
    ''' before MdiChildren is read.
    ''' </summary>
    Private Function 開兩個新視窗() As Form()
        Dim 主畫面 = 登入.管理員()
        主畫面.NewWindowToolStripMenuItem.PerformClick()
        主畫面.NewWindowToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return 主畫面.MdiChildren
    End Function

    <Test>
    Public Sub 新視窗開出編號遞增的子視窗()
        Dim 子 = 開兩個新視窗()
        Assert.AreEqual(2, 子.Length)
        ' Titles are expected as "視窗 " plus a number; after stripping and sorting, 視窗 4 and 視窗 3
        ' become 3 and 4, so the second must be the first plus one.
        Dim 號 = 子.Select(Function(f) CInt(f.Text.Replace("視窗 ", ""))).OrderBy(Function(n) n).ToArray
        Assert.AreEqual(號(0) + 1, 號(1))
    End Sub

    <Test>
    Public Sub 重疊顯示()
        Dim 子 = 開兩個新視窗()
        登入.管理員().CascadeToolStripMenuItem.PerformClick()
        Assert.AreNotEqual(子(0).Left, 子(1).Left)
        Assert.AreNotEqual(子(0).Top, 子(1).Top)
    End Sub

    <Test>
    Public Sub 垂直並排()
        Dim 子 = 開兩個新視窗()
        登入.管理員().TileVerticalToolStripMenuItem.PerformClick()
        Assert.AreEqual(子(0).Top, 子(1).Top)
        ' Vertical tiling puts the windows side by side: same Top, and the Left gap equals one
        ' width, e.g. Left 0 and 400 with Width 400.
        Assert.AreEqual(子(0).Width, Math.Abs(子(0).Left - 子(1).Left))
    End Sub

    <Test>
    Public Sub 水平並排()
        Dim 子 = 開兩個新視窗()
        登入.管理員().TileHorizontalToolStripMenuItem.PerformClick()
        Assert.AreEqual(子(0).Left, 子(1).Left)
        ' Horizontal tiling stacks them: same Left, and the Top gap equals one height.
        Assert.AreEqual(子(0).Height, Math.Abs(子(0).Top - 子(1).Top))
    End Sub

    <Test>
    Public Sub 全部關閉()
        開兩個新視窗()
        登入.管理員().CloseAllToolStripMenuItem.PerformClick()
        Assert.IsEmpty(登入.管理員().MdiChildren)
    End Sub

    <Test>
    Public Sub 結束關閉主畫面與登入畫面()
        Dim 主畫面 = 登入.管理員()
        Dim 登入畫面 = Global.JALRORIA.My.MyProject.Forms.LoginForm1
        主畫面.ExitToolStripMenuItem.PerformClick()
        Assert.IsFalse(主畫面.Visible)
        Assert.IsTrue(登入畫面.IsDisposed)
    End Sub

    <Test>
    Public Sub 背景圖依解析度於主畫面時選取()
        Dim 主畫面 = 登入.管理員()
        ' Sets the private screenWidth and screenHeight by reflection, clears the picture, then
        ' switches ComboBox3 away and back to 主畫面 so the selection runs again for the new size.
        Dim 設定 = Sub(寬 As Integer, 高 As Integer)
                     GetType(Global.JALRORIA.JALRORIA).GetField("screenWidth", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(主畫面, 寬)
                     GetType(Global.JALRORIA.JALRORIA).GetField("screenHeight", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(主畫面, 高)
                     主畫面.BackgroundImage = Nothing
                     主畫面.ComboBox3.Text = "系統運作流程邏輯01"
                     主畫面.ComboBox3.Text = "主畫面"
                 End Sub
        Try
            設定(1366, 768)
            ' 1366x768 gives a stretched picture, the other entry also gives one, and 1024x600
            ' gives none; Finally restores the real screen size.
            Assert.IsNotNull(主畫面.BackgroundImage)
            Assert.AreEqual(ImageLayout.Stretch, 主畫面.BackgroundImageLayout)
            主畫面.ComboBox3.Text = "系統運作流程邏輯01"
            Assert.IsNotNull(主畫面.BackgroundImage)
            設定(1024, 600)
            Assert.IsNull(主畫面.BackgroundImage)
        Finally
            設定(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
        End Try
    End Sub

    <Test>
    Public Sub 陳大文登入時刪除無樣品單的部件列()
        ' The account 陳大文 logs in with the unique SO; part row SO has no 樣品訂單清單 row while SO & "K"
        ' has one, so only 保留 should survive, and LIKE SO% reads both.
        Dim SO = 唯一("SO")
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號) VALUES (N'陳大文', @P1, N'pw', N'', N'', N'', N'')", SO)
        測試環境.執行("INSERT INTO 樣品訂單部件表 (SO, 版次, 流水號, 部件) VALUES (@P1, N'1', N'A1', N'孤立'), (@P2, N'1', N'B1', N'保留')", SO, SO & "K")
        測試環境.執行("INSERT INTO 樣品訂單清單 (SO, 版次, 流水號) VALUES (@P1, N'1', N'B1')", SO & "K")
        Global.JALRORIA.My.MyProject.Forms.JALRORIA.Close()
        Assert.IsTrue(登入.以帳號登入(SO, "pw").Visible)
        Dim 剩下 = 測試環境.查詢("SELECT 部件 FROM 樣品訂單部件表 WHERE SO LIKE @P1", SO & "%")
        Assert.AreEqual({"保留"}, 剩下.Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray)
    End Sub
End Class
