' Stand-in for SQL Server: the TDS tokens of a reply (environment changes, login acknowledgement,
' column metadata, rows, done, return status and errors).
Imports Mono.Data.Sqlite

''' <summary>How one result column travels: TDS type, length and scale.</summary>
Public Class Column
    Public Kind As Byte
    Public Size As Byte
    Public Scale As Byte
End Class

Public Class Tokens

    Private Const NVarChar As Byte = &HE7, IntN As Byte = &H26, FloatN As Byte = &H6D, DecimalN As Byte = &H6A, DateTimeN As Byte = &H6F
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly _out As New MemoryStream()
    Private ReadOnly _w As BinaryWriter

    Public Sub New()
        _w = New BinaryWriter(_out, Encoding.Unicode)
    End Sub

    Public Function ToArray() As Byte()
        _w.Flush()
        Return _out.ToArray()
    End Function

    Private Sub BVarChar(text As String)
        _w.Write(CByte(text.Length))
        _w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>A token with a USHORT length before its body.</summary>
    Private Sub Sized(token As Byte, body As Action(Of BinaryWriter))
        Dim inner As New MemoryStream()
        Dim w As New BinaryWriter(inner)
        body(w)
        w.Flush()
        _w.Write(token)
        _w.Write(CUShort(inner.Length))
        _w.Write(inner.ToArray())
    End Sub

    Public Function EnvChange(type As Byte, newValue As String, oldValue As String) As Tokens
        Sized(&HE3, Sub(w)
                        w.Write(type)
                        w.Write(CByte(newValue.Length)) : w.Write(Encoding.Unicode.GetBytes(newValue))
                        w.Write(CByte(oldValue.Length)) : w.Write(Encoding.Unicode.GetBytes(oldValue))
                    End Sub)
        Return Me
    End Function

    Public Function CollationChange() As Tokens
        Sized(&HE3, Sub(w)
                        w.Write(CByte(7))
                        w.Write(CByte(Collation.Length)) : w.Write(Collation)
                        w.Write(CByte(0))
                    End Sub)
        Return Me
    End Function

    Public Function LoginAck() As Tokens
        Dim name As String = "SQL Server stand-in"
        Sized(&HAD, Sub(w)
                        w.Write(CByte(1))
                        w.Write(New Byte() {&H74, 0, 0, 4})
                        w.Write(CByte(name.Length)) : w.Write(Encoding.Unicode.GetBytes(name))
                        w.Write(New Byte() {15, 0, 7, &HD0})
                    End Sub)
        Return Me
    End Function

    Public Function Done(token As Byte, status As Short, command As Short, rows As Long) As Tokens
        _w.Write(token)
        _w.Write(status)
        _w.Write(command)
        _w.Write(rows)
        Return Me
    End Function

    Public Function ReturnStatus(value As Integer) As Tokens
        _w.Write(CByte(&H79))
        _w.Write(value)
        Return Me
    End Function

    Public Function ErrorMessage(text As String) As Tokens
        Sized(&HAA, Sub(w)
                        w.Write(50000)
                        w.Write(CByte(1))
                        w.Write(CByte(16))
                        w.Write(CUShort(text.Length)) : w.Write(Encoding.Unicode.GetBytes(text))
                        w.Write(CByte(0))
                        w.Write(CByte(0))
                        w.Write(0)
                    End Sub)
        Return Me
    End Function

    ''' <summary>Column types follow the declared SQL types, else the values' types.</summary>
    Public Function ColumnMetadata(reader As SqliteDataReader) As Column()
        Dim columns(reader.FieldCount - 1) As Column
        _w.Write(CByte(&H81))
        _w.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            Dim declared As String = If(reader.GetDataTypeName(i), "").ToUpperInvariant()
            ' Each column goes out as one of five types (NVARCHAR, INTN, FLTN, DECIMALN,
            ' DATETIMEN), with NVARCHAR for anything unmatched; SQL Server reports each column's
            ' own type, so BIT, binary, DATE or TIME columns arrive here as one of these five.
            Dim c As New Column With {.Kind = NVarChar}
            Dim valueType As Type = reader.GetFieldType(i)
            If declared.Contains("CHAR") OrElse declared.Contains("TEXT") Then
                c.Kind = NVarChar
            ElseIf declared.Contains("DATE") OrElse declared.Contains("TIME") OrElse valueType Is GetType(Date) Then
                c.Kind = DateTimeN : c.Size = 8
            ElseIf declared.StartsWith("DEC") OrElse declared.StartsWith("NUM") OrElse declared.Contains("MONEY") OrElse valueType Is GetType(Decimal) Then
                c.Kind = DecimalN : c.Size = 17 : c.Scale = DeclaredScale(declared)
            ElseIf declared.Contains("INT") OrElse valueType Is GetType(Long) OrElse valueType Is GetType(Integer) Then
                ' SMALLINT and TINYINT go out as 4-byte integers, where SQL Server sends 2 and 1
                ' bytes.
                c.Kind = IntN : c.Size = If(declared.StartsWith("INT") OrElse declared.StartsWith("SMALL") OrElse declared.StartsWith("TINY"), CByte(4), CByte(8))
            ElseIf declared.Contains("REAL") OrElse declared.Contains("FLOA") OrElse declared.Contains("DOUB") OrElse valueType Is GetType(Double) Then
                c.Kind = FloatN : c.Size = 8
            End If
            columns(i) = c
            _w.Write(0)
            ' Every column is flagged nullable, where SQL Server reports each column's real
            ' nullability.
            _w.Write(CShort(1))
            _w.Write(c.Kind)
            Select Case c.Kind
                Case NVarChar
                    _w.Write(CUShort(8000))
                    _w.Write(Collation)
                Case DecimalN
                    _w.Write(c.Size) : _w.Write(CByte(38)) : _w.Write(c.Scale)
                Case Else
                    _w.Write(c.Size)
            End Select
            BVarChar(reader.GetName(i))
        Next
        Return columns
    End Function

    Private Shared Function DeclaredScale(declared As String) As Byte
        Dim comma As Integer = declared.IndexOf(","c)
        Dim close As Integer = declared.IndexOf(")"c)
        Dim scale As Byte = 4
        If comma > 0 AndAlso close > comma Then Byte.TryParse(declared.Substring(comma + 1, close - comma - 1).Trim(), scale)
        Return scale
    End Function

    Public Sub Row(columns As Column(), reader As SqliteDataReader)
        _w.Write(CByte(&HD1))
        For i As Integer = 0 To columns.Length - 1
            Dim c As Column = columns(i)
            Dim value As Object = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
            Select Case c.Kind
                Case NVarChar
                    If value Is Nothing Then
                        _w.Write(UShort.MaxValue)
                    Else
                        Dim bytes As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                        _w.Write(CUShort(bytes.Length))
                        _w.Write(bytes)
                    End If
                Case DateTimeN
                    If value Is Nothing Then
                        _w.Write(CByte(0))
                    Else
                        Dim d As Date = If(TypeOf value Is Date, CDate(value), Date.Parse(value.ToString(), Globalization.CultureInfo.InvariantCulture))
                        Dim start As New Date(1900, 1, 1)
                        _w.Write(CByte(8))
                        _w.Write(CInt((d.Date - start).TotalDays))
                        _w.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
                    End If
                Case DecimalN
                    If value Is Nothing Then
                        _w.Write(CByte(0))
                    Else
                        Dim number As Decimal = Math.Round(Convert.ToDecimal(value, Globalization.CultureInfo.InvariantCulture), c.Scale)
                        Dim scaled As Decimal = Decimal.Truncate(Math.Abs(number) * CDec(Math.Pow(10, c.Scale)))
                        Dim bits As Integer() = Decimal.GetBits(scaled)
                        _w.Write(CByte(17))
                        _w.Write(If(number < 0, CByte(0), CByte(1)))
                        _w.Write(bits(0)) : _w.Write(bits(1)) : _w.Write(bits(2)) : _w.Write(0)
                    End If
                Case IntN
                    If value Is Nothing Then
                        _w.Write(CByte(0))
                    ElseIf c.Size = 4 Then
                        _w.Write(CByte(4)) : _w.Write(Convert.ToInt32(value))
                    Else
                        _w.Write(CByte(8)) : _w.Write(Convert.ToInt64(value))
                    End If
                Case FloatN
                    If value Is Nothing Then
                        _w.Write(CByte(0))
                    Else
                        _w.Write(CByte(8)) : _w.Write(Convert.ToDouble(value))
                    End If
            End Select
        Next
    End Sub

End Class
