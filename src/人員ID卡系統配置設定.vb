' Lists users from a permissions table in a grid and pairs an ID card number with a chosen user.
' Clicking a row copies its first two columns into the read-only name and account boxes, and the
' pair button sends the update through SQL_人事系統管理. The grid is reloaded after each attempt.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class 人員ID卡系統配置設定

    Dim ds1 As New DataSet
    Private Sub Set_人員清單()

        在職員工_dgv.DataSource = Nothing
        ' Clearing the shared DataSet before refilling stops each reload from adding rows on top
        ' of the last fill.
        ds1.Clear()

        在職員工_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        在職員工_dgv.ColumnHeadersHeight = 25
        在職員工_dgv.AllowUserToAddRows = False
        Call SQL_人事系統管理.SQL_使用者權限管理表()
        ' Fill reads through da right after the SQL_人事系統管理 call, and the grid then binds to the
        ' first table.
        da.Fill(ds1)
        在職員工_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        在職員工_dgv.Columns(0).Width = 150
        在職員工_dgv.Columns(1).Width = 150
        在職員工_dgv.Columns(2).Width = 150
        在職員工_dgv.Columns(3).Width = 150
        在職員工_dgv.Columns(4).Width = 150
        在職員工_dgv.Columns(1).Width = 150

    End Sub


    Private Sub 人員ID卡系統配置設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Set_人員清單()

        姓名_tb.Enabled = False
        帳號_tb.Enabled = False
        ID卡號_tb.Focus()

    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 在職員工_dgv.CellClick
        ' Header clicks report row index -1, which has no data cell to read.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        姓名_tb.Text = 在職員工_dgv.Item(0, e.RowIndex).Value.ToString
        帳號_tb.Text = 在職員工_dgv.Item(1, e.RowIndex).Value.ToString
        ID卡號_tb.Focus()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 卡片配對_bt.Click

        ' A blank name, account or card box blocks the update.
        If 姓名_tb.Text = "" Or 帳號_tb.Text = "" Or ID卡號_tb.Text = "" Then
            MsgBox("輸入資料有誤")
        Else

            Call SQL_人事系統管理.SQL_修改使用者權限管理表()

            MsgBox("卡片與系統帳號配對完成")
            ID卡號_tb.Text = ""

        End If

        ' Runs on both branches, so the list reloads even after rejected input.
        Set_人員清單()
        ID卡號_tb.Focus()

    End Sub

End Class
