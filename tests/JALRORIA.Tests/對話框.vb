Imports System.Reflection

''' <summary>
''' Answers the MsgBox and InputBox the program shows: takes in order the answers queued by 回答 (Yes, No, OK, Cancel or the text to type into an InputBox),
''' and presses OK/Yes when none is queued; each dialog's text is kept in 訊息. A queued OK presses a save-file dialog's Save button; other system dialogs (folder picker, open file, save file with no OK queued) left unhandled over two seconds get Cancel.
''' </summary>
Public Module 對話框
    Public ReadOnly 訊息 As New List(Of String)
    Private ReadOnly 答案 As New Queue(Of String)
    Private WithEvents 計時器 As New Timer With {.Interval = 50}
    Private ReadOnly 初見 As New Dictionary(Of Form, Date)

    Public Sub 回答(ParamArray 答案們() As String)
        For Each 一個 In 答案們
            答案.Enqueue(一個)
        Next
        計時器.Start()
    End Sub

    Public Sub 清除()
        訊息.Clear()
        答案.Clear()
        計時器.Start()
    End Sub

    Private Sub 計時器_Tick(sender As Object, e As EventArgs) Handles 計時器.Tick
        For Each 視窗 In Application.OpenForms.Cast(Of Form).ToList
            If Not 視窗.Modal Then Continue For
            Dim 回覆 = If(答案.Count > 0, 答案.Peek, Nothing)
            If 視窗.GetType.Name = "MessageBoxForm" Then
                訊息.Add(CStr(視窗.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(視窗)))
                If 回覆 IsNot Nothing Then 答案.Dequeue()
                Dim 按鈕 = 視窗.Controls.OfType(Of Button).ToList
                Dim 結果 = If(回覆 Is Nothing, If(按鈕.Any(Function(b) b.Text = "OK" OrElse b.DialogResult = DialogResult.OK), DialogResult.OK, DialogResult.Yes),
                              CType([Enum].Parse(GetType(DialogResult), 回覆), DialogResult))
                視窗.DialogResult = 結果
            ElseIf 視窗.GetType Is GetType(Form) AndAlso 視窗.AcceptButton IsNot Nothing Then
                訊息.Add(String.Join(" ", 視窗.Controls.OfType(Of Label).Select(Function(l) l.Text)))
                If 回覆 IsNot Nothing Then
                    答案.Dequeue()
                    If 回覆 = "Cancel" Then
                        CType(視窗.CancelButton, Button).PerformClick()
                        Continue For
                    End If
                    視窗.Controls.OfType(Of TextBox).First.Text = 回覆
                End If
                CType(視窗.AcceptButton, Button).PerformClick()
            ElseIf 回覆 = "OK" AndAlso TypeOf 視窗.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(視窗) Is SaveFileDialog Then
                ' A queued OK presses a save dialog's Save button, keeping the file name the program preset.
                答案.Dequeue()
                CType(視窗.AcceptButton, Button).PerformClick()
            ElseIf 視窗.GetType.Assembly Is GetType(Form).Assembly Then
                If Not 初見.ContainsKey(視窗) Then 初見(視窗) = Now
                If Now - 初見(視窗) > TimeSpan.FromSeconds(2) Then
                    訊息.Add(視窗.GetType.Name)
                    初見.Remove(視窗)
                    視窗.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub
End Module
