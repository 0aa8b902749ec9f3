' Partial form code for choosing a range from 22 size checkboxes, starting the calculation for it,
' and switching the code-editing panels back off. The size checkboxes share the fields AA1 and AA2
' as two slots, where 0 means empty and each box writes its own code (18 through 22 in this part).
' Every click updates the slots and then calls 級放範圍選擇邏輯 so it can react to the current pair.
' 重新選擇_bt clears every box and AA1 through AA4. 級放計算_bt runs 級放計算 only when at least one box is
' ticked.
Partial Public Class 楦頭規格表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on Click, when Checked already shows the state the click produced, so the branches read
    ''' the new state. AA1 and AA2 hold at most two picked codes, and this box owns code 18.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(sender As Object, e As EventArgs) Handles 十三_ch.Click

        If 十三_ch.Checked = True Then
            ' A newly ticked box fills the first empty slot. If both slots are taken, the tick is
            ' undone, so a third box cannot join: with AA1 = 18 and AA2 = 20, ticking 十五_ch leaves
            ' it unchecked.
            If AA1 = 0 Then
                AA1 = 18
                十三_ch.Checked = True

            ElseIf AA2 = 0 Then
                AA2 = 18
                十三_ch.Checked = True

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十三_ch.Checked = False

            End If

        ElseIf 十三_ch.Checked = False Then
            ' On untick, the slot that holds this box's own code is freed. If neither slot holds
            ' it while both are full, the box is ticked again so the boxes stay in step with the
            ' slots.
            If AA1 = 18 Then
                AA1 = 0
                十三_ch.Checked = False


            ElseIf AA2 = 18 Then
                AA2 = 0
                十三_ch.Checked = False

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十三_ch.Checked = True


            End If

        End If
        級放範圍選擇邏輯()

    End Sub

    ''' <summary>
    ''' Same two-slot rule as 十三_ch, with code 19.
    ''' </summary>
    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs) Handles 十三點五_ch.Click
        If 十三點五_ch.Checked = True Then
            If AA1 = 0 Then
                AA1 = 19
                十三點五_ch.Checked = True

            ElseIf AA2 = 0 Then
                AA2 = 19
                十三點五_ch.Checked = True

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十三點五_ch.Checked = False

            End If

        ElseIf 十三點五_ch.Checked = False Then
            If AA1 = 19 Then
                AA1 = 0
                十三點五_ch.Checked = False


            ElseIf AA2 = 19 Then
                AA2 = 0
                十三點五_ch.Checked = False

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十三點五_ch.Checked = True


            End If

        End If
        級放範圍選擇邏輯()
    End Sub

    ''' <summary>
    ''' Same two-slot rule, with code 20.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(sender As Object, e As EventArgs) Handles 十四_ch.Click
        If 十四_ch.Checked = True Then
            If AA1 = 0 Then
                AA1 = 20
                十四_ch.Checked = True

            ElseIf AA2 = 0 Then
                AA2 = 20
                十四_ch.Checked = True

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十四_ch.Checked = False

            End If

        ElseIf 十四_ch.Checked = False Then
            If AA1 = 20 Then
                AA1 = 0
                十四_ch.Checked = False


            ElseIf AA2 = 20 Then
                AA2 = 0
                十四_ch.Checked = False

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十四_ch.Checked = True


            End If

        End If
        級放範圍選擇邏輯()
    End Sub

    ''' <summary>
    ''' Same two-slot rule, with code 21.
    ''' </summary>
    Private Sub CheckBox21_CheckedChanged(sender As Object, e As EventArgs) Handles 十四點五_ch.Click
        If 十四點五_ch.Checked = True Then
            If AA1 = 0 Then
                AA1 = 21
                十四點五_ch.Checked = True

            ElseIf AA2 = 0 Then
                AA2 = 21
                十四點五_ch.Checked = True

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十四點五_ch.Checked = False

            End If

        ElseIf 十四點五_ch.Checked = False Then
            If AA1 = 21 Then
                AA1 = 0
                十四點五_ch.Checked = False


            ElseIf AA2 = 21 Then
                AA2 = 0
                十四點五_ch.Checked = False

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十四點五_ch.Checked = True


            End If

        End If
        級放範圍選擇邏輯()
    End Sub

    ''' <summary>
    ''' Same two-slot rule, with code 22.
    ''' </summary>
    Private Sub CheckBox22_CheckedChanged(sender As Object, e As EventArgs) Handles 十五_ch.Click
        If 十五_ch.Checked = True Then
            If AA1 = 0 Then
                AA1 = 22
                十五_ch.Checked = True

            ElseIf AA2 = 0 Then
                AA2 = 22
                十五_ch.Checked = True

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十五_ch.Checked = False

            End If

        ElseIf 十五_ch.Checked = False Then
            If AA1 = 22 Then
                AA1 = 0
                十五_ch.Checked = False


            ElseIf AA2 = 22 Then
                AA2 = 0
                十五_ch.Checked = False

            ElseIf AA1 <> 0 And AA2 <> 0 Then
                十五_ch.Checked = True


            End If

        End If
        級放範圍選擇邏輯()
    End Sub

    ''' <summary>
    ''' Puts all 22 size boxes back to enabled and unticked, and disables itself until it is needed
    ''' again.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles 重新選擇_bt.Click
        重新選擇_bt.Enabled = False
        四點五_ch.Enabled = True
        五_ch.Enabled = True
        五點五_ch.Enabled = True
        六_ch.Enabled = True
        六點五_ch.Enabled = True
        七_ch.Enabled = True
        七點五_ch.Enabled = True
        八_ch.Enabled = True
        八點五_ch.Enabled = True
        九_ch.Enabled = True
        九點五_ch.Enabled = True
        十_ch.Enabled = True
        十點五_ch.Enabled = True
        十一_ch.Enabled = True
        十一點五_ch.Enabled = True
        十二_ch.Enabled = True
        十二點五_ch.Enabled = True
        十三_ch.Enabled = True
        十三點五_ch.Enabled = True
        十四_ch.Enabled = True
        十四點五_ch.Enabled = True
        十五_ch.Enabled = True
        四點五_ch.Checked = False
        五_ch.Checked = False
        五點五_ch.Checked = False
        六_ch.Checked = False
        六點五_ch.Checked = False
        七_ch.Checked = False
        七點五_ch.Checked = False
        八_ch.Checked = False
        八點五_ch.Checked = False
        九_ch.Checked = False
        九點五_ch.Checked = False
        十_ch.Checked = False
        十點五_ch.Checked = False
        十一_ch.Checked = False
        十一點五_ch.Checked = False
        十二_ch.Checked = False
        十二點五_ch.Checked = False
        十三_ch.Checked = False
        十三點五_ch.Checked = False
        十四_ch.Checked = False
        十四點五_ch.Checked = False
        十五_ch.Checked = False
        ' Setting Checked from code does not raise Click, so the handlers above never clear the
        ' slots here. They are zeroed directly instead, or stale codes would block the next picks.
        AA1 = 0
        AA2 = 0
        AA3 = 0
        AA4 = 0
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles 級放計算_bt.Click
        ' Stops only when all 22 boxes are unticked. A single ticked box is enough to reach 級放計算.
        If 四點五_ch.Checked = False And 六點五_ch.Checked = False And 八點五_ch.Checked = False And 十點五_ch.Checked = False And 十二點五_ch.Checked = False And 十四_ch.Checked = False And 五_ch.Checked = False And 七_ch.Checked = False And 九_ch.Checked = False And 十一_ch.Checked = False And 十三_ch.Checked = False And 十四點五_ch.Checked = False And 五點五_ch.Checked = False And 七點五_ch.Checked = False And 九點五_ch.Checked = False And 十一點五_ch.Checked = False And 十三點五_ch.Checked = False And 十五_ch.Checked = False And 六_ch.Checked = False And 八_ch.Checked = False And 十_ch.Checked = False And 十二_ch.Checked = False Then
            MsgBox("級放範圍沒有選擇")

        Else
            級放計算()

        End If

    End Sub

    ''' <summary>
    ''' The click point inside the group box becomes the box's new top-left corner in its parent, so
    ''' each press moves the box. The point is also kept in m_MousePosX and m_MousePosY.
    ''' </summary>
    Private Sub GroupBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles GroupBox1.MouseDown
        If GroupBox1.Visible = True Then
            m_MousePosX = e.X
            m_MousePosY = e.Y
            GroupBox1.Location = New Point(m_MousePosX, m_MousePosY)
        End If
    End Sub



    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles 關閉視窗_bt.Click
        GroupBox1.Visible = False
        ' Puts the box back at a fixed spot, so a move made by GroupBox1_MouseDown does not carry
        ' over to the next time it is shown.
        GroupBox1.Location = New Point(428, 498)
    End Sub



    Private Sub CheckBox23_CheckedChanged(sender As Object, e As EventArgs) Handles 手動輸入_cb.CheckedChanged
        ' Only the text box's Enabled state changes. Assigning Checked the value it already has
        ' does not raise CheckedChanged again.
        If 手動輸入_cb.Checked = False Then
            手動輸入_cb.Checked = False
            楦頭流水_tb.Enabled = False

        Else
            手動輸入_cb.Checked = True
            楦頭流水_tb.Enabled = True

        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 編碼取消_bt.Click
        ' Leaves editing mode: it hides both panels and locks their inputs, then unlocks the grid
        ' and the add, modify and delete buttons.
        GroupBox2.Visible = False
        男鞋_rb.Enabled = False
        女鞋_rb.Enabled = False
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        查詢_bt.Enabled = False
        查詢1_bt.Enabled = False
        重新讀取1_bt.Enabled = False
        儲存新增_bt.Enabled = False
        級放計算1_bt.Enabled = False
        重新讀取_bt.Enabled = False
        GroupBox1.Visible = False
        楦頭_dgv.Enabled = True
        新增楦頭規格表_bt.Enabled = True
        修改楦頭規格表_bt.Enabled = True
        刪除楦頭規格表_bt.Enabled = True
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 編號新增_bt.Click
        ' Closes the default 清單修改 instance before it is shown again as a dialog.
        My.Forms.清單修改.Close()
        全域變數.楦頭編碼修改 = True
        ' The global flag is True only while this dialog is open. ShowDialog blocks, so the flag
        ' is reset only after the user closes the dialog.
        My.Forms.清單修改.ShowDialog()
        ' Runs after the dialog closes, so the dropdown is reloaded with any codes the user just
        ' edited.
        ComboBox5下拉表單資料載入()
        全域變數.楦頭編碼修改 = False
    End Sub
End Class
