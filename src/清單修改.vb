''' <summary>
''' Edits one single-column lookup list in the database: the grid shows the list, and the buttons
''' add, rename or delete an entry. The table and column come from a set of Boolean flags held
''' outside this form. Every method walks the same ElseIf chain, so the first True flag decides, and
''' the four chains must map each flag to the same table and column. Clicking a row copies its value
''' into both text boxes: TextBox1 holds the value being typed and TextBox2 keeps the original for a
''' rename. Each button builds SQL1, runs it on conn, and then reloads the grid through Set_資料清單 and
''' Set_grid.
''' </summary>
Public Class 清單修改
    ''' <summary>
    ''' First half of a reload. It detaches the grid before emptying ds, so the grid is not bound to
    ''' rows being cleared, and it opens the connection that the second half later closes.
    ''' </summary>
    Private Sub Set_DGV1載入前設定()
        DataGridView1.DataSource = Nothing
        ' ds is reused on every reload, so its old rows are cleared here; otherwise each Fill
        ' would add the whole list again under the previous rows.
        ds.Clear()
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        DataGridView1.ColumnHeadersHeight = 25
        DataGridView1.AllowUserToAddRows = False
        ConnOpen()
    End Sub

    ''' <summary>
    ''' Second half of a reload. It must run after SQL1 has been assigned, because CmdSet_For_DGV is
    ''' called only here, just before the fill. The grid is rebound to the first table of ds and the
    ''' connection is closed.
    ''' </summary>
    Private Sub Set_DGV1載入後設定()
        CmdSet_For_DGV()
        da.Fill(ds)
        DataGridView1.DataSource = ds.Tables(0)
        conn.Close()
    End Sub
    ''' <summary>
    ''' Chooses the SELECT for the active list and reloads the grid. If no flag is True, SQL1 keeps
    ''' whatever text it last held and that query is run instead.
    ''' </summary>
    Private Sub Set_資料清單()
        Set_DGV1載入前設定()
        If 部門清單修改 = True Then
            SQL1 = "SELECT 部門 FROM METOO部門清單 ORDER BY 部門"
        ElseIf 職稱清單修改 = True Then
            SQL1 = "SELECT 職稱 FROM METOO職稱清單 ORDER BY 職稱"
        ElseIf 客戶清單修改 = True Then
            SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"
        ElseIf 工廠清單修改 = True Then
            SQL1 = "SELECT 工廠 FROM 工廠控制表 ORDER BY 工廠"
        ElseIf 顏色清單修改 = True Then
            SQL1 = "SELECT 顏色 FROM 顏色清單 ORDER BY 顏色"
        ElseIf 港口清單修改 = True Then
            SQL1 = "SELECT FOB FROM 港口清單 ORDER BY FOB"
        ElseIf 季節清單修改 = True Then
            SQL1 = "SELECT SEASON FROM 季節清單 ORDER BY SEASON"
        ElseIf 供應商清單修改 = True Then
            SQL1 = "SELECT 廠商 FROM 供應商清單 ORDER BY 廠商"
        ElseIf 國家清單修改 = True Then
            SQL1 = "SELECT 國家 FROM 國家清單 ORDER BY 國家"
        ElseIf PURPOSE清單修改 = True Then
            SQL1 = "SELECT  狀態 FROM PURPOSE清單 ORDER BY 狀態"
        ElseIf 部件清單修改 = True Then
            SQL1 = "SELECT 部件 FROM 部件清單 ORDER BY 部件"
        ElseIf 交貨條件修改 = True Then
            SQL1 = "SELECT DELIVERYTERMS FROM DELIVERYTERMS ORDER BY DELIVERYTERMS"
        ElseIf 到港清單修改 = True Then
            SQL1 = "SELECT TOPORT FROM TOPORT ORDER BY TOPORT"
        ElseIf 交貨管道修改 = True Then
            SQL1 = "SELECT MODEOFDELIVERY FROM MODEOFDELIVERY ORDER BY MODEOFDELIVERY"
        ElseIf 模具用結構 = True Then
            SQL1 = "SELECT  結構 FROM 模具開發用結構清單"
        ElseIf 模具用材質 = True Then
            SQL1 = "SELECT  材質 FROM 模具開發用材質清單"
        ElseIf 行政物料 = True Then
            SQL1 = "SELECT 行政物料 FROM 人員行政物料表"
        ElseIf 訂單顏色修改 = True Then
            SQL1 = "SELECT 顏色 FROM 訂單顏色清單 ORDER BY 顏色"
        ElseIf 楦頭編碼修改 = True Then
            SQL1 = "SELECT 縮寫 FROM 楦頭縮寫管理 ORDER BY 縮寫"
        ElseIf 廠商類別修改 = True Then
            SQL1 = "SELECT 廠商類別 FROM 廠商類別 ORDER BY 廠商類別"
        End If
        Set_DGV1載入後設定()
    End Sub
    ''' <summary>
    ''' Every query selects one column, so only column 0 is sized. Call this after a reload, because
    ''' the column exists only once DataSource is set.
    ''' </summary>
    Private Sub Set_grid()
        DataGridView1.Columns(0).Width = 375
    End Sub


    ''' <summary>
    ''' Shared by every reload. ReadOnly fixes the reference only; its tables and rows are still
    ''' cleared and refilled.
    ''' </summary>
    Private ReadOnly ds As New DataSet
    Private Sub 清單修改_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormBorderStyle = FormBorderStyle.SizableToolWindow

        ' Set_grid needs the column that Set_資料清單 creates, so this order matters.
        Set_資料清單()
        Set_grid()
    End Sub


    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A RowIndex of -1 is a column-header click, which has no value to copy.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            ' Both boxes get the same value. TextBox1 can then be edited while TextBox2 keeps the
            ' original, which the rename uses in its WHERE clause and the delete ignores.
            TextBox1.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString()
            TextBox2.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString()
        End If
    End Sub

    ''' <summary>
    ''' Adds TextBox1 as a new entry after a duplicate check. The list is reloaded afterwards in
    ''' every case, even after an empty-input or duplicate message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            ' The quote is doubled for the SQL literal, and the LIKE wildcards are then bracketed.
            ' [ is escaped before % and _ so that the brackets added for those are not escaped
            ' again. Example: A_B's becomes A[_]B''s.
            Dim 輸入值 As String = TextBox1.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("_", "[_]")
            ConnOpen()
            If 部門清單修改 = True Then
                ' LIKE with no added wildcards compares against the whole value. A [, % or _ typed
                ' in the entry is bracketed above, so it matches only itself here.
                SQL1 = "SELECT 部門 FROM METOO部門清單 WHERE 部門 LIKE N'" & 輸入值 & "'"
            ElseIf 職稱清單修改 = True Then
                SQL1 = "SELECT 職稱 FROM METOO職稱清單 WHERE 職稱 LIKE N'" & 輸入值 & "'"
            ElseIf 客戶清單修改 = True Then
                SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 WHERE 客戶簡稱 LIKE N'" & 輸入值 & "'"
            ElseIf 工廠清單修改 = True Then
                SQL1 = "SELECT 工廠 FROM 工廠控制表 WHERE 工廠 LIKE N'" & 輸入值 & "'"
            ElseIf 顏色清單修改 = True Then
                SQL1 = "SELECT 顏色 FROM 顏色清單 WHERE 顏色 LIKE N'" & 輸入值 & "'"
            ElseIf 港口清單修改 = True Then
                SQL1 = "SELECT FOB FROM 港口清單 WHERE FOB LIKE N'" & 輸入值 & "'"
            ElseIf 季節清單修改 = True Then
                SQL1 = "SELECT SEASON FROM 季節清單 WHERE SEASON LIKE N'" & 輸入值 & "'"
            ElseIf 供應商清單修改 = True Then
                SQL1 = "SELECT 廠商 FROM 供應商清單 WHERE 廠商 LIKE N'" & 輸入值 & "'"
            ElseIf 國家清單修改 = True Then
                SQL1 = "SELECT 國家 FROM 國家清單 WHERE 國家 LIKE N'" & 輸入值 & "'"
            ElseIf PURPOSE清單修改 = True Then
                SQL1 = "SELECT 狀態 FROM PURPOSE清單 WHERE 狀態 LIKE N'" & 輸入值 & "'"
            ElseIf 部件清單修改 = True Then
                SQL1 = "SELECT 部件 FROM 部件清單 WHERE 部件 LIKE N'" & 輸入值 & "'"
            ElseIf 交貨條件修改 = True Then
                SQL1 = "SELECT DELIVERYTERMS FROM DELIVERYTERMS WHERE DELIVERYTERMS LIKE N'" & 輸入值 & "'"
            ElseIf 到港清單修改 = True Then
                SQL1 = "SELECT TOPORT FROM TOPORT WHERE TOPORT LIKE N'" & 輸入值 & "'"
            ElseIf 交貨管道修改 = True Then
                SQL1 = "SELECT MODEOFDELIVERY FROM MODEOFDELIVERY WHERE MODEOFDELIVERY LIKE N'" & 輸入值 & "'"
            ElseIf 模具用結構 = True Then
                SQL1 = "SELECT 結構 FROM 模具開發用結構清單 WHERE 結構 LIKE N'" & 輸入值 & "'"
            ElseIf 模具用材質 = True Then
                SQL1 = "SELECT 材質 FROM 模具開發用材質清單 WHERE 材質 LIKE N'" & 輸入值 & "'"
            ElseIf 行政物料 = True Then
                SQL1 = "SELECT 行政物料 FROM 人員行政物料表 WHERE 行政物料 LIKE N'" & 輸入值 & "'"
            ElseIf 訂單顏色修改 = True Then
                SQL1 = "SELECT 顏色 FROM 訂單顏色清單 WHERE 顏色 LIKE N'" & 輸入值 & "'"
            ElseIf 楦頭編碼修改 = True Then
                SQL1 = "SELECT 縮寫 FROM 楦頭縮寫管理 WHERE 縮寫 LIKE N'" & 輸入值 & "'"
            ElseIf 廠商類別修改 = True Then
                SQL1 = "SELECT 廠商類別 FROM 廠商類別 WHERE 廠商類別 LIKE N'" & 輸入值 & "'"
            End If
            CmdSet_For_dr()
            ' The duplicate query uses LIKE with no wildcards left, so a successful read means an
            ' equal value is already in the list and nothing is inserted.
            If dr.Read() Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
                dr.Close()
            Else
                ' The connection and dr from the check are closed, and the connection is reopened
                ' before the INSERT runs.
                conn.Close()
                dr.Close()
                ConnOpen()
                輸入值 = TextBox1.Text.Replace("'", "''")
                If 部門清單修改 = True Then
                    SQL1 = "INSERT INTO METOO部門清單 (部門) VALUES (N'" & 輸入值 & "')"
                ElseIf 職稱清單修改 = True Then
                    SQL1 = "INSERT INTO METOO職稱清單 (職稱) VALUES (N'" & 輸入值 & "')"
                ElseIf 客戶清單修改 = True Then
                    SQL1 = "INSERT INTO 客戶控制表 (客戶簡稱) VALUES (N'" & 輸入值 & "')"
                ElseIf 工廠清單修改 = True Then
                    SQL1 = "INSERT INTO 工廠控制表 (工廠) VALUES (N'" & 輸入值 & "')"
                ElseIf 顏色清單修改 = True Then
                    SQL1 = "INSERT INTO 顏色清單 (顏色) VALUES (N'" & 輸入值 & "')"
                ElseIf 港口清單修改 = True Then
                    SQL1 = "INSERT INTO 港口清單 (FOB) VALUES (N'" & 輸入值 & "')"
                ElseIf 季節清單修改 = True Then
                    SQL1 = "INSERT INTO 季節清單 (SEASON) VALUES (N'" & 輸入值 & "')"
                ElseIf 供應商清單修改 = True Then
                    SQL1 = "INSERT INTO 供應商清單 (廠商) VALUES (N'" & 輸入值 & "')"
                ElseIf 國家清單修改 = True Then
                    SQL1 = "INSERT INTO 國家清單 (國家) VALUES (N'" & 輸入值 & "')"
                ElseIf PURPOSE清單修改 = True Then
                    SQL1 = "INSERT INTO PURPOSE清單 (狀態) VALUES (N'" & 輸入值 & "')"
                ElseIf 部件清單修改 = True Then
                    SQL1 = "INSERT INTO 部件清單 (部件) VALUES (N'" & 輸入值 & "')"
                ElseIf 交貨條件修改 = True Then
                    SQL1 = "INSERT INTO DELIVERYTERMS (DELIVERYTERMS) VALUES (N'" & 輸入值 & "')"
                ElseIf 到港清單修改 = True Then
                    SQL1 = "INSERT INTO TOPORT (TOPORT) VALUES (N'" & 輸入值 & "')"
                ElseIf 交貨管道修改 = True Then
                    SQL1 = "INSERT INTO MODEOFDELIVERY (MODEOFDELIVERY) VALUES (N'" & 輸入值 & "')"
                ElseIf 模具用結構 = True Then
                    SQL1 = "INSERT INTO 模具開發用結構清單 (結構) VALUES (N'" & 輸入值 & "')"
                ElseIf 模具用材質 = True Then
                    SQL1 = "INSERT INTO 模具開發用材質清單 (材質) VALUES (N'" & 輸入值 & "')"
                ElseIf 行政物料 = True Then
                    SQL1 = "INSERT INTO 人員行政物料表 (行政物料) VALUES (N'" & 輸入值 & "')"
                ElseIf 訂單顏色修改 = True Then
                    SQL1 = "INSERT INTO 訂單顏色清單 (顏色) VALUES (N'" & 輸入值 & "')"
                ElseIf 楦頭編碼修改 = True Then
                    SQL1 = "INSERT INTO 楦頭縮寫管理 (縮寫) VALUES (N'" & 輸入值 & "')"
                ElseIf 廠商類別修改 = True Then
                    SQL1 = "INSERT INTO 廠商類別 (廠商類別) VALUES (N'" & 輸入值 & "')"
                End If
                cmd.Connection = conn
                cmd.CommandText = SQL1
                cmd.ExecuteNonQuery()
                MsgBox("新增完成")
                conn.Close()
                dr.Close()
            End If
        End If
        Set_資料清單()
        Set_grid()
    End Sub

    ''' <summary>
    ''' Renames the entry held in TextBox2 to the text in TextBox1 after the user confirms. On
    ''' Cancel nothing runs and the grid is not reloaded.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim result As MsgBoxResult
        result = MsgBox("修改資料時要確認資料沒有被使用，不然會造成系統抓不到資料的錯誤!! 請確定你是否要將 [" & TextBox2.Text & "] 替換成 [" & TextBox1.Text & "] !!", MsgBoxStyle.OkCancel)
        If result = vbOK Then
            ' The empty check comes after the confirmation, so an empty new value is refused only
            ' after the user has pressed OK.
            If TextBox1.Text = "" Then
                MsgBox("資料有缺或有誤，請重新檢查")
            Else
                ' The new value is only written by SET, so it needs just the quote doubling. The
                ' original value is matched with LIKE, so its wildcards are bracketed as well. If
                ' no row was clicked, TextBox2 is empty and the WHERE matches only empty values.
                Dim 新值 As String = TextBox1.Text.Replace("'", "''")
                Dim 原值 As String = TextBox2.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("_", "[_]")
                ConnOpen()
                ' LIKE updates every row equal to the original value, so duplicates that are
                ' already stored are all renamed together.
                If 部門清單修改 = True Then
                    SQL1 = "UPDATE METOO部門清單 SET 部門 = N'" & 新值 & "' WHERE 部門 LIKE N'" & 原值 & "'"
                ElseIf 職稱清單修改 = True Then
                    SQL1 = "UPDATE METOO職稱清單 SET 職稱 = N'" & 新值 & "' WHERE 職稱 LIKE N'" & 原值 & "'"
                ElseIf 客戶清單修改 = True Then
                    SQL1 = "UPDATE 客戶控制表 SET 客戶簡稱 = N'" & 新值 & "' WHERE 客戶簡稱 LIKE N'" & 原值 & "'"
                ElseIf 工廠清單修改 = True Then
                    SQL1 = "UPDATE 工廠控制表 SET 工廠 = N'" & 新值 & "' WHERE 工廠 LIKE N'" & 原值 & "'"
                ElseIf 顏色清單修改 = True Then
                    SQL1 = "UPDATE 顏色清單 SET 顏色 = N'" & 新值 & "' WHERE 顏色 LIKE N'" & 原值 & "'"
                ElseIf 港口清單修改 = True Then
                    SQL1 = "UPDATE 港口清單 SET FOB = N'" & 新值 & "' WHERE FOB LIKE N'" & 原值 & "'"
                ElseIf 季節清單修改 = True Then
                    SQL1 = "UPDATE 季節清單 SET SEASON = N'" & 新值 & "' WHERE SEASON LIKE N'" & 原值 & "'"
                ElseIf 供應商清單修改 = True Then
                    SQL1 = "UPDATE 供應商清單 SET 廠商 = N'" & 新值 & "' WHERE 廠商 LIKE N'" & 原值 & "'"
                ElseIf 國家清單修改 = True Then
                    SQL1 = "UPDATE 國家清單 SET 國家 = N'" & 新值 & "' WHERE 國家 LIKE N'" & 原值 & "'"
                ElseIf PURPOSE清單修改 = True Then
                    SQL1 = "UPDATE PURPOSE清單 SET 狀態 = N'" & 新值 & "' WHERE 狀態 LIKE N'" & 原值 & "'"
                ElseIf 部件清單修改 = True Then
                    SQL1 = "UPDATE 部件清單 SET 部件 = N'" & 新值 & "' WHERE 部件 LIKE N'" & 原值 & "'"
                ElseIf 交貨條件修改 = True Then
                    SQL1 = "UPDATE DELIVERYTERMS SET DELIVERYTERMS = N'" & 新值 & "' WHERE DELIVERYTERMS LIKE N'" & 原值 & "'"
                ElseIf 到港清單修改 = True Then
                    SQL1 = "UPDATE TOPORT SET TOPORT = N'" & 新值 & "' WHERE TOPORT LIKE N'" & 原值 & "'"
                ElseIf 交貨管道修改 = True Then
                    SQL1 = "UPDATE MODEOFDELIVERY SET MODEOFDELIVERY = N'" & 新值 & "' WHERE MODEOFDELIVERY LIKE N'" & 原值 & "'"
                ElseIf 模具用結構 = True Then
                    SQL1 = "UPDATE 模具開發用結構清單 SET 結構 = N'" & 新值 & "' WHERE 結構 LIKE N'" & 原值 & "'"
                ElseIf 模具用材質 = True Then
                    SQL1 = "UPDATE 模具開發用材質清單 SET 材質 = N'" & 新值 & "' WHERE 材質 LIKE N'" & 原值 & "'"
                ElseIf 行政物料 = True Then
                    SQL1 = "UPDATE 人員行政物料表 SET 行政物料 = N'" & 新值 & "' WHERE 行政物料 LIKE N'" & 原值 & "'"
                ElseIf 訂單顏色修改 = True Then
                    SQL1 = "UPDATE 訂單顏色清單 SET 顏色 = N'" & 新值 & "' WHERE 顏色 LIKE N'" & 原值 & "'"
                ElseIf 楦頭編碼修改 = True Then
                    SQL1 = "UPDATE 楦頭縮寫管理 SET 縮寫 = N'" & 新值 & "' WHERE 縮寫 LIKE N'" & 原值 & "'"
                ElseIf 廠商類別修改 = True Then
                    SQL1 = "UPDATE 廠商類別 SET 廠商類別 = N'" & 新值 & "' WHERE 廠商類別 LIKE N'" & 原值 & "'"
                End If
                cmd.CommandText = SQL1
                cmd.ExecuteNonQuery()
                MsgBox("修改完成")
                conn.Close()
            End If
            Set_資料清單()
            Set_grid()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the entry whose value equals TextBox1, not TextBox2. Because it compares with =,
    ''' only the quote needs doubling; [, % and _ are matched literally.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim 輸入值 As String = TextBox1.Text.Replace("'", "''")
        If 部門清單修改 = True Then
            SQL1 = "DELETE FROM METOO部門清單 WHERE (部門 = N'" & 輸入值 & "')"
        ElseIf 職稱清單修改 = True Then
            SQL1 = "DELETE FROM METOO職稱清單 WHERE (職稱 = N'" & 輸入值 & "')"
        ElseIf 客戶清單修改 = True Then
            SQL1 = "DELETE FROM 客戶控制表 WHERE (客戶簡稱 = N'" & 輸入值 & "')"
        ElseIf 工廠清單修改 = True Then
            SQL1 = "DELETE FROM 工廠控制表 WHERE (工廠 = N'" & 輸入值 & "')"
        ElseIf 顏色清單修改 = True Then
            SQL1 = "DELETE FROM 顏色清單 WHERE (顏色 = N'" & 輸入值 & "')"
        ElseIf 港口清單修改 = True Then
            SQL1 = "DELETE FROM 港口清單 WHERE (FOB = N'" & 輸入值 & "')"
        ElseIf 季節清單修改 = True Then
            SQL1 = "DELETE FROM 季節清單 WHERE (SEASON = N'" & 輸入值 & "')"
        ElseIf 供應商清單修改 = True Then
            SQL1 = "DELETE FROM 供應商清單 WHERE (廠商 = N'" & 輸入值 & "')"
        ElseIf 國家清單修改 = True Then
            SQL1 = "DELETE FROM 國家清單 WHERE (國家 = N'" & 輸入值 & "')"
        ElseIf PURPOSE清單修改 = True Then
            SQL1 = "DELETE FROM PURPOSE清單 WHERE (狀態 = N'" & 輸入值 & "')"
        ElseIf 部件清單修改 = True Then
            SQL1 = "DELETE FROM 部件清單 WHERE (部件 = N'" & 輸入值 & "')"
        ElseIf 交貨條件修改 = True Then
            SQL1 = "DELETE FROM DELIVERYTERMS WHERE (DELIVERYTERMS = N'" & 輸入值 & "')"
        ElseIf 到港清單修改 = True Then
            SQL1 = "DELETE FROM TOPORT WHERE (TOPORT = N'" & 輸入值 & "')"
        ElseIf 交貨管道修改 = True Then
            SQL1 = "DELETE FROM MODEOFDELIVERY WHERE (MODEOFDELIVERY = N'" & 輸入值 & "')"
        ElseIf 模具用結構 = True Then
            SQL1 = "DELETE FROM 模具開發用結構清單 WHERE (結構 = N'" & 輸入值 & "')"
        ElseIf 模具用材質 = True Then
            SQL1 = "DELETE FROM 模具開發用材質清單 WHERE (材質 = N'" & 輸入值 & "')"
        ElseIf 行政物料 = True Then
            SQL1 = "DELETE FROM 人員行政物料表 WHERE (行政物料 = N'" & 輸入值 & "')"
        ElseIf 訂單顏色修改 = True Then
            SQL1 = "DELETE FROM 訂單顏色清單 WHERE (顏色 = N'" & 輸入值 & "')"
        ElseIf 楦頭編碼修改 = True Then
            SQL1 = "DELETE FROM 楦頭縮寫管理 WHERE (縮寫 = N'" & 輸入值 & "')"
        ElseIf 廠商類別修改 = True Then
            SQL1 = "DELETE FROM 廠商類別 WHERE (廠商類別 = N'" & 輸入值 & "')"
        End If
        ' The command is built and the connection opened before the user is asked. On Cancel
        ' nothing is executed, but the connection is still closed below.
        cmd.CommandText = SQL1
        cmd.Connection = conn
        ConnOpen()

        Dim result As MsgBoxResult
        result = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        ' The statements run only on OK.
        If result = vbOK Then
            cmd.ExecuteNonQuery()
            cmd.ExecuteNonQuery()
            MsgBox("刪除完成")
        End If
        conn.Close()

        ' The list reloads whether or not anything was deleted.
        Set_資料清單()
        Set_grid()
    End Sub
End Class
