' Handles the add, modify and delete buttons for a set of lookup lists kept in a database, most of
' them driven by one textbox and three buttons. Add handlers reject an empty textbox, then run a
' lookup that leaves its result in the shared reader dr, and insert only when dr yields no row.
' Modify handlers prompt for the new value into the shared field PA before calling the update
' routine, and delete handlers act only after 確認刪除 returns True. After a write, the matching SET_
' routine runs, and 式共用1 ends every add and modify click whatever the outcome. The ledger list
' differs: its name comes from a prompt and its code is built from the last stored code.
Partial Class 系統編碼規則_1
    Inherits System.Windows.Forms.Form

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles 職稱清單管理新增_bt.Click
        ' An empty textbox stops the add before any database call is made.
        If 職稱清單管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_有無重複職稱()
            ' A row from the lookup counts as a duplicate, so the insert runs only when Read
            ' returns False.
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                ' The connection and reader are closed in this handler only on the duplicate path.
                conn.Close()
                dr.Close()
            Else
                SQL_新增METOO職稱清單()
                ' Runs only after the insert call, never on the duplicate or empty-input paths.
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles 職稱清單管理修改_bt.Click
        If 職稱清單管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' InputBox returns an empty string both for a cleared box and for Cancel, so the check
            ' below treats the two alike.
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改METOO職稱清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles 職稱清單管理刪除_bt.Click
        ' When the confirmation returns False the handler exits before any SQL call, and deletes
        ' never call 式共用1.
        If Not 確認刪除() Then Exit Sub
        ' Called through the SQL_資料庫系統管理 qualifier, unlike most other delete calls here.
        SQL_資料庫系統管理.SQL_刪除METOO職稱清單()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles 請假類別管理新增_bt.Click
        If 請假類別管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' Same duplicate test as the job title list: any row from this lookup blocks the
            ' insert.
            SQL_有無資料重複請假類別()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增METOO請假類別()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles 請假類別管理修改_bt.Click
        If 請假類別管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' The textbox must be non-empty before the prompt appears, so a modify needs both a
            ' selected value and a new one.
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改METOO請假類別()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles 請假類別管理刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        ' Runs only after a confirmed delete; nothing checks the textbox first.
        SQL_刪除METOO請假類別()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles 廠商類別管理新增_bt.Click
        If 廠商類別管理類別_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' The check here is on 廠商類別管理類別_tb, and the lookup below decides duplicate versus
            ' insert.
            SQL_有無重複廠商類別()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增廠商類別()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles 廠商類別管理修改_bt.Click
        If 廠商類別管理類別_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改廠商類別()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles 廠商類別管理刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除廠商類別()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles 模具開發用結構新增_bt.Click
        If 模具開發用結構_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' Any row returned here blocks the insert of a new entry.
            SQL_有無資料重複結構()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增模具開發用結構清單()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles 模具開發用結構修改_bt.Click
        If 模具開發用結構_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' An empty reply shows the no-content message and skips both the update and its
            ' follow-up routine.
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改模具開發用結構清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles 模具開發用結構刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除模具開發用結構清單()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles 模具開發用材質新增_bt.Click
        If 模具開發用材質_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' Same pattern: a row from the lookup means a duplicate and no insert.
            SQL_有無資料重複材質()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增模具開發用材質清單()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles 模具開發用材質修改_bt.Click
        If 模具開發用材質_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改模具開發用材質清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles 模具開發用材質刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除模具開發用材質清單()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub 帳本_新增_bt_Click(sender As Object, e As EventArgs) Handles 帳本_新增_bt.Click
        ' The reply to the prompt is used as the ledger name, and the duplicate lookup runs on it
        ' before anything is numbered.
        PA = InputBox("請輸入要新增的帳本名稱")
        ' Unlike the other add handlers, the input checked is the prompt reply in PA, not a
        ' textbox.
        If PA = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
        SQL_帳本查詢()
        ' A row from the ledger lookup is treated as a duplicate name, so no number is generated.
        If dr.Read Then
            MsgBox("資料重複，請從新輸入或檢查")
            conn.Close()
            dr.Close()
        Else
            ' The last stored row supplies the previous code; only its final three characters are
            ' used.
            SQL_帳本流水號最後一筆()
            If dr.Read Then
                ' Double.Parse throws if those three characters are not numeric, for example a
                ' code ending in letters.
                EDR = Double.Parse(Microsoft.VisualBasic.Right(dr("編號").ToString, 3))
            Else
                ' With no stored ledger the count starts at 0, so the first code becomes LN001.
                EDR = 0
            End If
            conn.Close()
            ' The next number is one past the last one, e.g. a stored LN007 gives 7, then 8.
            EDR += 1
            ' Pads to three digits: 8 gives LN008, 42 gives LN042, and 123 gets no padding and
            ' gives LN123.
            If EDR < 10 Then
                ESTR = "LN00" & CStr(EDR)
            ElseIf EDR > 9 And EDR < 100 Then
                ESTR = "LN0" & CStr(EDR)
            ElseIf EDR > 99 Then
                ESTR = "LN" & CStr(EDR)
            End If
            ' The generated code goes into PA1 while PA still holds the name, so the insert can
            ' use both shared fields.
            PA1 = ESTR
            SQL_帳本新增()
            SET_新增按鈕程式共用2()
        End If
        End If
        式共用1()
    End Sub

    Private Sub 帳本_修改_bt_Click(sender As Object, e As EventArgs) Handles 帳本_修改_bt.Click
        ' Both the code and the name textboxes must be filled; Or evaluates both sides.
        If 帳本編號_tb.Text = "" Or 帳本_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' The prompt text differs from the other lists, but the reply is handled the same way
            ' through PA.
            PA = InputBox("請輸入要修改的職別")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_帳本修改()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub 帳本_刪除_bt_Click(sender As Object, e As EventArgs) Handles 帳本_刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        ' No textbox check precedes the delete; the confirmation is the only gate.
        SQL_帳本刪除()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles 楦頭縮寫管理新增_bt.Click
        If 楦頭縮寫管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' A matching row from this lookup means the value already exists, so no insert is
            ' done.
            SQL_有無資料重複縮寫()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增楦頭縮寫管理()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles 楦頭縮寫管理修改_bt.Click
        If 楦頭縮寫管理_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改楦頭縮寫管理()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles 楦頭縮寫管理刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除楦頭縮寫管理()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles 客戶清單新增_bt.Click
        ' The customer textbox gates the duplicate lookup and the insert.
        If 客戶_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_有無資料重複客戶簡稱()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增客戶控制表()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles 客戶清單修改_bt.Click
        If 客戶_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' The new value comes from the prompt, not from the textbox, which only has to be
            ' non-empty.
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改客戶控制表()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles 客戶清單刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        SQL_刪除客戶控制表()
        SET_刪除按鈕程式共用1()
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles 品牌清單新增_bt.Click
        If 品牌清單_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' The brand list uses this lookup for its duplicate check before inserting.
            SQL_有無資料重複CUST()
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                SQL_新增MTTOOCUST清單()
                SET_新增按鈕程式共用2()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles 品牌清單修改_bt.Click
        If 品牌清單_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            PA = InputBox("請輸入要修改的內容")
            If PA = "" Then
                MsgBox("沒有輸入修改內容")
            Else
                SQL_修改MTTOOCUST清單()
                SET_修改按鈕程式共用1()
            End If
        End If
        式共用1()
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles 品牌清單刪除_bt.Click
        If Not 確認刪除() Then Exit Sub
        ' Like the job title delete, this call is made through the SQL_資料庫系統管理 qualifier.
        SQL_資料庫系統管理.SQL_刪除MTTOOCUST清單()
        SET_刪除按鈕程式共用1()
    End Sub
End Class
