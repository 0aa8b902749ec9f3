' Stand-in for Excel (not Microsoft's code), written from the program's calls: pictures pasted
' from the clipboard, kept as plain records (image, cell, size, offset).

Public Class Pictures
    Private ReadOnly _sheet As Worksheet
    Private ReadOnly _list As New List(Of Picture)

    Friend Sub New(sheet As Worksheet)
        _sheet = sheet
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return _list.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(Index As Object) As Picture
        Get
            Return _list(CInt(Index) - 1)
        End Get
    End Property

    ''' <summary>Adds the clipboard image at the active cell. With no image there, the picture keeps Nothing.</summary>
    Public Function Paste(Optional Link As Object = Nothing) As Picture
        Dim p As New Picture(_sheet, ClipboardImage())
        _list.Add(p)
        _sheet.Book.Changed()
        Return p
    End Function

    ''' <summary>A copy of the clipboard image, or Nothing.</summary>
    Private Shared Function ClipboardImage() As System.Drawing.Image
        Try
            Dim image = Clipboard.GetImage()
            If image Is Nothing Then
                ' Mono's X11 clipboard hands no image back to the process that set it; its driver keeps it here.
                Dim flags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Instance
                Dim data = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms")?.GetField("Clipboard", flags)?.GetValue(Nothing)
                image = TryCast(data?.GetType().GetField("image_source", flags)?.GetValue(data), System.Drawing.Image)
            End If
            Return If(image Is Nothing, Nothing, New System.Drawing.Bitmap(image))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class

Public Class Picture
    Private ReadOnly _sheet As Worksheet
    Private _width, _height As Double

    Friend Sub New(sheet As Worksheet, image As System.Drawing.Image)
        _sheet = sheet
        Me.Image = image
        TopLeftCell = sheet.ActiveCell
        If image IsNot Nothing Then _width = image.Width * 0.75 : _height = image.Height * 0.75
    End Sub

    Public ReadOnly Property Image As System.Drawing.Image
    Public ReadOnly Property TopLeftCell As Range
    ''' <summary>Points moved right and down from the top-left corner of TopLeftCell.</summary>
    Public Property Left As Double
    Public Property Top As Double

    ''' <summary>The picture's font record, as Excel's Picture has: the program bolds the selection after a paste.</summary>
    Public ReadOnly Property Font As New Font

    ''' <summary>The picture itself: the program sizes and moves it through ShapeRange.</summary>
    Public ReadOnly Property ShapeRange As Picture
        Get
            Return Me
        End Get
    End Property

    ''' <summary>Width in points; the height follows, keeping the aspect ratio.</summary>
    Public Property Width As Double
        Get
            Return _width
        End Get
        Set(value As Double)
            If _width > 0 Then _height *= value / _width
            _width = value
        End Set
    End Property

    ''' <summary>Height in points; the width follows, keeping the aspect ratio.</summary>
    Public Property Height As Double
        Get
            Return _height
        End Get
        Set(value As Double)
            If _height > 0 Then _width *= value / _height
            _height = value
        End Set
    End Property

    Public Sub IncrementLeft(Increment As Double)
        Left += Increment
    End Sub

    Public Sub IncrementTop(Increment As Double)
        Top += Increment
    End Sub

    Public Sub [Select]()
        _sheet.Selection = Me
    End Sub
End Class
