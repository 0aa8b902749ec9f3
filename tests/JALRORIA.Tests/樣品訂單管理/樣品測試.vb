Imports System.IO.Compression
Imports System.Reflection

''' <summary>Shared by the sample-order tests: sample-order data, grid column values, closing screens, file dialogs, test workbooks (the rest from 畫面操作).</summary>
Public NotInheritable Class 樣品測試
    ''' <summary>Adds a version of a sample order and one list row for it (quantity, KEEP 0, sent 0); returns that row's serial.</summary>
    Public Shared Function 樣品單(SO As String, 版次 As String, 季節 As String, 客戶 As String, 狀態 As String, 型體號碼 As String, Optional 數量 As Double = 10) As String
        ' A fresh serial for each call keeps every list row distinct. Callers pass it to 部件 to
        ' attach parts to this row. Item 01, size 7#, colour BLACK, factory F1 and the fixed dates
        ' are the same for every order.
        Dim 流水號 = 唯一("L")
        測試環境.執行("INSERT INTO 樣品訂單控制表 (SO, 季節, 客戶, 型體號碼, 型體名稱, 狀態, ISS_DATE, ETA, 版次, 工廠) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, N'2024/04/01', N'2024/05/01', @P7, N'F1')",
                   SO, 季節, 客戶, 型體號碼, 型體號碼 & "名", 狀態, 版次)
        測試環境.執行("INSERT INTO 樣品訂單清單 (SO, 項次, 數量, SIZE, KEEP, 顏色, 流水號, 版次, 寄出) VALUES (@P1, N'01', @P2, N'7#', N'0', N'BLACK', @P3, @P4, 0)",
                   SO, 數量, 流水號, 版次)
        ' Returning the serial lets a test tie parts to this row. Passing another serial instead
        ' leaves parts with no matching list row.
        Return 流水號
    End Function

    ''' <summary>
    ''' Adds one part row with item 1 and an empty remark. The leading letter of 部件名 (A, B, C, D, F)
    ''' decides which progress-table column the part lands in, as the progress tests check.
    ''' </summary>
    Public Shared Sub 部件(SO As String, 版次 As String, 流水號 As String, 部件名 As String, 材料名稱 As String, Optional 材料說明 As String = "", Optional 廠商 As String = "")
        測試環境.執行("INSERT INTO 樣品訂單部件表 (SO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (@P1, N'1', @P2, @P3, @P4, N'', @P5, @P6, @P7)",
                   SO, 部件名, 材料名稱, 材料說明, 廠商, 版次, 流水號)
    End Sub

    ''' <summary>Closes the screen and the Excel stand-in's windows, and handles the remaining messages: Mono would repaint the disposed screen inside the next dialog's loop and break that dialog.</summary>
    Public Shared Sub 關閉(畫面 As Form)
        ' Skips a screen that is missing or already disposed, so teardown still works when setup
        ' failed or the screen closed itself.
        If 畫面 IsNot Nothing AndAlso Not 畫面.IsDisposed Then 畫面.Close()
        For Each 應用 In Microsoft.Office.Interop.Excel.Application.Instances
            應用.Quit()
        Next
        ' The dialog answers are cleared only after pending messages are pumped, so nothing queued
        ' by this test carries over to the next test's dialogs.
        Application.DoEvents()
        對話框.清除()
    End Sub

    ''' <summary>Fills 路徑 into the next file dialog opened (Mono's DialogForm) and presses Open.</summary>
    Public Shared Sub 選檔(路徑 As String)
        ' ShowDialog blocks the caller, so a 50 ms timer polls from inside the dialog's message
        ' loop. This must therefore be called before the action that opens the dialog.
        Dim 計時 As New Timer With {.Interval = 50}
        AddHandler 計時.Tick, Sub()
                                ' Only a modal form whose type name is DialogForm counts. Until
                                ' one is open, each tick returns and the timer keeps polling.
                                Dim 視窗 = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.GetType.Name = "DialogForm")
                                If 視窗 Is Nothing Then Exit Sub
                                計時.Stop()
                                ' The timer is already stopped, so a later tick cannot fill the
                                ' same dialog twice. The form's private owner field holds the
                                ' FileDialog, whose private combo box and button are reached by
                                ' reflection on FileDialog.
                                Dim 對話 = 視窗.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(視窗)
                                CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(對話), ComboBox).Text = 路徑
                                CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(對話), Button).PerformClick()
                            End Sub
        計時.Start()
    End Sub

    ''' <summary>Writes an .xlsx in the test folder, each sheet being 名稱 -> (cell address -> text); returns the path.</summary>
    Public Shared Function 活頁簿(工作表 As Dictionary(Of String, Dictionary(Of String, String))) As String
        ' Parts are written as loose files under a uniquely named folder in the test folder, then
        ' zipped next to it.
        Dim 目錄 = Path.Combine(測試環境.資料夾, 唯一("xl"))
        Dim ns = "xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"""
        Dim pkg = "http://schemas.openxmlformats.org/package/2006/relationships"
        Dim rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
        Dim 型 = "application/vnd.openxmlformats-officedocument.spreadsheetml."
        Dim 寫 = Sub(名 As String, 內容 As String)
                    Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(目錄, 名)))
                    File.WriteAllText(Path.Combine(目錄, 名), 內容)
                End Sub
        ' Sheet order follows the dictionary's key order. Sheet i is numbered i + 1 in the content
        ' types, workbook entries, relationships and sheet file names, so all four line up.
        Dim 名稱 = 工作表.Keys.ToList
        ' Applies a template to each sheet name with its zero-based index and joins the results.
        Dim 各表 = Function(f As Func(Of String, Integer, String)) String.Concat(名稱.Select(f))
        寫("[Content_Types].xml", $"<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""{型}sheet.main+xml""/>" &
           各表(Function(n, i) $"<Override PartName=""/xl/worksheets/sheet{i + 1}.xml"" ContentType=""{型}worksheet+xml""/>") & "</Types>")
        寫("_rels/.rels", $"<Relationships xmlns=""{pkg}""><Relationship Id=""rId1"" Type=""{rel}/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
        寫("xl/workbook.xml", $"<workbook {ns} xmlns:r=""{rel}""><sheets>" & 各表(Function(n, i) $"<sheet name=""{n}"" sheetId=""{i + 1}"" r:id=""rId{i + 1}""/>") & "</sheets></workbook>")
        寫("xl/_rels/workbook.xml.rels", $"<Relationships xmlns=""{pkg}"">" & 各表(Function(n, i) $"<Relationship Id=""rId{i + 1}"" Type=""{rel}/worksheet"" Target=""worksheets/sheet{i + 1}.xml""/>") & "</Relationships>")
        For i = 0 To 名稱.Count - 1
            ' Cells are grouped into rows by the digits of their address, so "B12" falls in row
            ' 12. Rows are written in ascending order, and within a row cells are sorted by
            ' address text. Every cell is written as an XML-escaped inline string, so it reads
            ' back as text.
            Dim 列們 = 工作表(名稱(i)).GroupBy(Function(kv) CInt(New String(kv.Key.Where(AddressOf Char.IsDigit).ToArray))).OrderBy(Function(g) g.Key)
            寫($"xl/worksheets/sheet{i + 1}.xml", $"<worksheet {ns}><sheetData>" & String.Concat(列們.Select(Function(g) $"<row r=""{g.Key}"">" &
               String.Concat(g.OrderBy(Function(kv) kv.Key).Select(Function(kv) $"<c r=""{kv.Key}"" t=""inlineStr""><is><t>{Security.SecurityElement.Escape(kv.Value)}</t></is></c>")) & "</row>")) & "</sheetData></worksheet>")
        Next
        ' CreateFromDirectory puts the folder's files at the zip root, matching the part names
        ' above. It throws if the target already exists, which the unique folder name prevents.
        ZipFile.CreateFromDirectory(目錄, 目錄 & ".xlsx")
        ' The path returned is the zip file, not the folder.
        Return 目錄 & ".xlsx"
    End Function

End Class
