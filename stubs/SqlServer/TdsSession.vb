' Stands in for the SQL Server database server: one client connection. Reads the TDS messages that
' System.Data.SqlClient sends (PRELOGIN, LOGIN7, SQL batch, RPC, transaction manager request, attention)
' and answers each from PostgreSQL: a stored procedure call runs the PostgreSQL function of the same
' name (lower-cased) with its parameters by name, cast to the function's argument types.
Imports System.Globalization
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Npgsql

Public Class TdsSession

    Private ReadOnly client As TcpClient
    Private stream As NetworkStream
    Private packetSize As Integer = 4096
    Private pg As NpgsqlConnection
    Private tx As NpgsqlTransaction
    Private txNumber As Long
    Private loginDatabase, currentDatabase As String
    Private msg As Byte()
    Private pos As Integer

    Public Sub New(c As TcpClient)
        client = c
    End Sub

    Public Sub Run()
        Try
            stream = client.GetStream()
            Do
                Dim type, status As Byte
                msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                pos = 0
                ' Resetting a pooled connection that is taken again only rolls back an open
                ' transaction and returns to the login's database, whereas SQL Server's reset also
                ' clears temporary tables, SET options and other session state.
                If (status And &H8) <> 0 Then ResetSession() ' a pooled connection taken again
                Dim w As New TokenWriter
                Select Case type
                    Case &H12 : PreLogin(w)
                    Case &H10
                        Dim ok = Login(w)
                        Send(w)
                        If Not ok Then Exit Do
                        packetSize = BitConverter.ToInt32(msg, 8) ' as the login's ENVCHANGE said
                        Continue Do
                    Case 1, 3, 14 : Execute(type, w)
                    Case 6 : w.Done(&HFD, &H20, 0, -1) ' attention acknowledged: nothing is still running
                    Case Else : Exit Do
                End Select
                Send(w)
            Loop
        Catch ex As Exception
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine("connection closed: " & ex.Message)
        Finally
            pg?.Dispose()
            client.Dispose()
        End Try
    End Sub

    Private Sub PreLogin(w As TokenWriter)
        ' options VERSION, ENCRYPTION (2 = not supported), INSTOPT, MARS; then their data
        w.Bytes(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, 13, 0, &HF, &HA1, 0, 0, 2, 0, 0)
    End Sub

    Private Function Login(w As TokenWriter) As Boolean
        Dim database = Encoding.Unicode.GetString(msg, BitConverter.ToUInt16(msg, 68), BitConverter.ToUInt16(msg, 70) * 2)
        Try
            ' The login's user name and password are never read, and any login opens PostgreSQL as
            ' the operating-system user, whereas SQL Server checks the credentials.
            OpenDatabase(database)
            loginDatabase = database
        Catch ex As Exception
            w.ErrorToken(4060, 11, "Cannot open database """ & database & """ requested by the login. The login failed. " & ex.Message)
            w.Done(&HFD, 2, 0, -1)
            Return False
        End Try
        w.EnvChange(1, database, "master")
        w.EnvChange(7, TokenWriter.Collation, New Byte() {})
        w.EnvChange(2, "us_english", "")
        w.LoginAck(BitConverter.ToUInt32(msg, 4))
        w.EnvChange(4, BitConverter.ToInt32(msg, 8).ToString(CultureInfo.InvariantCulture), "4096")
        w.Done(&HFD, 0, 0, -1)
        Return True
    End Function

    Private Sub OpenDatabase(name As String)
        Dim db = name.ToLowerInvariant()
        If db = "" OrElse db = "master" Then db = "postgres"
        Dim settings As New NpgsqlConnectionStringBuilder With {.Host = "/var/run/postgresql", .Username = Environment.UserName,
            .Database = db, .IncludeErrorDetail = True, .Pooling = False}
        Dim conn As New NpgsqlConnection(settings.ConnectionString)
        conn.Open()
        pg?.Dispose()
        pg = conn
        currentDatabase = name
    End Sub

    Private Sub ResetSession()
        tx?.Rollback()
        tx = Nothing
        If currentDatabase <> loginDatabase Then OpenDatabase(loginDatabase)
    End Sub

    Private Sub Execute(type As Byte, w As TokenWriter)
        Try
            pos = BitConverter.ToInt32(msg, 0) ' ALL_HEADERS skipped
            Select Case type
                Case 1 : Batch(Encoding.Unicode.GetString(msg, pos, msg.Length - pos), w)
                Case 3 : Rpc(w)
                Case Else : TransactionRequest(w)
            End Select
        Catch ex As Exception
            Console.Error.WriteLine("error: " & ex.Message)
            w.Reset()
            ' Every failure is reported as error 50000 with severity 16 and the PostgreSQL
            ' message, whereas SQL Server sends the specific error number and severity.
            w.ErrorToken(50000, 16, If(TryCast(ex, PostgresException)?.MessageText, ex.Message))
            w.Done(CByte(If(type = 3, &HFE, &HFD)), 2, 0, -1)
        End Try
    End Sub

    Private Sub Batch(text As String, w As TokenWriter)
        ' Only USE and CREATE DATABASE are rewritten; any other batch goes to PostgreSQL as
        ' written, so T-SQL that SQL Server would accept can fail here.
        Dim m = Regex.Match(text, "^\s*(CREATE\s+DATABASE|USE)\s+\[?(\w+)\]?", RegexOptions.IgnoreCase)
        If m.Success AndAlso m.Groups(1).Value.ToUpperInvariant() = "USE" Then
            OpenDatabase(m.Groups(2).Value)
            w.EnvChange(1, m.Groups(2).Value, "")
            w.Done(&HFD, 0, 0, -1)
            Return
        End If
        If m.Success Then text = "CREATE DATABASE " & Quote(m.Groups(2).Value.ToLowerInvariant()) ' file placement is PostgreSQL's
        Using cmd As New NpgsqlCommand(text, pg, tx), reader = cmd.ExecuteReader()
            WriteResults(reader, w, &HFD)
            w.Done(&HFD, If(reader.RecordsAffected >= 0, &H10, 0), 0, reader.RecordsAffected)
        End Using
    End Sub

    Private Sub Rpc(w As TokenWriter)
        Dim nameLength = ReadUShort()
        ' SQL Server also accepts a procedure given by its id number, but here that form is
        ' refused with an error.
        If nameLength = &HFFFF Then Throw New NotSupportedException("system procedure " & ReadUShort() & " is not served")
        Dim proc = Encoding.Unicode.GetString(msg, pos, nameLength * 2)
        pos += nameLength * 2 + 2 ' and the option flags
        proc = proc.Substring(proc.LastIndexOf("."c) + 1).Trim("["c, "]"c).ToLowerInvariant()
        Dim names As New List(Of String), values As New List(Of Object)
        While pos < msg.Length
            Dim name = ReadBVarChar().TrimStart("@"c).ToLowerInvariant()
            Dim status = msg(pos)
            pos += 1
            Dim value = ReadValue()
            If (status And 2) = 0 Then names.Add(name) : values.Add(value) ' a parameter left to its default is not passed
        End While
        ' the function's input argument names and types, and whether it returns rows
        Dim types As New Dictionary(Of String, String), isVoid = False
        Using cmd As New NpgsqlCommand("SELECT p.proargnames[1:p.pronargs], ARRAY(SELECT format_type(t, NULL) FROM unnest(p.proargtypes::oid[]) WITH ORDINALITY u(t, i) ORDER BY i), p.prorettype = 'void'::regtype FROM pg_proc p WHERE p.proname = @n AND pg_function_is_visible(p.oid)", pg, tx)
            cmd.Parameters.AddWithValue("n", proc)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim argNames = If(r.IsDBNull(0), New String() {}, r.GetFieldValue(Of String())(0))
                    If Not names.TrueForAll(Function(n) Array.IndexOf(argNames, n) >= 0) Then Continue While
                    Dim argTypes = r.GetFieldValue(Of String())(1)
                    types.Clear()
                    For i = 0 To argNames.Length - 1
                        types(argNames(i)) = argTypes(i)
                    Next
                    isVoid = r.GetBoolean(2)
                    If argNames.Length = names.Count Then Exit While
                End While
            End Using
        End Using
        Using cmd As New NpgsqlCommand("", pg, tx)
            Dim args As New List(Of String)
            For i = 0 To names.Count - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
                args.Add(Quote(names(i)) & " => @p" & i & If(types.ContainsKey(names(i)), "::" & types(names(i)), ""))
            Next
            cmd.CommandText = If(isVoid, "SELECT ", "SELECT * FROM ") & Quote(proc) & "(" & String.Join(", ", args) & ")"
            If isVoid Then
                cmd.ExecuteNonQuery()
            Else
                Using reader = cmd.ExecuteReader()
                    WriteResults(reader, w, &HFF)
                End Using
            End If
        End Using
        ' No return status or output parameter values are sent back, as SQL Server would send
        ' them, so output parameters get no value from the call.
        w.Done(&HFE, 0, 0, -1)
    End Sub

    Private Sub TransactionRequest(w As TokenWriter)
        Dim request = ReadUShort()
        If request = 5 Then ' begin
            tx = pg.BeginTransaction()
            txNumber += 1
            w.EnvChange(8, BitConverter.GetBytes(txNumber), New Byte() {})
        ElseIf request = 7 OrElse request = 8 Then ' commit, rollback
            If request = 7 Then tx.Commit() Else tx?.Rollback()
            tx = Nothing
            w.EnvChange(CByte(If(request = 7, 9, 10)), New Byte() {}, BitConverter.GetBytes(txNumber))
        Else
            ' Only begin, commit and rollback are served; other transaction manager requests, such
            ' as save points, end in an error here, unlike SQL Server.
            Throw New NotSupportedException("transaction request " & request & " is not served")
        End If
        w.Done(&HFD, 0, 0, -1)
    End Sub

    Private Shared Sub WriteResults(reader As NpgsqlDataReader, w As TokenWriter, doneToken As Byte)
        Do
            If reader.FieldCount > 0 Then
                Dim names(reader.FieldCount - 1) As String, types(reader.FieldCount - 1) As Type
                For i = 0 To names.Length - 1
                    names(i) = reader.GetName(i)
                    types(i) = reader.GetFieldType(i)
                Next
                Dim rows As New List(Of Object())
                While reader.Read()
                    Dim values(names.Length - 1) As Object
                    reader.GetValues(values)
                    rows.Add(values)
                End While
                w.Results(names, types, rows)
                w.Done(doneToken, &H11, &HC1, rows.Count)
            End If
        Loop While reader.NextResult()
    End Sub

    Private Function ReadValue() As Object
        Dim type = msg(pos)
        pos += 1
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F ' INTN, BITN, FLTN, MONEYN, DATETIMN
                Dim n = msg(pos + 1)
                pos += 2 + n
                Dim p = pos - n
                If n = 0 Then Return DBNull.Value
                Select Case type
                    Case &H26 : Return If(n = 1, CObj(msg(p)), If(n = 2, CObj(BitConverter.ToInt16(msg, p)), If(n = 4, CObj(BitConverter.ToInt32(msg, p)), BitConverter.ToInt64(msg, p))))
                    Case &H68 : Return msg(p) <> 0
                    Case &H6D : Return If(n = 4, CObj(BitConverter.ToSingle(msg, p)), BitConverter.ToDouble(msg, p))
                    Case &H6E : Return If(n = 4, BitConverter.ToInt32(msg, p), (CLng(BitConverter.ToInt32(msg, p)) << 32) Or BitConverter.ToUInt32(msg, p + 4)) / 10000D
                    Case Else
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(msg, p)).AddMinutes(BitConverter.ToUInt16(msg, p + 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(msg, p)).AddTicks(CLng(BitConverter.ToUInt32(msg, p + 4)) * 100000 \ 3)
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                Dim scale = msg(pos + 2), n = msg(pos + 3)
                pos += 4 + n
                If n = 0 Then Return DBNull.Value
                Dim m(15) As Byte
                Array.Copy(msg, pos - n + 1, m, 0, n - 1)
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), msg(pos - n) = 0, scale)
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD ' (N)VARCHAR, (N)CHAR, VARBINARY, BINARY
                Dim maxLength = ReadUShort()
                If type <> &HA5 AndAlso type <> &HAD Then pos += 5 ' collation
                Dim data As Byte()
                If maxLength = &HFFFF Then
                    data = ReadPlp()
                    If data Is Nothing Then Return DBNull.Value
                Else
                    Dim n = ReadUShort()
                    If n = &HFFFF Then Return DBNull.Value
                    data = msg.AsSpan(pos, n).ToArray()
                    pos += n
                End If
                If type = &HA5 OrElse type = &HAD Then Return data
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(data)
        End Select
        Throw New NotSupportedException("parameter type 0x" & type.ToString("X2") & " is not served")
    End Function

    Private Function ReadPlp() As Byte()
        Dim total = BitConverter.ToUInt64(msg, pos)
        pos += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim n = BitConverter.ToInt32(msg, pos)
            pos += 4
            If n = 0 Then Return data.ToArray()
            data.Write(msg, pos, n)
            pos += n
        Loop
    End Function

    Private Function ReadUShort() As Integer
        pos += 2
        Return BitConverter.ToUInt16(msg, pos - 2)
    End Function

    Private Function ReadBVarChar() As String
        Dim n = msg(pos)
        pos += 1 + n * 2
        Return Encoding.Unicode.GetString(msg, pos - n * 2, n * 2)
    End Function

    Private Shared Function Quote(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    Private Function ReadMessage(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim body As New MemoryStream
        Dim header(7) As Byte, first = True
        Do
            If Not ReadFully(header) Then Return Nothing
            If first Then type = header(0) : status = header(1) : first = False
            Dim data((CInt(header(2)) << 8 Or header(3)) - 9) As Byte
            If Not ReadFully(data) Then Return Nothing
            body.Write(data, 0, data.Length)
        Loop Until (header(1) And 1) <> 0
        Return body.ToArray()
    End Function

    Private Function ReadFully(buffer As Byte()) As Boolean
        Dim got = 0
        While got < buffer.Length
            Dim n = stream.Read(buffer, got, buffer.Length - got)
            If n = 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Private Sub Send(w As TokenWriter)
        Dim data = w.ToArray()
        Dim offset = 0, id = 1
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - offset)
            Dim packet(n + 7) As Byte
            packet(0) = 4
            packet(1) = CByte(If(offset + n >= data.Length, 1, 0))
            packet(2) = CByte((n + 8) >> 8)
            packet(3) = CByte((n + 8) And &HFF)
            packet(5) = 51
            packet(6) = CByte(id And &HFF)
            Array.Copy(data, offset, packet, 8, n)
            stream.Write(packet, 0, packet.Length)
            offset += n
            id += 1
        Loop Until offset >= data.Length
    End Sub

End Class
