' SQL Server stand-in for ZaikoChk, not SQL Server itself: a small replacement that speaks just enough
' TDS on a loopback port for the program's System.Data.SqlClient (PRELOGIN without encryption, LOGIN7,
' SQL batch and RPC sp_executesql with VarChar, NVarChar and Int parameters) and hands each statement
' to SQLite through Microsoft.Data.Sqlite. Each catalog is one SQLite file, <data folder>/<catalog>.db.
' Usage: SqlServer <port> <data folder> [<catalog> <schema.sql>]; the optional pair creates that
' catalog from the schema when its file is missing. A login to any other missing catalog is refused.
Module Program

    Private DataFolder As String
    ' Japanese_CI_AS: VarChar values travel in code page 932.
    Private ReadOnly Collation As Byte() = {&H11, &H4, &HD0, 0, 0}
    Private ReadOnly VarCharEncoding As Encoding = GetVarCharEncoding()

    Sub Main(args As String())
        DataFolder = args(1)
        Directory.CreateDirectory(DataFolder)
        If args.Length >= 4 AndAlso Not File.Exists(CatalogFile(args(2))) Then
            Using db As New SqliteConnection("Data Source=" & CatalogFile(args(2)))
                db.Open()
                Using command As SqliteCommand = db.CreateCommand()
                    command.CommandText = File.ReadAllText(args(3))
                    command.ExecuteNonQuery()
                End Using
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0) & ", data in " & DataFolder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Threading.Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Private Function GetVarCharEncoding() As Encoding
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Return Encoding.GetEncoding(932)
    End Function

    Private Function CatalogFile(catalog As String) As String
        Return Path.Combine(DataFolder, catalog & ".db")
    End Function

    Private Sub Serve(client As TcpClient)
        Dim db As SqliteConnection = Nothing
        Try
            Dim stream As NetworkStream = client.GetStream()
            Do
                Dim type As Byte
                Dim payload As Byte() = ReadMessage(stream, type)
                If payload Is Nothing Then Exit Do
                ' Only these three message types get an answer; an attention (type 6) sent to
                ' cancel a query gets none here, while SQL Server acknowledges it with a DONE
                ' carrying the attention flag.
                Select Case type
                    Case &H12 ' PRELOGIN: version 15.0.2000, encryption not supported
                        Send(stream, New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2})
                    Case &H10 ' LOGIN7
                        db = Login(stream, payload)
                        If db Is Nothing Then Exit Do
                    Case &H1 ' SQL batch, after ALL_HEADERS
                        Dim start As Integer = BitConverter.ToInt32(payload, 0)
                        Send(stream, Execute(db, Encoding.Unicode.GetString(payload, start, payload.Length - start), New Dictionary(Of String, Object)))
                    Case &H3 ' RPC: sp_executesql
                        Dim sql As String = Nothing
                        Dim parameters As Dictionary(Of String, Object) = Nothing
                        Dim result As Byte()
                        Try
                            ReadRpc(payload, sql, parameters)
                            result = Execute(db, sql, parameters)
                        Catch ex As NotSupportedException
                            result = ErrorTokens(50000, 16, ex.Message)
                        End Try
                        Send(stream, result)
                End Select
            Loop
        Catch ex As Exception
            Console.WriteLine("Connection closed: " & ex.Message)
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads one message, joining its packets; Nothing when the client has gone.</summary>
    Private Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Do
            Dim header As Byte() = ReadExactly(stream, 8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            message.Write(ReadExactly(stream, header(2) * 256 + header(3) - 8))
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(stream As Stream, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = stream.Read(buffer, done, count - done)
            If n = 0 Then Return Nothing
            done += n
        End While
        Return buffer
    End Function

    ''' <summary>Sends a reply (packet type 4) in packets of at most 4096 bytes.</summary>
    Private Sub Send(stream As Stream, data As Byte())
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(4088, data.Length - offset)
            Dim last As Boolean = offset + size = data.Length
            stream.Write(New Byte() {4, CByte(If(last, 1, 0)), CByte((size + 8) >> 8), CByte((size + 8) And &HFF), 0, 0, packetId, 0})
            stream.Write(data, offset, size)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    Private Function Login(stream As Stream, payload As Byte()) As SqliteConnection
        ' Only the database name is read from LOGIN7; the user name and password are never
        ' checked, unlike SQL Server, which refuses a login with wrong credentials.
        Dim catalog As String = Encoding.Unicode.GetString(payload, BitConverter.ToUInt16(payload, 68), BitConverter.ToUInt16(payload, 70) * 2)
        If Not File.Exists(CatalogFile(catalog)) Then
            Send(stream, ErrorTokens(4060, 11, "Cannot open database """ & catalog & """ requested by the login. The login failed."))
            Return Nothing
        End If
        Dim db As New SqliteConnection("Data Source=" & CatalogFile(catalog) & ";Mode=ReadWrite")
        db.Open()
        Dim w As New BinaryWriter(New MemoryStream())
        Dim body As New BinaryWriter(New MemoryStream())
        body.Write(CByte(1))
        WriteBVarChar(body, catalog)
        WriteBVarChar(body, "")
        Token(w, &HE3, body) ' ENVCHANGE database
        body = New BinaryWriter(New MemoryStream())
        body.Write(New Byte() {7, 5})
        body.Write(Collation)
        body.Write(CByte(0))
        Token(w, &HE3, body) ' ENVCHANGE collation
        body = New BinaryWriter(New MemoryStream())
        body.Write(New Byte() {1, &H74, 0, 0, 4})
        WriteBVarChar(body, "SQL Server stand-in")
        body.Write(New Byte() {15, 0, 7, &HD0})
        Token(w, &HAD, body) ' LOGINACK, TDS 7.4
        Done(w, &HFD, 0, 0)
        Send(stream, CType(w.BaseStream, MemoryStream).ToArray())
        Return db
    End Function

    ''' <summary>Reads an sp_executesql call: the statement, the declarations, then the values.</summary>
    Private Sub ReadRpc(payload As Byte(), ByRef sql As String, ByRef parameters As Dictionary(Of String, Object))
        Dim r As New BinaryReader(New MemoryStream(payload))
        r.BaseStream.Position = r.ReadUInt32()
        Dim nameLength As Integer = r.ReadUInt16()
        ' The procedure name or number is skipped, so any RPC runs as if it were sp_executesql;
        ' SQL Server runs the procedure it names.
        r.ReadBytes(If(nameLength = &HFFFF, 2, nameLength * 2))
        r.ReadUInt16()
        parameters = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim index As Integer = 0
        While r.BaseStream.Position < payload.Length
            Dim name As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            r.ReadByte()
            Dim value As Object = ReadValue(r)
            If index = 0 Then sql = CStr(value)
            If index > 1 Then parameters(name) = value
            index += 1
        End While
    End Sub

    Private Function ReadValue(r As BinaryReader) As Object
        Dim type As Byte = r.ReadByte()
        Select Case type
            Case &H26 ' INTN
                r.ReadByte()
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CLng(r.ReadByte())
                    Case 2 : Return CLng(r.ReadInt16())
                    Case 4 : Return CLng(r.ReadInt32())
                    Case Else : Return r.ReadInt64()
                End Select
            Case &HA7, &HE7 ' BIGVARCHAR, NVARCHAR
                r.ReadUInt16()
                r.ReadBytes(5)
                Dim length As Integer = r.ReadUInt16()
                If length = &HFFFF Then Return DBNull.Value
                Return If(type = &HE7, Encoding.Unicode, VarCharEncoding).GetString(r.ReadBytes(length))
        End Select
        ' Parameters of any other TDS type, such as datetime or decimal, are refused here, while
        ' SQL Server accepts them.
        Throw New NotSupportedException("The SQL Server stand-in does not take parameters of TDS type " & type)
    End Function

    ''' <summary>
    ''' Runs each statement of the text on SQLite, with the owner prefix dbo. taken off, and returns the
    ''' reply tokens: rows and a count for each statement, or an error.
    ''' </summary>
    Private Function Execute(db As SqliteConnection, sql As String, parameters As Dictionary(Of String, Object)) As Byte()
        Dim w As New BinaryWriter(New MemoryStream())
        Try
            ' The text is cut at every semicolon, even inside a string literal, and dbo. is
            ' removed wherever it appears; SQL Server parses the batch and keeps schema names.
            For Each statement As String In Regex.Replace(sql, "\bdbo\.", "", RegexOptions.IgnoreCase).Split(";"c)
                If statement.Trim() = "" Then Continue For
                Using command As SqliteCommand = db.CreateCommand()
                    command.CommandText = statement
                    For Each parameter As KeyValuePair(Of String, Object) In parameters
                        command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                    Next
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        Done(w, &HFF, &H10, If(reader.FieldCount = 0, reader.RecordsAffected, WriteRows(w, reader)))
                    End Using
                End Using
            Next
        Catch ex As SqliteException
            ' Every SQLite error becomes message 50000, severity 16, with SQLite's text, while SQL
            ' Server reports its own number for each kind of failure.
            w.Write(ErrorTokens(50000, 16, ex.Message))
            Return CType(w.BaseStream, MemoryStream).ToArray()
        End Try
        Done(w, &HFD, 0, 0)
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    ''' <summary>
    ''' Writes COLMETADATA and a ROW token for each row. A column is sent as a bigint when its declared
    ''' type is an integer, or, for an expression, when all its values are integers; else as NVARCHAR.
    ''' </summary>
    Private Function WriteRows(w As BinaryWriter, reader As SqliteDataReader) As Integer
        Dim declared(reader.FieldCount - 1) As String
        For i As Integer = 0 To reader.FieldCount - 1
            Try
                declared(i) = reader.GetDataTypeName(i).ToUpperInvariant()
            Catch ex As InvalidOperationException
                declared(i) = ""
            End Try
        Next
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim values(reader.FieldCount - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
        End While
        Dim isInteger(reader.FieldCount - 1) As Boolean
        w.Write(CByte(&H81))
        w.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            Dim column As Integer = i
            ' Integer columns always go out as 8-byte INTN (bigint), even when declared int, and
            ' all others as NVARCHAR(4000); SQL Server sends each column's own type, such as a
            ' 4-byte int or varchar.
            isInteger(i) = If(declared(i) = "", rows.TrueForAll(Function(row) TypeOf row(column) Is Long OrElse row(column) Is DBNull.Value), declared(i).Contains("INT"))
            w.Write(0UI)
            w.Write(CUShort(1))
            If isInteger(i) Then
                w.Write(New Byte() {&H26, 8})
            Else
                w.Write(CByte(&HE7))
                w.Write(CUShort(8000))
                w.Write(Collation)
            End If
            WriteBVarChar(w, reader.GetName(i))
        Next
        For Each row As Object() In rows
            w.Write(CByte(&HD1))
            For i As Integer = 0 To row.Length - 1
                If isInteger(i) Then
                    w.Write(CByte(If(row(i) Is DBNull.Value, 0, 8)))
                    If row(i) IsNot DBNull.Value Then w.Write(Convert.ToInt64(row(i)))
                ElseIf row(i) Is DBNull.Value Then
                    w.Write(UShort.MaxValue)
                Else
                    Dim text As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(row(i), Globalization.CultureInfo.InvariantCulture))
                    w.Write(CUShort(text.Length))
                    w.Write(text)
                End If
            Next
        Next
        Return rows.Count
    End Function

    Private Function ErrorTokens(number As Integer, severity As Byte, message As String) As Byte()
        Dim w As New BinaryWriter(New MemoryStream())
        Dim body As New BinaryWriter(New MemoryStream())
        body.Write(number)
        body.Write(New Byte() {1, severity})
        body.Write(CUShort(message.Length))
        body.Write(Encoding.Unicode.GetBytes(message))
        WriteBVarChar(body, "")
        WriteBVarChar(body, "")
        body.Write(1)
        Token(w, &HAA, body)
        Done(w, &HFD, 2, 0)
        Return CType(w.BaseStream, MemoryStream).ToArray()
    End Function

    ''' <summary>Writes a token whose body is preceded by its two-byte length.</summary>
    Private Sub Token(w As BinaryWriter, type As Byte, body As BinaryWriter)
        Dim bytes As Byte() = CType(body.BaseStream, MemoryStream).ToArray()
        w.Write(type)
        w.Write(CUShort(bytes.Length))
        w.Write(bytes)
    End Sub

    ''' <summary>DONE (&amp;HFD) or DONEINPROC (&amp;HFF): status, current command, row count.</summary>
    Private Sub Done(w As BinaryWriter, type As Byte, status As UShort, count As Long)
        w.Write(type)
        w.Write(status)
        w.Write(CUShort(0))
        w.Write(count)
    End Sub

    Private Sub WriteBVarChar(w As BinaryWriter, text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

End Module
