' Stand-in for SQL Server: reads the SQL text of a batch and the statement and typed parameters
' of an RPC call to sp_executesql.
Imports Mono.Data.Sqlite

Public Class Request

    Public Sql As String
    Public Parameters As New List(Of SqliteParameter)
    Public Failure As String

    Private ReadOnly _data As Byte()
    Private _pos As Integer

    Private Sub New(data As Byte())
        _data = data
        ' ALL_HEADERS: its total length comes first.
        _pos = BitConverter.ToInt32(data, 0)
    End Sub

    Public Shared Function ReadBatch(data As Byte()) As String
        Dim r As New Request(data)
        Return Encoding.Unicode.GetString(data, r._pos, data.Length - r._pos)
    End Function

    Public Shared Function ReadRpc(data As Byte()) As Request
        Dim r As New Request(data)
        Dim nameLength As Integer = r.UShort_()
        If nameLength = &HFFFF Then
            Dim procId As Integer = r.UShort_()
            ' Only sp_executesql is run, given as procedure id 10 or as a name ending in
            ' sp_executesql; any other procedure call is answered with an error, whereas SQL
            ' Server runs the stored procedure named.
            If procId <> 10 Then r.Failure = "only sp_executesql is supported (procedure id " & procId & ")"
        Else
            Dim name As String = Encoding.Unicode.GetString(r.Take(nameLength * 2))
            If Not name.ToLowerInvariant().EndsWith("sp_executesql") Then r.Failure = "only sp_executesql is supported (" & name & ")"
        End If
        If r.Failure IsNot Nothing Then Return r
        r.UShort_() ' option flags
        Dim index As Integer = 0
        While r._pos < data.Length
            Dim paramName As String = Encoding.Unicode.GetString(r.Take(r.Byte_() * 2))
            ' The status flags are skipped, so a parameter marked for output is bound as an
            ' ordinary input and no output value is sent back, unlike SQL Server, which returns
            ' output parameters.
            r.Byte_() ' status flags
            Dim value As Object = r.TypedValue()
            Select Case index
                Case 0 : r.Sql = CStr(value)
                ' The declaration string is skipped, so values keep the types they arrived with,
                ' whereas SQL Server converts each value to the type declared for it.
                Case 1 ' the parameter declarations
                Case Else : r.Parameters.Add(New SqliteParameter(paramName, If(value, DBNull.Value)))
            End Select
            index += 1
        End While
        Return r
    End Function

    Private Function Byte_() As Integer
        _pos += 1
        Return _data(_pos - 1)
    End Function

    Private Function UShort_() As Integer
        _pos += 2
        Return BitConverter.ToUInt16(_data, _pos - 2)
    End Function

    Private Function Take(count As Integer) As Byte()
        Dim part(count - 1) As Byte
        Buffer.BlockCopy(_data, _pos, part, 0, count)
        _pos += count
        Return part
    End Function

    ''' <summary>Reads TYPE_INFO and the value that follows; Nothing stands for NULL.</summary>
    Private Function TypedValue() As Object
        Dim kind As Integer = Byte_()
        Select Case kind
            Case &H1F : Return Nothing
            Case &H30 : Return CByte(Byte_())
            Case &H32 : Return Byte_() <> 0
            Case &H34 : Return BitConverter.ToInt16(Take(2), 0)
            Case &H38 : Return BitConverter.ToInt32(Take(4), 0)
            Case &H7F : Return BitConverter.ToInt64(Take(8), 0)
            Case &H3B : Return BitConverter.ToSingle(Take(4), 0)
            Case &H3E : Return BitConverter.ToDouble(Take(8), 0)
            Case &H3D : Return OldDate(Take(8))
            Case &H26, &H68, &H6D, &H6F, &H24, &H6E
                Byte_() ' maximum length
                Dim length As Integer = Byte_()
                If length = 0 Then Return Nothing
                Dim bytes As Byte() = Take(length)
                Select Case kind
                    Case &H26
                        Select Case length
                            Case 1 : Return CInt(bytes(0))
                            Case 2 : Return CInt(BitConverter.ToInt16(bytes, 0))
                            Case 4 : Return BitConverter.ToInt32(bytes, 0)
                            Case Else : Return BitConverter.ToInt64(bytes, 0)
                        End Select
                    Case &H68 : Return bytes(0) <> 0
                    Case &H6D : Return If(length = 4, CDbl(BitConverter.ToSingle(bytes, 0)), BitConverter.ToDouble(bytes, 0))
                    Case &H6F : Return OldDate(bytes)
                    Case &H24 : Return New Guid(bytes)
                    Case Else : Return If(length = 4, BitConverter.ToInt32(bytes, 0) / 10000D, ((CLng(BitConverter.ToInt32(bytes, 0)) << 32) Or BitConverter.ToUInt32(bytes, 4)) / 10000D)
                End Select
            Case &H6A, &H6C
                Byte_() ' maximum length
                Byte_() ' precision
                Dim scale As Integer = Byte_()
                Dim length As Integer = Byte_()
                If length = 0 Then Return Nothing
                Dim positive As Boolean = Byte_() = 1
                Dim magnitude(15) As Byte
                Buffer.BlockCopy(Take(length - 1), 0, magnitude, 0, length - 1)
                Return New Decimal(BitConverter.ToInt32(magnitude, 0), BitConverter.ToInt32(magnitude, 4), BitConverter.ToInt32(magnitude, 8), Not positive, CByte(scale))
            Case &H28, &H29, &H2A, &H2B
                Dim scale As Integer = If(kind = &H28, 0, Byte_())
                Dim length As Integer = Byte_()
                If length = 0 Then Return Nothing
                Return NewDate(kind, scale, Take(length))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD
                Dim maxLength As Integer = UShort_()
                If kind <> &HA5 AndAlso kind <> &HAD Then Take(5) ' collation
                Dim bytes As Byte()
                If maxLength = &HFFFF Then
                    bytes = Plp()
                Else
                    Dim length As Integer = UShort_()
                    bytes = If(length = &HFFFF, Nothing, Take(length))
                End If
                If bytes Is Nothing Then Return Nothing
                If kind = &HE7 OrElse kind = &HEF Then Return Encoding.Unicode.GetString(bytes)
                If kind = &HA7 OrElse kind = &HAF Then Return Encoding.GetEncoding(1252).GetString(bytes)
                Return bytes
            Case Else
                ' Types not listed here, such as xml or sql_variant, raise NotSupportedException,
                ' while SQL Server accepts them as RPC parameters.
                Throw New NotSupportedException("TDS type " & kind & " is not supported")
        End Select
    End Function

    ''' <summary>A value sent in chunks; Nothing for NULL.</summary>
    Private Function Plp() As Byte()
        Dim total As Long = BitConverter.ToInt64(Take(8), 0)
        If total = -1 Then Return Nothing
        Dim result As New MemoryStream()
        Do
            Dim chunk As Integer = BitConverter.ToInt32(Take(4), 0)
            If chunk = 0 Then Exit Do
            result.Write(Take(chunk), 0, chunk)
        Loop
        Return result.ToArray()
    End Function

    ''' <summary>DATETIME (days since 1900 and 1/300 s) or SMALLDATETIME (days and minutes).</summary>
    Private Shared Function OldDate(bytes As Byte()) As Date
        Dim start As New Date(1900, 1, 1)
        If bytes.Length = 4 Then Return start.AddDays(BitConverter.ToUInt16(bytes, 0)).AddMinutes(BitConverter.ToUInt16(bytes, 2))
        Return start.AddDays(BitConverter.ToInt32(bytes, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(bytes, 4) / 0.3))
    End Function

    ''' <summary>DATE, TIME, DATETIME2 and DATETIMEOFFSET: time in 100 ns units, then days since 0001.</summary>
    Private Shared Function NewDate(kind As Integer, scale As Integer, bytes As Byte()) As Date
        Dim dateBytes As Integer = If(kind = &H29, 0, 3)
        Dim timeBytes As Integer = If(kind = &H28, 0, bytes.Length - dateBytes - If(kind = &H2B, 2, 0))
        Dim ticks As Long = 0
        For i As Integer = timeBytes - 1 To 0 Step -1
            ticks = ticks * 256 + bytes(i)
        Next
        Dim days As Integer = 0
        If dateBytes > 0 Then days = bytes(timeBytes) Or (bytes(timeBytes + 1) << 8) Or (bytes(timeBytes + 2) << 16)
        ' The time is given in units of 10^-scale seconds; 7 digits make 100 ns ticks.
        Dim unitTicks As Long = CLng(Math.Pow(10, 7 - Math.Min(scale, 7)))
        Return New Date(1, 1, 1).AddDays(days).AddTicks(ticks * unitTicks)
    End Function

End Class
