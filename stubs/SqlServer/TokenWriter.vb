' Stands in for the SQL Server database server: writes the TDS response tokens (ENVCHANGE, LOGINACK,
' ERROR, COLMETADATA, ROW, DONE) of one reply. Result columns go back as the nullable SQL Server types
' of the .NET types PostgreSQL's values read as: INTN, BITN, FLTN, DECIMALN, DATETIMN, VARBINARY,
' and NVARCHAR for text and everything else.
Imports System.Globalization
Imports System.Numerics

''' <summary>
''' Builds a TDS reply in a memory buffer. Length-prefixed tokens are first written into a nested
''' TokenWriter, and Token wraps its bytes with a type byte and a length. Results picks each
''' column's TDS type from its .NET type and turns values sent as text into strings inside the given
''' rows. It then writes the column metadata and one ROW token per row.
''' </summary>
Public Class TokenWriter

    ' SQL_Latin1_General_CP1_CI_AS: varchar parameters arrive in code page 1252
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly buffer As New MemoryStream
    Private ReadOnly out As New BinaryWriter(buffer)

    Public Function ToArray() As Byte()
        Return buffer.ToArray()
    End Function

    Public Sub Reset()
        buffer.SetLength(0)
    End Sub

    Public Sub Bytes(ParamArray data As Byte())
        out.Write(data)
    End Sub

    Private Sub BVarChar(s As String)
        out.Write(CByte(s.Length))
        out.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub Token(type As Byte, body As TokenWriter)
        Dim data = body.ToArray()
        out.Write(type)
        out.Write(CUShort(data.Length))
        out.Write(data)
    End Sub

    Public Sub Done(token As Byte, status As Integer, command As Integer, count As Long)
        out.Write(token)
        out.Write(CUShort(status))
        out.Write(CUShort(command))
        out.Write(Math.Max(count, 0L))
    End Sub

    Public Sub ErrorToken(number As Integer, severity As Byte, text As String)
        Dim body As New TokenWriter
        body.out.Write(number)
        body.out.Write(CByte(1))
        body.out.Write(severity)
        body.out.Write(CUShort(text.Length))
        body.out.Write(Encoding.Unicode.GetBytes(text))
        body.BVarChar("")
        body.BVarChar("")
        body.out.Write(1)
        Token(&HAA, body)
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        Dim body As New TokenWriter
        body.out.Write(type)
        body.BVarChar(newValue)
        body.BVarChar(oldValue)
        Token(&HE3, body)
    End Sub

    Public Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        Dim body As New TokenWriter
        body.out.Write(type)
        body.out.Write(CByte(newValue.Length))
        body.out.Write(newValue)
        body.out.Write(CByte(oldValue.Length))
        body.out.Write(oldValue)
        Token(&HE3, body)
    End Sub

    Public Sub LoginAck(tdsVersion As UInteger)
        Dim body As New TokenWriter
        body.out.Write(CByte(1))
        body.out.Write(BitConverter.GetBytes(tdsVersion).Reverse().ToArray())
        body.BVarChar("Microsoft SQL Server")
        body.Bytes(13, 0, &HF, &HA1)
        Token(&HAD, body)
    End Sub

    Public Sub Results(names As String(), types As Type(), rows As List(Of Object()))
        Dim kind(names.Length - 1) As Byte, size(names.Length - 1) As Integer, scale(names.Length - 1) As Byte
        For i = 0 To names.Length - 1
            If types(i) Is GetType(DateOnly) Then kind(i) = &H6F : size(i) = 8 : Continue For
            Select Case Type.GetTypeCode(types(i))
                Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64 : kind(i) = &H26 : size(i) = Runtime.InteropServices.Marshal.SizeOf(types(i))
                Case TypeCode.Boolean : kind(i) = &H68 : size(i) = 1
                Case TypeCode.Double : kind(i) = &H6D : size(i) = 8
                Case TypeCode.Single : kind(i) = &H6D : size(i) = 4
                Case TypeCode.DateTime : kind(i) = &H6F : size(i) = 8
                Case TypeCode.Decimal
                    kind(i) = &H6A : size(i) = 17
                    For Each row In rows
                        If TypeOf row(i) Is Decimal Then scale(i) = Math.Max(scale(i), CByte(Decimal.GetBits(CDec(row(i)))(3) >> 16 And &HFF))
                    Next
                Case Else
                    kind(i) = If(types(i) Is GetType(Byte()), CByte(&HA5), CByte(&HE7))
                    size(i) = 8000
                    For Each row In rows
                        If kind(i) = &HE7 AndAlso Not TypeOf row(i) Is DBNull Then row(i) = Convert.ToString(row(i), CultureInfo.InvariantCulture)
                        Dim length = If(TypeOf row(i) Is String, CStr(row(i)).Length * 2, If(TypeOf row(i) Is Byte(), CType(row(i), Byte()).Length, 0))
                        If length > 8000 Then size(i) = &HFFFF ' (max): sent in chunks
                    Next
            End Select
        Next
        out.Write(CByte(&H81))
        out.Write(CUShort(names.Length))
        For i = 0 To names.Length - 1
            out.Write(0UI)
            ' Every column is flagged nullable, where SQL Server sets this flag from each column's
            ' own nullability.
            out.Write(CUShort(1)) ' nullable
            out.Write(kind(i))
            Select Case kind(i)
                ' Decimals always go out as precision 38 with the largest scale found in the rows,
                ' where SQL Server sends the column's declared precision and scale.
                Case &H6A : Bytes(17, 38, scale(i))
                Case &HE7 : out.Write(CUShort(size(i))) : out.Write(Collation)
                Case &HA5 : out.Write(CUShort(size(i)))
                Case Else : out.Write(CByte(size(i)))
            End Select
            BVarChar(names(i))
        Next
        For Each row In rows
            out.Write(CByte(&HD1))
            For i = 0 To names.Length - 1
                Value(kind(i), size(i), scale(i), row(i))
            Next
        Next
    End Sub

    Private Sub Value(kind As Byte, size As Integer, scale As Byte, v As Object)
        Dim isNull = TypeOf v Is DBNull
        If kind = &HE7 OrElse kind = &HA5 Then
            Dim data = If(isNull, Nothing, If(kind = &HE7, Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte())))
            If size <> &HFFFF Then
                out.Write(CUShort(If(isNull, &HFFFF, data.Length)))
                If Not isNull Then out.Write(data)
            ElseIf isNull Then
                out.Write(ULong.MaxValue)
            Else
                out.Write(CULng(data.Length))
                If data.Length > 0 Then out.Write(data.Length) : out.Write(data)
                out.Write(0)
            End If
            Return
        End If
        If isNull Then out.Write(CByte(0)) : Return
        out.Write(CByte(size))
        Select Case kind
            Case &H26
                If size = 2 Then out.Write(Convert.ToInt16(v)) Else If size = 4 Then out.Write(Convert.ToInt32(v)) Else out.Write(Convert.ToInt64(v))
            Case &H68 : out.Write(CBool(v))
            Case &H6D
                If size = 8 Then out.Write(Convert.ToDouble(v)) Else out.Write(Convert.ToSingle(v))
            Case &H6F
                Dim dt = If(TypeOf v Is DateOnly, CType(v, DateOnly).ToDateTime(TimeOnly.MinValue), CDate(v))
                If dt.Kind = DateTimeKind.Utc Then dt = dt.ToLocalTime()
                Dim days = (dt.Date - New DateTime(1900, 1, 1)).Days
                Dim ticks = CLng(Math.Round(dt.TimeOfDay.Ticks * 3 / 100000.0)) ' 1/300 s
                If ticks >= 25920000 Then days += 1 : ticks = 0
                out.Write(days)
                out.Write(CUInt(ticks))
            Case Else
                Dim d = Math.Round(CDec(v), scale)
                out.Write(CByte(If(d < 0, 0, 1)))
                Dim mantissa(15) As Byte, digits = BigInteger.Parse(Math.Abs(d).ToString("F" & scale, CultureInfo.InvariantCulture).Replace(".", "")).ToByteArray()
                Array.Copy(digits, mantissa, Math.Min(digits.Length, 16))
                out.Write(mantissa)
        End Select
    End Sub

End Class
