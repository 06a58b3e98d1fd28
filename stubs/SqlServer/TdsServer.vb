' A small stand-in for SQL Server, not SQL Server itself: SQL Server can't be had on the machines that build and
' test the Cars back end. It listens on localhost and answers the TDS messages that System.Data.SqlClient sends
' for what CarSizeTableAdapter does: the pre-login (encryption not supported, so the client logs in without TLS),
' the login (always accepted), SQL batches and sp_executesql calls with nvarchar, int and float parameters.
' Each statement runs on an in-memory SQLite database made from a T-SQL script; T-SQL's [bracketed] names and
' @parameters read as SQLite, and the schema dbo is an attached SQLite database.
Public Class TdsServer

    ' The collation of the server's nvarchar columns and of its login: SQL_Latin1_General_CP1_CI_AS (LCID 1033, case
    ' ignored, sort id 52), SQL Server's default.
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly _database As SqliteConnection

    Private ReadOnly _listener As TcpListener

    Public Sub New(ByVal scriptPath As String, ByVal port As Integer)
        _database = New SqliteConnection("Data Source=:memory:")
        _database.Open()
        ' SQLite keeps no length of a T-SQL char(n) column and compares it with case, unlike SQL Server and the
        ' Collation it reports: each such column gets a CHECK of its length and COLLATE NOCASE.
        Dim script As String = Regex.Replace(File.ReadAllText(scriptPath), "(\[?\w+\]?)\s+(n?(var)?char\((\d+)\))", "$1 $2 COLLATE NOCASE CHECK (length($1) <= $4)", RegexOptions.IgnoreCase)
        Using command As New SqliteCommand("ATTACH DATABASE ':memory:' AS dbo;" & script, _database)
            command.ExecuteNonQuery()
        End Using
        _listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public Sub Start()
        _listener.Start()
        Dim accepting As New Thread(AddressOf Accept) With {.IsBackground = True}
        accepting.Start()
    End Sub

    Private Sub Accept()
        Do
            Dim client As TcpClient = _listener.AcceptTcpClient()
            Dim serving As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            serving.Start()
        Loop
    End Sub

    ' Answers one client's messages until it disconnects: 18 pre-login, 16 login, 1 SQL batch, 3 RPC call.
    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim type As Byte
            Dim message As Byte() = Nothing
            Try
                Do
                    ReadMessage(stream, type, message)
                    Dim reply As New BinaryWriter(New MemoryStream())
                    Select Case type
                        Case 18
                            ' VERSION at offset 11, 6 bytes; ENCRYPTION at offset 17, 1 byte: 2, not supported.
                            reply.Write(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 16, 0, 0, 0, 0, 0, 2})
                        Case 16
                            WriteLoginAck(reply)
                        Case 1, 3
                            Dim status As UShort = 0
                            Try
                                If type = 1 Then
                                    Dim start As Integer = BitConverter.ToInt32(message, 0)
                                    Execute(reply, Encoding.Unicode.GetString(message, start, message.Length - start), {}, &HFD)
                                Else
                                    ExecuteSql(reply, message)
                                End If
                            Catch ex As Exception
                                WriteError(reply, ex)
                                status = 2
                            End Try
                            WriteDone(reply, If(type = 1, &HFD, &HFE), status, 0, 0)
                    End Select
                    Send(stream, CType(reply.BaseStream, MemoryStream).ToArray())
                Loop
            Catch ex As IOException
                ' The client has gone.
            End Try
        End Using
    End Sub

    ' Reads the packets of one message, up to the one marked end of message.
    Private Shared Sub ReadMessage(ByVal stream As Stream, ByRef type As Byte, ByRef message As Byte())
        Dim data As New MemoryStream()
        Dim header(7) As Byte
        Do
            stream.ReadExactly(header, 0, 8)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            stream.ReadExactly(body, 0, body.Length)
            data.Write(body, 0, body.Length)
            type = header(0)
        Loop Until (header(1) And 1) = 1
        message = data.ToArray()
    End Sub

    ' Sends a reply as tabular-result packets of at most 4096 bytes, the last one marked end of message.
    Private Shared Sub Send(ByVal stream As Stream, ByVal payload As Byte())
        Dim offset As Integer = 0
        Dim packet As Byte = 1
        Do
            Dim size As Integer = Math.Min(4088, payload.Length - offset)
            Dim last As Boolean = (offset + size = payload.Length)
            stream.Write(New Byte() {4, If(last, 1, 0), (size + 8) >> 8, (size + 8) And 255, 0, 0, packet, 0}, 0, 8)
            stream.Write(payload, offset, size)
            offset += size
            packet = CByte((packet + 1) And 255)
            If last Then Exit Do
        Loop
    End Sub

    ' ENVCHANGE of the collation, LOGINACK for TDS 7.4, DONE.
    Private Shared Sub WriteLoginAck(ByVal reply As BinaryWriter)
        reply.Write(New Byte() {&HE3, 8, 0, 7, 5})
        reply.Write(Collation)
        reply.Write(CByte(0))
        Dim name As String = "SQL Server stand-in"
        reply.Write(CByte(&HAD))
        reply.Write(CUShort(10 + 2 * name.Length))
        reply.Write(New Byte() {1, &H74, 0, 0, 4})
        WriteName(reply, name)
        reply.Write(New Byte() {16, 0, 0, 0})
        WriteDone(reply, &HFD, 0, 0, 0)
    End Sub

    ' An RPC call of sp_executesql (procedure id 10): the statement, the declarations, then the parameters.
    Private Sub ExecuteSql(ByVal reply As BinaryWriter, ByVal message As Byte())
        Dim input As New BinaryReader(New MemoryStream(message))
        input.BaseStream.Position = BitConverter.ToInt32(message, 0)
        If input.ReadUInt16() <> &HFFFF OrElse input.ReadUInt16() <> 10 Then
            Throw New NotSupportedException("The SQL Server stand-in runs only sp_executesql.")
        End If
        input.ReadUInt16()
        Dim parameters As New List(Of KeyValuePair(Of String, Object))
        Do While input.BaseStream.Position < message.Length
            Dim name As String = Encoding.Unicode.GetString(input.ReadBytes(2 * input.ReadByte()))
            input.ReadByte()
            parameters.Add(New KeyValuePair(Of String, Object)(name, ReadValue(input)))
        Loop
        Execute(reply, CStr(parameters(0).Value), parameters.Skip(2), &HFF)
    End Sub

    ' A parameter's TYPE_INFO and value: nvarchar, int or float, each of them possibly NULL.
    Private Shared Function ReadValue(ByVal input As BinaryReader) As Object
        Dim type As Byte = input.ReadByte()
        If type = &HE7 Then
            input.ReadBytes(7)
            Dim length As UShort = input.ReadUInt16()
            If length = &HFFFF Then Return DBNull.Value
            Return Encoding.Unicode.GetString(input.ReadBytes(length))
        End If
        If type <> &H26 AndAlso type <> &H6D Then
            Throw New NotSupportedException("The SQL Server stand-in reads only nvarchar, int and float parameters.")
        End If
        input.ReadByte()
        Select Case input.ReadByte()
            Case 0
                Return DBNull.Value
            Case 4
                If type = &H26 Then Return input.ReadInt32()
                Return input.ReadSingle()
            Case Else
                If type = &H26 Then Return input.ReadInt64()
                Return input.ReadDouble()
        End Select
    End Function

    ' Runs the statements one by one, each ended by doneToken (DONE in a batch, DONEINPROC in a call) with its
    ' count: the rows of a SELECT, the rows affected by INSERT (curCmd &HC3), DELETE (&HC4) and UPDATE (&HC5).
    ' The first that fails throws, and the rest don't run.
    Private Sub Execute(ByVal reply As BinaryWriter, ByVal sql As String, ByVal parameters As IEnumerable(Of KeyValuePair(Of String, Object)), ByVal doneToken As Byte)
        SyncLock _database
            For Each statement As String In Statements(sql)
                Using command As New SqliteCommand(statement, _database)
                    For Each parameter As KeyValuePair(Of String, Object) In parameters
                        command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                    Next
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        Dim kind As Integer = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, Regex.Match(statement, "^\w+").Value.ToUpperInvariant())
                        If reader.FieldCount > 0 Then
                            WriteDone(reply, doneToken, &H11, &HC1, WriteRows(reply, reader))
                        ElseIf kind >= 0 Then
                            WriteDone(reply, doneToken, &H11, &HC3 + kind, reader.RecordsAffected)
                        Else
                            WriteDone(reply, doneToken, 1, 0, 0)
                        End If
                    End Using
                End Using
            Next
        End SyncLock
    End Sub

    ' The statements of a batch: split at each semicolon outside quotes and brackets.
    Private Shared Function Statements(ByVal sql As String) As List(Of String)
        Dim result As New List(Of String)
        Dim start As Integer = 0
        Dim closing As Char = Nothing
        For i As Integer = 0 To sql.Length
            If i = sql.Length OrElse (closing = Nothing AndAlso sql(i) = ";"c) Then
                Dim statement As String = sql.Substring(start, i - start).Trim()
                If statement <> "" Then result.Add(statement)
                start = i + 1
            ElseIf closing <> Nothing Then
                If sql(i) = closing Then closing = Nothing
            ElseIf sql(i) = "'"c OrElse sql(i) = """"c Then
                closing = sql(i)
            ElseIf sql(i) = "["c Then
                closing = "]"c
            End If
        Next
        Return result
    End Function

    ' COLMETADATA with the columns' declared types (nvarchar(n), int, float; any other as nvarchar), then a ROW
    ' token a row; returns the number of rows.
    Private Shared Function WriteRows(ByVal reply As BinaryWriter, ByVal reader As SqliteDataReader) As Integer
        Dim types(reader.FieldCount - 1) As Byte
        reply.Write(CByte(&H81))
        reply.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            Dim declared As String = reader.GetDataTypeName(i).ToLowerInvariant()
            reply.Write(0UI)
            reply.Write(CUShort(1))
            If declared.Contains("int") Then
                types(i) = &H26
                reply.Write(New Byte() {&H26, 4})
            ElseIf declared.Contains("floa") OrElse declared.Contains("real") OrElse declared.Contains("doub") Then
                types(i) = &H6D
                reply.Write(New Byte() {&H6D, 8})
            Else
                Dim length As Match = Regex.Match(declared, "char\((\d+)\)")
                types(i) = &HE7
                reply.Write(CByte(&HE7))
                reply.Write(CUShort(If(length.Success, 2 * CInt(length.Groups(1).Value), 8000)))
                reply.Write(Collation)
            End If
            WriteName(reply, reader.GetName(i))
        Next
        Dim rows As Integer = 0
        Do While reader.Read()
            reply.Write(CByte(&HD1))
            For i As Integer = 0 To reader.FieldCount - 1
                If reader.IsDBNull(i) Then
                    reply.Write(If(types(i) = &HE7, New Byte() {&HFF, &HFF}, New Byte() {0}))
                ElseIf types(i) = &H26 Then
                    reply.Write(CByte(4))
                    reply.Write(reader.GetInt32(i))
                ElseIf types(i) = &H6D Then
                    reply.Write(CByte(8))
                    reply.Write(reader.GetDouble(i))
                Else
                    Dim text As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(reader.GetValue(i), Globalization.CultureInfo.InvariantCulture))
                    reply.Write(CUShort(text.Length))
                    reply.Write(text)
                End If
            Next
            rows += 1
        Loop
        Return rows
    End Function

    ' ERROR of class 16, so that the client raises SqlException; its number is SQLite's error code.
    Private Shared Sub WriteError(ByVal reply As BinaryWriter, ByVal ex As Exception)
        Dim sqliteError As SqliteException = TryCast(ex, SqliteException)
        reply.Write(CByte(&HAA))
        reply.Write(CUShort(14 + 2 * ex.Message.Length))
        reply.Write(If(sqliteError Is Nothing, 50000, sqliteError.SqliteErrorCode))
        reply.Write(New Byte() {1, 16})
        reply.Write(CUShort(ex.Message.Length))
        reply.Write(Encoding.Unicode.GetBytes(ex.Message))
        reply.Write(New Byte() {0, 0})
        reply.Write(1)
    End Sub

    Private Shared Sub WriteDone(ByVal reply As BinaryWriter, ByVal token As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long)
        reply.Write(token)
        reply.Write(status)
        reply.Write(command)
        reply.Write(count)
    End Sub

    ' B_VARCHAR: a length in characters, then UTF-16.
    Private Shared Sub WriteName(ByVal reply As BinaryWriter, ByVal name As String)
        reply.Write(CByte(name.Length))
        reply.Write(Encoding.Unicode.GetBytes(name))
    End Sub
End Class
