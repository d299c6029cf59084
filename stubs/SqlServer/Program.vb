' Stands in for SQL Server on this machine. It listens on 127.0.0.1 and speaks the part of TDS
' that Mono's System.Data.SqlClient uses for DALROTIA's jobs (PRELOGIN without encryption, LOGIN7
' with any login, SQL_BATCH and RPC sp_executesql), and runs every statement on a SQLite file,
' which it creates from src/TablaTest.sql when the file is new.
' Usage: SqlServer <port> <database file>
Module Program

    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409 with its flags, then the sort id.
    Private ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Const PacketSize As Integer = 4096
    Private Database As SqliteConnection
    Private ReadOnly DatabaseLock As New Object

    Sub Main(args As String())
        Dim isNew As Boolean = Not File.Exists(args(1))
        Database = New SqliteConnection("Data Source=" & args(1))
        Database.Open()
        If isNew Then
            Dim schema As String = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "TablaTest.sql"))
            schema = Regex.Replace(schema, "\bint\s+IDENTITY\s*\([^)]*\)([^,]*PRIMARY KEY)", "INTEGER$1 AUTOINCREMENT", RegexOptions.IgnoreCase)
            Using command As New SqliteCommand(ToSqlite(schema), Database)
                command.ExecuteNonQuery()
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim connection As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            connection.Start()
        Loop
    End Sub

    ' T-SQL forms the project's SQL uses that SQLite spells otherwise.
    Private Function ToSqlite(sql As String) As String
        sql = Regex.Replace(sql, "(\[dbo\]|\bdbo)\.", "", RegexOptions.IgnoreCase)
        Return Regex.Replace(sql, "\bSCOPE_IDENTITY\(\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
    End Function

    Private Sub Serve(client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message As Byte() = ReadMessage(stream, type)
                    Dim reply As New MemoryStream()
                    Dim w As New BinaryWriter(reply)
                    Select Case type
                        Case &H12 ' PRELOGIN: version, encryption not supported, no instance, no MARS
                            w.Write(New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF,
                                                15, 0, 7, &HD0, 0, 0, 2, 0, 0})
                        Case &H10 ' LOGIN7: any login is accepted
                            EnvChange(w, 1, BVarChar("DALROTIA"), BVarChar("master"))
                            EnvChange(w, 7, New Byte() {5}.Concat(Collation).ToArray(), New Byte() {0})
                            Dim ack As Byte() = New Byte() {1, &H74, 0, 0, 4}.Concat(BVarChar("SQL Server stand-in")).Concat(New Byte() {15, 0, 7, &HD0}).ToArray()
                            w.Write(CByte(&HAD))
                            w.Write(CUShort(ack.Length))
                            w.Write(ack)
                            EnvChange(w, 4, BVarChar(PacketSize.ToString()), BVarChar(PacketSize.ToString()))
                            Done(w, &HFD, 0, 0, 0)
                        Case &H1 ' SQL_BATCH: ALL_HEADERS, then the text
                            Dim start As Integer = BitConverter.ToInt32(message, 0)
                            Run(w, Encoding.Unicode.GetString(message, start, message.Length - start), New List(Of SqliteParameter), False)
                        Case &H3 ' RPC: sp_executesql only
                            Dim pos As Integer = BitConverter.ToInt32(message, 0)
                            If BitConverter.ToUInt16(message, pos) <> &HFFFF OrElse BitConverter.ToUInt16(message, pos + 2) <> 10 Then
                                Throw New NotSupportedException("Only sp_executesql is served.")
                            End If
                            pos += 6
                            Dim values As New List(Of SqliteParameter)
                            Do While pos < message.Length
                                Dim name As String = Encoding.Unicode.GetString(message, pos + 1, message(pos) * 2)
                                pos += 2 + message(pos) * 2
                                values.Add(New SqliteParameter(name, ReadValue(message, pos)))
                            Loop
                            Run(w, CStr(values(0).Value), values.Skip(2).ToList(), True)
                        Case Else
                            Throw New NotSupportedException("TDS packet type " & type)
                    End Select
                    WriteMessage(stream, reply.ToArray())
                Loop
            Catch ex As Exception
                ' The client went away, or sent what this stand-in doesn't serve: drop the connection.
                If Not TypeOf ex Is EndOfStreamException Then Console.Error.WriteLine(ex.Message)
            End Try
        End Using
    End Sub

    Private Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            stream.ReadExactly(header, 0, 8)
            type = header(0)
            Dim body((header(2) * 256 + header(3)) - 9) As Byte
            stream.ReadExactly(body, 0, body.Length)
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    ' Tabular result packets of at most PacketSize bytes, the last marked end of message.
    Private Sub WriteMessage(stream As Stream, payload As Byte())
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim length As Integer = Math.Min(PacketSize - 8, payload.Length - offset)
            Dim last As Boolean = offset + length = payload.Length
            Dim total As Integer = length + 8
            stream.Write(New Byte() {4, If(last, 1, 0), CByte(total >> 8), CByte(total And &HFF), 0, 0, packetId, 0}, 0, 8)
            stream.Write(payload, offset, length)
            offset += length
            packetId = CByte((packetId + 1) And &HFF)
        Loop Until offset = payload.Length
    End Sub

    ' A parameter's TYPE_INFO and value, of the types the table adapters send.
    Private Function ReadValue(message As Byte(), ByRef pos As Integer) As Object
        Dim type As Byte = message(pos)
        pos += 1
        Select Case type
            Case &H26 ' INTN
                Dim length As Byte = message(pos + 1)
                pos += 2 + length
                If length = 0 Then Return DBNull.Value
                Return If(length = 8, BitConverter.ToInt64(message, pos - 8), CLng(BitConverter.ToInt32(message, pos - 4)))
            Case &H6A, &H6C ' DECIMALN, NUMERICN: sign, then the magnitude as little-endian integers
                Dim scale As Byte = message(pos + 2)
                Dim length As Byte = message(pos + 3)
                pos += 4 + length
                If length = 0 Then Return DBNull.Value
                Dim start As Integer = pos - length
                Dim magnitude(3) As Integer
                Buffer.BlockCopy(message, start + 1, magnitude, 0, length - 1)
                Return New Decimal(magnitude(0), magnitude(1), magnitude(2), message(start) = 0, scale)
            Case &HE7 ' NVARCHAR: maximum length, collation, then the value
                Dim length As Integer = BitConverter.ToUInt16(message, pos + 7)
                pos += 9
                If length = &HFFFF Then Return DBNull.Value
                pos += length
                Return Encoding.Unicode.GetString(message, pos - length, length)
            Case Else
                Throw New NotSupportedException("TDS parameter type " & type)
        End Select
    End Function

    ' Runs each statement of the text in turn: result sets go out as COLMETADATA and ROW tokens,
    ' each statement ends in a DONE (DONEINPROC within an RPC) with its row count, and the first
    ' failing statement ends the request with an ERROR token.
    Private Sub Run(w As BinaryWriter, sql As String, parameters As List(Of SqliteParameter), isRpc As Boolean)
        Dim statements As String() = Regex.Split(ToSqlite(sql), ";(?=(?:[^']*'[^']*')*[^']*$)").Where(Function(s) s.Trim() <> "").ToArray()
        Dim doneToken As Byte = If(isRpc, &HFF, &HFD)
        SyncLock DatabaseLock
            For i As Integer = 0 To statements.Length - 1
                Dim more As Boolean = isRpc OrElse i < statements.Length - 1
                Try
                    Using command As New SqliteCommand(statements(i), Database)
                        For Each parameter As SqliteParameter In parameters
                            command.Parameters.Add(New SqliteParameter(parameter.ParameterName, parameter.Value))
                        Next
                        Using reader As SqliteDataReader = command.ExecuteReader()
                            If reader.FieldCount = 0 Then
                                Done(w, doneToken, If(more, 1, 0) Or &H10, 0, reader.RecordsAffected)
                            Else
                                Done(w, doneToken, If(more, 1, 0) Or &H10, &HC1, WriteRows(w, reader))
                            End If
                        End Using
                    End Using
                Catch ex As Exception
                    Dim text As Byte() = Encoding.Unicode.GetBytes(ex.Message)
                    Dim server As Byte() = BVarChar("DALROTIA")
                    w.Write(CByte(&HAA))
                    w.Write(CUShort(4 + 1 + 1 + 2 + text.Length + server.Length + 1 + 4))
                    w.Write(50000)
                    w.Write(CByte(1)) ' state
                    w.Write(CByte(16)) ' class: an error in the statement
                    w.Write(CUShort(ex.Message.Length))
                    w.Write(text)
                    w.Write(server)
                    w.Write(CByte(0)) ' no procedure
                    w.Write(i + 1) ' line
                    Done(w, doneToken, If(isRpc, 3, 2), 0, 0)
                    Exit For
                End Try
            Next
        End SyncLock
        If isRpc Then Done(w, &HFE, 0, 0, 0)
    End Sub

    ' Column types come from the declared types: integers, decimals with their precision and
    ' scale (18, 0 where none is declared), and everything else as nvarchar.
    Private Function WriteRows(w As BinaryWriter, reader As SqliteDataReader) As Integer
        Dim kinds(reader.FieldCount - 1) As Char
        Dim sizes(reader.FieldCount - 1) As Integer
        w.Write(CByte(&H81))
        w.Write(CUShort(reader.FieldCount))
        Dim schema As DataTable = reader.GetSchemaTable()
        For c As Integer = 0 To reader.FieldCount - 1
            ' The reader drops a declared type's size, so a table's column is looked up in full.
            Dim declared As String = reader.GetDataTypeName(c)
            If Not IsDBNull(schema.Rows(c)("BaseTableName")) Then
                Using lookup As New SqliteCommand("SELECT type FROM pragma_table_info(@table) WHERE name = @column", Database)
                    lookup.Parameters.AddWithValue("@table", schema.Rows(c)("BaseTableName"))
                    lookup.Parameters.AddWithValue("@column", schema.Rows(c)("BaseColumnName"))
                    declared = CStr(lookup.ExecuteScalar())
                End Using
            End If
            declared = declared.ToUpperInvariant()
            Dim size As Match = Regex.Match(declared, "\((\d+)\s*(?:,\s*(\d+))?\)")
            w.Write(0UI) ' user type
            w.Write(CUShort(1)) ' nullable
            If declared.Contains("INT") Then
                kinds(c) = "I"c
                w.Write(New Byte() {&H26, 4})
            ElseIf declared.StartsWith("DEC") OrElse declared.StartsWith("NUM") Then
                kinds(c) = "D"c
                sizes(c) = If(size.Groups(2).Success, CInt(size.Groups(2).Value), 0)
                w.Write(New Byte() {&H6A, 17, If(size.Success, CByte(size.Groups(1).Value), CByte(18)), CByte(sizes(c))})
            Else
                kinds(c) = "N"c
                w.Write(CByte(&HE7))
                w.Write(CUShort(If(size.Success, CInt(size.Groups(1).Value), 4000) * 2))
                w.Write(Collation)
            End If
            w.Write(BVarChar(reader.GetName(c)))
        Next
        Dim count As Integer = 0
        Do While reader.Read()
            count += 1
            w.Write(CByte(&HD1))
            For c As Integer = 0 To reader.FieldCount - 1
                If reader.IsDBNull(c) Then
                    If kinds(c) = "N"c Then w.Write(&HFFFFUS) Else w.Write(CByte(0))
                ElseIf kinds(c) = "I"c Then
                    w.Write(CByte(4))
                    w.Write(CInt(reader.GetInt64(c)))
                ElseIf kinds(c) = "D"c Then
                    Dim value As Decimal = Math.Round(reader.GetDecimal(c), sizes(c))
                    Dim bits As Integer() = Decimal.GetBits(Decimal.Truncate(Math.Abs(value) * CDec(10 ^ sizes(c))))
                    w.Write(CByte(17))
                    w.Write(CByte(If(value < 0, 0, 1)))
                    w.Write(bits(0))
                    w.Write(bits(1))
                    w.Write(bits(2))
                    w.Write(0)
                Else
                    Dim text As Byte() = Encoding.Unicode.GetBytes(reader.GetString(c))
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
            Next
        Loop
        Return count
    End Function

    ' DONE, DONEPROC or DONEINPROC: status (1 more, 2 error, 0x10 count valid), command, row count.
    Private Sub Done(w As BinaryWriter, token As Byte, status As Integer, command As Integer, count As Long)
        w.Write(token)
        w.Write(CUShort(status))
        w.Write(CUShort(command))
        w.Write(count)
    End Sub

    Private Sub EnvChange(w As BinaryWriter, type As Byte, newValue As Byte(), oldValue As Byte())
        w.Write(CByte(&HE3))
        w.Write(CUShort(1 + newValue.Length + oldValue.Length))
        w.Write(type)
        w.Write(newValue)
        w.Write(oldValue)
    End Sub

    Private Function BVarChar(text As String) As Byte()
        Return {CByte(text.Length)}.Concat(Encoding.Unicode.GetBytes(text)).ToArray()
    End Function
End Module
