' Stand-in for SQL Server: one client connection, its TDS messages and their answers.
Imports System.Net.Sockets
Imports Mono.Data.Sqlite

Public Class Session

    Private Const PreLogin As Byte = &H12, Login7 As Byte = &H10, SqlBatch As Byte = &H1, Rpc As Byte = &H3, Attention As Byte = &H6, Reply As Byte = &H4
    Private Const DoneMore As Short = &H1, DoneError As Short = &H2, DoneCount As Short = &H10, DoneAttention As Short = &H20
    Private Const PacketSize As Integer = 4096

    Private ReadOnly _client As TcpClient
    Private ReadOnly _stream As NetworkStream
    Private ReadOnly _db As SqliteConnection

    Public Shared Function ConnectionString(database As String) As String
        Return "Data Source=" & database & ";Version=3;Default Timeout=10"
    End Function

    Public Sub New(client As TcpClient, database As String)
        _client = client
        _stream = client.GetStream()
        _db = New SqliteConnection(ConnectionString(database))
    End Sub

    Public Sub Run()
        Try
            _db.Open()
            Do
                Dim type As Byte
                Dim message As Byte() = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case PreLogin : Send(PreLoginAnswer())
                    ' Every login is accepted without checking its user or password, and the
                    ' database is always reported as master; SQL Server checks the credentials and
                    ' switches to the database the login asks for.
                    Case Login7 : Send(LoginAnswer())
                    Case SqlBatch : Send(Execute(Request.ReadBatch(message), Nothing, False))
                    Case Rpc
                        Dim call_ As Request = Request.ReadRpc(message)
                        If call_.Failure IsNot Nothing Then
                            Send(Failure(call_.Failure, True))
                        Else
                            Send(Execute(call_.Sql, call_.Parameters, True))
                        End If
                    ' Each request is answered in full before the next message is read, so an
                    ' Attention finds nothing running and is only acknowledged, whereas SQL Server
                    ' cancels the request in progress.
                    Case Attention : Send(New Tokens().Done(&HFD, DoneAttention, 0, 0).ToArray())
                    Case Else : Send(Failure("message type " & type & " is not supported", False))
                End Select
            Loop
        Catch ex As IOException
            ' The client went away.
        Finally
            _db.Dispose()
            _client.Close()
        End Try
    End Sub

    ''' <summary>Reads packets up to the end of one message; Nothing when the client closed.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Do
            Dim header As Byte() = ReadExactly(8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3)
            Dim body As Byte() = ReadExactly(length - 8)
            If body Is Nothing Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And 1) = 1 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = _stream.Read(buffer, done, count - done)
            If n <= 0 Then Return Nothing
            done += n
        End While
        Return buffer
    End Function

    ''' <summary>Sends one reply message in packets.</summary>
    Private Sub Send(data As Byte())
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim size As Integer = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last As Boolean = offset + size >= data.Length
            Dim packet(size + 7) As Byte
            packet(0) = Reply
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = packetId
            Buffer.BlockCopy(data, offset, packet, 8, size)
            _stream.Write(packet, 0, packet.Length)
            offset += size
            packetId = CByte((packetId + 1) And &HFF)
            If last Then Exit Do
        Loop
    End Sub

    ''' <summary>Version 15.0, encryption not supported, no instance, no MARS.</summary>
    Private Shared Function PreLoginAnswer() As Byte()
        Dim options As Byte()() = {New Byte() {&HF, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim result As New MemoryStream()
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            result.Write({CByte(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(options(i).Length)}, 0, 5)
            offset += options(i).Length
        Next
        result.WriteByte(&HFF)
        For Each o As Byte() In options
            result.Write(o, 0, o.Length)
        Next
        Return result.ToArray()
    End Function

    Private Shared Function LoginAnswer() As Byte()
        Return New Tokens().EnvChange(1, "master", "master").CollationChange().EnvChange(4, PacketSize.ToString(), PacketSize.ToString()).LoginAck().Done(&HFD, 0, 0, 0).ToArray()
    End Function

    Private Shared Function Failure(text As String, isRpc As Boolean) As Byte()
        Return New Tokens().ErrorMessage(text).Done(If(isRpc, &HFE, &HFD), DoneError, 0, 0).ToArray()
    End Function

    ''' <summary>Runs the statements on SQLite and answers with their rows or row counts.</summary>
    Private Function Execute(sql As String, parameters As List(Of SqliteParameter), isRpc As Boolean) As Byte()
        Dim answer As New Tokens()
        Try
            Dim resultSets As Integer = 0
            Dim affected As Integer
            Using command As SqliteCommand = _db.CreateCommand()
                ' SQLite runs the text as it stands, so T-SQL syntax that SQLite lacks fails with
                ' a SQLite error, which is sent back as a server error.
                command.CommandText = sql
                If parameters IsNot Nothing Then command.Parameters.AddRange(parameters.ToArray())
                Using reader As SqliteDataReader = command.ExecuteReader()
                    Do
                        If reader.FieldCount > 0 Then
                            Dim columns As Column() = answer.ColumnMetadata(reader)
                            Dim rows As Long = 0
                            While reader.Read()
                                answer.Row(columns, reader)
                                rows += 1
                            End While
                            answer.Done(If(isRpc, &HFF, &HFD), DoneCount Or DoneMore, &HC1, rows)
                            resultSets += 1
                        End If
                    Loop While reader.NextResult()
                    affected = Math.Max(reader.RecordsAffected, 0)
                End Using
            End Using
            If isRpc Then answer.ReturnStatus(0)
            answer.Done(If(isRpc, &HFE, &HFD), If(resultSets = 0, DoneCount, CShort(0)), 0, affected)
            Return answer.ToArray()
        Catch ex As SqliteException
            Return Failure(ex.Message, isRpc)
        End Try
    End Function

End Class
