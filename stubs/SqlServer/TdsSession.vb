' One client connection of the SQL Server stand-in: reads TDS messages (MS-TDS), runs their SQL on
' its own SQLite connection and answers with TDS tokens.
Class TdsSession

    ''' <summary>
    ''' Any LOGIN7 message is answered without being read, so user, password and requested database
    ''' are never checked and the reply always names XCA_DB, unlike SQL Server, which authenticates
    ''' the login and opens the database it asks for.
    ''' </summary>
    Private Const PacketSize As Integer = 4096
    Private Const DoneMore As UShort = &H1
    Private Const DoneError As UShort = &H2
    Private Const DoneCount As UShort = &H10
    Private Const TokenDone As Byte = &HFD
    Private Const TokenDoneProc As Byte = &HFE
    Private Const TokenDoneInProc As Byte = &HFF
    ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private Enum Kind
        SmallInt
        Int
        Bit
        Float
        DateTime
        Text
    End Enum

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly db As SqliteConnection
    Private ReadOnly reply As New MemoryStream
    Private ReadOnly output As New BinaryWriter(reply, Encoding.Unicode)
    Private transactionId As Long

    Sub New(client As TcpClient, connectionString As String)
        Me.client = client
        stream = client.GetStream()
        db = New SqliteConnection(connectionString)
    End Sub

    Sub Run()
        Try
            db.Open()
            Do
                Dim type As Byte
                Dim message = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Dim request As New BinaryReader(New MemoryStream(message), Encoding.Unicode)
                Select Case type
                    Case 18 : WritePrelogin()
                    Case 16 : WriteLoginAck()
                    Case 1 : SqlBatch(request)
                    Case 3 : Rpc(request)
                    Case 14 : TransactionRequest(request)
                    ' An attention message is answered with a DONE carrying the attention bit, but
                    ' messages are handled one at a time, so the request it meant to stop has
                    ' already finished; SQL Server instead cancels the request that is still
                    ' running.
                    Case 6 : WriteDone(TokenDone, &H20, 0)
                    Case Else : Throw New IOException("unsupported TDS message type " & type)
                End Select
                Send()
            Loop
        Catch ex As IOException
            Console.Error.WriteLine("SqlServer stand-in: " & ex.Message)
        Finally
            db.Dispose()
            client.Dispose()
        End Try
    End Sub

    ''' <summary>Joins the packets of one message; Nothing once the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadExactly(header) Then Return Nothing
            type = header(0)
            Dim body(((CInt(header(2)) << 8) Or header(3)) - 9) As Byte
            If Not ReadExactly(body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadExactly(buffer As Byte()) As Boolean
        Dim done = 0
        While done < buffer.Length
            Dim count = stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Return False
            done += count
        End While
        Return True
    End Function

    ''' <summary>Sends the tokens written so far as one tabular-result message.</summary>
    Private Sub Send()
        Dim data = reply.ToArray()
        reply.SetLength(0)
        Dim offset = 0
        Dim packetId As Byte = 1
        Do
            Dim size = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last = offset + size = data.Length
            Dim length = size + 8
            Dim header As Byte() = {4, CByte(If(last, 1, 0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, packetId, 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, size)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    Private Sub WritePrelogin()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off), then their data.
        Dim options As Byte()() = {
            New Byte() {0, 15, 0, 7, &HD0, 0, 0},
            New Byte() {1, 2},
            New Byte() {2, 0},
            New Byte() {3},
            New Byte() {4, 0}}
        Dim offset = options.Length * 5 + 1
        For Each item In options
            Dim length = item.Length - 1
            output.Write(New Byte() {item(0), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(length)})
            offset += length
        Next
        output.Write(CByte(&HFF))
        For Each item In options
            output.Write(item, 1, item.Length - 1)
        Next
    End Sub

    Private Sub WriteLoginAck()
        Dim program = "SqlServer stand-in"
        output.Write(CByte(&HAD))
        output.Write(CUShort(1 + 4 + 1 + program.Length * 2 + 4))
        output.Write(New Byte() {1, &H74, 0, 0, 4})
        WriteBVarChar(program)
        output.Write(New Byte() {15, 0, 7, &HD0})
        ' The database is now XCA_DB.
        output.Write(CByte(&HE3))
        output.Write(CUShort(1 + 1 + 12 + 1 + 12))
        output.Write(CByte(1))
        WriteBVarChar("XCA_DB")
        WriteBVarChar("master")
        ' The default collation, which the client writes into its character parameters.
        output.Write(CByte(&HE3))
        output.Write(CUShort(1 + 1 + 5 + 1))
        output.Write(New Byte() {7, 5})
        output.Write(Collation)
        output.Write(CByte(0))
        WriteDone(TokenDone, 0, 0)
    End Sub

    Private Sub SqlBatch(request As BinaryReader)
        SkipAllHeaders(request)
        Dim text = Encoding.Unicode.GetString(request.ReadBytes(CInt(request.BaseStream.Length - request.BaseStream.Position)))
        Execute(text, New List(Of KeyValuePair(Of String, Object)), False)
    End Sub

    ''' <summary>Only sp_executesql is served: its statement, its declarations, then the values.</summary>
    Private Sub Rpc(request As BinaryReader)
        SkipAllHeaders(request)
        Dim nameLength = request.ReadUInt16()
        Dim name = If(nameLength = &HFFFF, "#" & request.ReadUInt16(), ReadChars(request, nameLength))
        request.ReadUInt16()
        Dim values As New List(Of KeyValuePair(Of String, Object))
        While request.BaseStream.Position < request.BaseStream.Length
            Dim parameterName = ReadChars(request, request.ReadByte())
            request.ReadByte()
            values.Add(New KeyValuePair(Of String, Object)(parameterName, ReadValue(request)))
        End While
        If name <> "#10" AndAlso Not name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            WriteError("Could not find stored procedure '" & name & "'.")
            WriteDone(TokenDoneProc, DoneError, 0)
            Return
        End If
        Execute(CStr(values(0).Value), values.Skip(2).ToList(), True)
    End Sub

    ''' <summary>Begin, commit and rollback of a transaction, with the ENVCHANGE the client waits for.</summary>
    Private Sub TransactionRequest(request As BinaryReader)
        SkipAllHeaders(request)
        Dim requestType = request.ReadUInt16()
        Dim statement As String
        Dim change As Byte
        Select Case requestType
            Case 5
                statement = "BEGIN"
                change = 8
                transactionId += 1
            Case 7
                statement = "COMMIT"
                change = 9
            Case 8
                statement = "ROLLBACK"
                change = 10
            Case Else
                ' Other transaction manager requests, such as saving a savepoint, get an error
                ' here, where SQL Server carries them out; the isolation level sent with a begin
                ' request is never read either.
                WriteError("Transaction request " & requestType & " is not supported.")
                WriteDone(TokenDone, DoneError, 0)
                Return
        End Select
        Try
            Using command = db.CreateCommand()
                command.CommandText = statement
                command.ExecuteNonQuery()
            End Using
        Catch ex As SqliteException
            WriteError(ex.Message)
            WriteDone(TokenDone, DoneError, 0)
            Return
        End Try
        output.Write(CByte(&HE3))
        output.Write(CUShort(11))
        output.Write(change)
        If change = 8 Then output.Write(CByte(8)) : output.Write(transactionId) : output.Write(CByte(0))
        If change <> 8 Then output.Write(CByte(0)) : output.Write(CByte(8)) : output.Write(transactionId)
        WriteDone(TokenDone, 0, 0)
    End Sub

    ''' <summary>
    ''' Runs each statement of the batch and writes its result set or its count. An error ends the
    ''' batch with an ERROR token, which the client raises as SqlException.
    ''' </summary>
    Private Sub Execute(batch As String, parameters As List(Of KeyValuePair(Of String, Object)), rpc As Boolean)
        Dim doneToken = If(rpc, TokenDoneInProc, TokenDone)
        Try
            For Each statement In TSql.Statements(batch)
                Using command = db.CreateCommand()
                    command.CommandText = TSql.Translate(statement)
                    For Each parameter In parameters
                        command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                    Next
                    Using reader = command.ExecuteReader()
                        If reader.FieldCount > 0 Then
                            WriteDone(doneToken, DoneMore Or DoneCount, WriteResultSet(reader))
                        ElseIf reader.RecordsAffected >= 0 Then
                            WriteDone(doneToken, DoneMore Or DoneCount, reader.RecordsAffected)
                        End If
                    End Using
                End Using
            Next
        Catch ex As Exception When TypeOf ex Is SqliteException OrElse TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is FormatException
            ' The message is SQLite's own text, not SQL Server's wording for the same failure, so
            ' anything that reads SqlException.Message sees SQLite's phrasing.
            WriteError(ex.Message)
            WriteDone(If(rpc, TokenDoneProc, TokenDone), DoneError, 0)
            Return
        End Try
        If rpc Then
            output.Write(CByte(&H79))
            output.Write(0)
            WriteDone(TokenDoneProc, 0, 0)
        Else
            WriteDone(TokenDone, 0, 0)
        End If
    End Sub

    ''' <summary>COLMETADATA then one ROW per row; returns the number of rows.</summary>
    Private Function WriteResultSet(reader As SqliteDataReader) As Integer
        Dim rows As New List(Of Object())
        Dim declared(reader.FieldCount - 1) As String
        While reader.Read()
            Dim row(reader.FieldCount - 1) As Object
            reader.GetValues(row)
            If rows.Count = 0 Then
                For i = 0 To declared.Length - 1
                    declared(i) = reader.GetDataTypeName(i)
                Next
            End If
            rows.Add(row)
        End While
        Dim kinds(reader.FieldCount - 1) As Kind
        Dim isMax(reader.FieldCount - 1) As Boolean
        output.Write(CByte(&H81))
        output.Write(CUShort(reader.FieldCount))
        For i = 0 To kinds.Length - 1
            Dim column = i
            Dim values = rows.Select(Function(r) r(column)).Where(Function(v) Not IsDBNull(v))
            kinds(i) = KindOf(declared(i))
            isMax(i) = kinds(i) = Kind.Text AndAlso values.Any(Function(v) Convert.ToString(v, CultureInfo.InvariantCulture).Length > 4000)
            output.Write(0)
            output.Write(CUShort(1))
            Select Case kinds(i)
                Case Kind.SmallInt, Kind.Int
                    output.Write(New Byte() {&H26, FixedLength(kinds(i))})
                Case Kind.Bit
                    output.Write(New Byte() {&H68, 1})
                Case Kind.Float
                    output.Write(New Byte() {&H6D, 8})
                Case Kind.DateTime
                    output.Write(New Byte() {&H6F, 8})
                Case Kind.Text
                    output.Write(CByte(&HE7))
                    ' Text columns report a maximum of 8000 bytes, or MAX when any value is longer
                    ' than 4000 characters, and not the declared length of the column as SQL
                    ' Server reports it.
                    output.Write(If(isMax(i), UShort.MaxValue, CUShort(8000)))
                    output.Write(Collation)
            End Select
            WriteBVarChar(reader.GetName(i))
        Next
        For Each row In rows
            output.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                WriteValue(kinds(i), isMax(i), row(i))
            Next
        Next
        Return rows.Count
    End Function

    ''' <summary>
    ''' A column of a table keeps its declared type (as the schema writes it); an expression takes
    ''' the type of its value in the first row.
    ''' </summary>
    Private Shared Function KindOf(declared As String) As Kind
        Select Case declared
            Case "smallint" : Return Kind.SmallInt
            Case "int", "INTEGER" : Return Kind.Int
            Case "bit" : Return Kind.Bit
            Case "float", "REAL" : Return Kind.Float
            Case "datetime" : Return Kind.DateTime
        End Select
        Return Kind.Text
    End Function

    Private Shared Function FixedLength(type As Kind) As Byte
        Return If(type = Kind.SmallInt, CByte(2), CByte(4))
    End Function

    Private Sub WriteValue(type As Kind, isLong As Boolean, value As Object)
        If IsDBNull(value) Then
            If type <> Kind.Text Then
                output.Write(CByte(0))
            ElseIf isLong Then
                output.Write(ULong.MaxValue)
            Else
                output.Write(UShort.MaxValue)
            End If
            Return
        End If
        Select Case type
            Case Kind.SmallInt, Kind.Int
                Dim number = Convert.ToInt64(value, CultureInfo.InvariantCulture)
                Dim size = FixedLength(type)
                output.Write(size)
                output.Write(BitConverter.GetBytes(number), 0, size)
            Case Kind.Bit
                output.Write(New Byte() {1, CByte(If(Convert.ToInt64(value, CultureInfo.InvariantCulture) <> 0, 1, 0))})
            Case Kind.Float
                output.Write(CByte(8))
                output.Write(Convert.ToDouble(value, CultureInfo.InvariantCulture))
            Case Kind.DateTime
                Dim moment = If(TypeOf value Is String, Date.Parse(CStr(value), CultureInfo.InvariantCulture), Convert.ToDateTime(value, CultureInfo.InvariantCulture))
                output.Write(CByte(8))
                output.Write((moment.Date - New Date(1900, 1, 1)).Days)
                output.Write(CUInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 3 / 10)))
            Case Kind.Text
                Dim bytes = Encoding.Unicode.GetBytes(Convert.ToString(value, CultureInfo.InvariantCulture))
                If isLong Then
                    output.Write(CULng(bytes.Length))
                    If bytes.Length > 0 Then output.Write(bytes.Length) : output.Write(bytes)
                    output.Write(0)
                Else
                    output.Write(CUShort(bytes.Length))
                    output.Write(bytes)
                End If
        End Select
    End Sub

    ''' <summary>Reads one RPC parameter value: INTN, or character data (PLP when its length is MAX).</summary>
    Private Shared Function ReadValue(request As BinaryReader) As Object
        Dim type = request.ReadByte()
        Select Case type
            Case &H26
                request.ReadByte()
                Select Case request.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 1 : Return request.ReadByte()
                    Case 2 : Return request.ReadInt16()
                    Case 4 : Return request.ReadInt32()
                    Case Else : Return request.ReadInt64()
                End Select
            Case &HE7, &HEF, &HA7, &HAF
                Dim maxLength = request.ReadUInt16()
                request.ReadBytes(5)
                Dim bytes As Byte()
                If maxLength = UShort.MaxValue Then
                    bytes = ReadPlp(request)
                Else
                    Dim length = request.ReadUInt16()
                    bytes = If(length = UShort.MaxValue, Nothing, request.ReadBytes(length))
                End If
                If bytes Is Nothing Then Return DBNull.Value
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode, Encoding.Latin1).GetString(bytes)
            Case Else
                ' Any other parameter type, such as bit, float or datetime, raises an IOException
                ' that Run catches, which ends the whole session; SQL Server accepts these
                ' parameters.
                Throw New IOException("unsupported parameter type 0x" & type.ToString("X2"))
        End Select
    End Function

    Private Shared Function ReadPlp(request As BinaryReader) As Byte()
        If request.ReadUInt64() = ULong.MaxValue Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk = request.ReadInt32()
            If chunk = 0 Then Return data.ToArray()
            data.Write(request.ReadBytes(chunk), 0, chunk)
        Loop
    End Function

    Private Shared Sub SkipAllHeaders(request As BinaryReader)
        Dim total = request.ReadInt32()
        request.ReadBytes(total - 4)
    End Sub

    Private Shared Function ReadChars(request As BinaryReader, count As Integer) As String
        Return Encoding.Unicode.GetString(request.ReadBytes(count * 2))
    End Function

    Private Sub WriteBVarChar(text As String)
        output.Write(CByte(text.Length))
        output.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Sub WriteError(message As String)
        Dim server = "127.0.0.1"
        output.Write(CByte(&HAA))
        output.Write(CUShort(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4))
        output.Write(50000)
        output.Write(New Byte() {1, 16})
        output.Write(CUShort(message.Length))
        output.Write(Encoding.Unicode.GetBytes(message))
        WriteBVarChar(server)
        WriteBVarChar("")
        output.Write(1)
    End Sub

    Private Sub WriteDone(token As Byte, status As UShort, count As Long)
        output.Write(token)
        output.Write(status)
        output.Write(CUShort(0))
        output.Write(count)
    End Sub

End Class
