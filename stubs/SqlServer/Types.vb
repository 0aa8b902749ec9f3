' Stand-in for Microsoft SQL Server for this project (stubs/SqlServer).
' T-SQL data types: parsing a declared type and converting values to it the way SQL Server does.
Imports System.Globalization

Friend Class TsqlError
    Inherits Exception
    Public Number As Integer, Severity As Byte = 16
    Sub New(number As Integer, msg As String, Optional severity As Byte = 16)
        MyBase.New(msg)
        Me.Number = number : Me.Severity = severity
    End Sub
End Class

Friend Class SqlType
    Public Name As String
    Public Cat As Char          ' T text, I integer, B bit, D decimal, M money, F float, X binary, W datetime
    Public Size As Integer      ' integer/float/money bytes, decimal precision, text length (-1 = max)
    Public Scale As Integer
    Private Shared ReadOnly Cache As New Concurrent.ConcurrentDictionary(Of String, SqlType)
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly Day0 As New DateTime(1900, 1, 1)

    Shared Function Parse(decl As String) As SqlType
        Return Cache.GetOrAdd(If(decl, "").Trim.ToLowerInvariant, AddressOf Make)
    End Function

    Private Shared Function Make(s As String) As SqlType
        Dim t As New SqlType, p = s.IndexOf("("c)
        t.Name = If(p < 0, s, s.Substring(0, p)).Trim.Split(" "c)(0)
        Dim args = If(p < 0, New Integer() {}, s.Substring(p + 1).TrimEnd(")"c).Split(","c).Select(Function(x) CInt(Val(x))).ToArray)
        Select Case t.Name
            Case "tinyint" : t.Cat = "I"c : t.Size = 1
            Case "smallint" : t.Cat = "I"c : t.Size = 2
            Case "int", "integer" : t.Cat = "I"c : t.Size = 4
            Case "bigint" : t.Cat = "I"c : t.Size = 8
            Case "bit" : t.Cat = "B"c
            ' Unlike SQL Server, which raises an arithmetic overflow error, this stub parses the
            ' precision (Size) but Store never checks it, so a value too large for decimal(p,s) is
            ' kept.
            Case "decimal", "numeric" : t.Cat = "D"c : t.Size = If(args.Length > 0, args(0), 18) : t.Scale = If(args.Length > 1, args(1), 0)
            Case "money" : t.Cat = "M"c : t.Size = 8
            Case "smallmoney" : t.Cat = "M"c : t.Size = 4
            Case "float", "double" : t.Cat = "F"c : t.Size = 8
            Case "real" : t.Cat = "F"c : t.Size = 4
            Case "binary", "varbinary", "image", "blob" : t.Cat = "X"c : t.Size = -1
            ' All four date types share one form here, so date keeps a time part and smalldatetime
            ' keeps milliseconds; SQL Server drops the time for date and rounds smalldatetime to
            ' the minute.
            Case "datetime", "smalldatetime", "datetime2", "date" : t.Cat = "W"c
            ' Any unrecognised name becomes text, where SQL Server rejects an unknown type; the
            ' length is never enforced either, so a longer string stays whole rather than being
            ' truncated or refused.
            Case Else : t.Cat = "T"c : t.Size = If(args.Length > 0, args(0), -1)
        End Select
        Return t
    End Function

    ''' <summary>The value SQL Server would hold after converting v to this type, in SQLite storage form
    ''' (Long, Double, String, Byte() or Nothing). Throws the SQL Server conversion error, or gives Nothing when tryOnly.</summary>
    Function Store(v As Object, Optional tryOnly As Boolean = False) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Try
            Select Case Cat
                Case "T"c
                    If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(CType(v, Byte()))
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
                    Return v.ToString
                Case "X"c
                    If TypeOf v Is Byte() Then Return v
                    If TypeOf v Is String Then Return Encoding.Unicode.GetBytes(CStr(v))
                    ' The message always names int as the source type, while SQL Server names the
                    ' actual one.
                    Throw New TsqlError(257, $"Implicit conversion from data type int to {Name} is not allowed.")
                Case "W"c
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim
                        Dim d As DateTime
                        If s = "" Then d = Day0 Else If Not DateTime.TryParse(s, Inv, DateTimeStyles.None, d) Then Throw New TsqlError(241, "Conversion failed when converting date and/or time from character string.")
                        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
                    End If
                    Return Day0.AddDays(CDbl(v)).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            End Select
            Dim n As Double, isLong = TypeOf v Is Long
            If isLong OrElse TypeOf v Is Double Then
                n = CDbl(v)
            Else
                Dim s = v.ToString.Trim
                If Cat = "B"c AndAlso (s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("false", StringComparison.OrdinalIgnoreCase)) Then Return If(s.Length = 4, 1L, 0L)
                If Cat = "M"c Then s = s.Replace(",", "").TrimStart("$"c)
                If s = "" AndAlso Cat <> "D"c Then Return If(Cat = "F"c OrElse Cat = "M"c, CObj(0.0), CObj(0L))
                Dim l As Long
                If Cat = "I"c OrElse Cat = "B"c Then
                    If Not Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, l) Then Throw New TsqlError(245, $"Conversion failed when converting the nvarchar value '{s}' to data type {Name}.")
                    v = l : isLong = True : n = l
                ElseIf Not Double.TryParse(s, NumberStyles.Float, Inv, n) Then
                    If Cat = "M"c Then Throw New TsqlError(235, "Cannot convert a char value to money. The char value has incorrect syntax.")
                    Throw New TsqlError(8114, $"Error converting data type nvarchar to {If(Cat = "D"c, "numeric", Name)}.")
                End If
            End If
            Select Case Cat
                Case "B"c : Return If(n <> 0, 1L, 0L)
                Case "I"c
                    Dim l = If(isLong, CLng(v), CLng(Math.Truncate(n)))
                    Dim lim = If(Size = 8, Long.MaxValue, If(Size = 1, 255L, (1L << (Size * 8 - 1)) - 1))
                    If l > lim OrElse l < If(Size = 1, 0, -lim - 1) OrElse Math.Abs(n) > 9.2E+18 Then Throw New TsqlError(8115, $"Arithmetic overflow error converting expression to data type {Name}.")
                    Return l
                Case "D"c : Return If(isLong AndAlso Scale = 0, v, CObj(Math.Round(n, Scale, MidpointRounding.AwayFromZero)))
                Case "M"c : Return Math.Round(n, 4, MidpointRounding.AwayFromZero)
                ' real comes back as a full Double, without the single-precision rounding SQL
                ' Server applies.
                Case Else : Return n
            End Select
        Catch ex As TsqlError When tryOnly
            Return Nothing
        End Try
    End Function

    ''' <summary>The .NET value the TDS writer sends for this type.</summary>
    Function ToClient(v As Object) As Object
        v = Store(v)
        If v Is Nothing Then Return Nothing
        Select Case Cat
            Case "B"c : Return CLng(v) <> 0
            Case "D"c : Return Math.Round(CDec(v), Scale)
            Case "M"c : Return Math.Round(CDec(v), 4)
            Case "W"c : Return DateTime.Parse(CStr(v), Inv)
            Case Else : Return v
        End Select
    End Function

    ''' <summary>The type of an expression column, from its values: int, bigint, decimal, varbinary or nvarchar.</summary>
    Shared Function Infer(values As IEnumerable(Of Object)) As SqlType
        Dim anyLong = False, big = False, anyDbl = False, anyStr = False, anyBin = False, scale = 0
        For Each v In values
            If TypeOf v Is Long Then
                anyLong = True : big = big OrElse CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue
            ElseIf TypeOf v Is Double Then
                anyDbl = True
                Dim d = CDbl(v)
                If Math.Abs(d) < 1.0E+28 Then scale = Math.Max(scale, (Decimal.GetBits(CDec(d))(3) >> 16) And &HFF)
            ElseIf TypeOf v Is Byte() Then
                anyBin = True
            ElseIf v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then
                anyStr = True
            End If
        Next
        If anyStr OrElse (Not anyLong AndAlso Not anyDbl AndAlso Not anyBin) Then Return Parse("nvarchar(4000)")
        If anyBin Then Return Parse("varbinary(-1)")
        If anyDbl Then Return Parse($"decimal(38,{Math.Min(scale, 10)})")
        Return Parse(If(big, "bigint", "int"))
    End Function
End Class
