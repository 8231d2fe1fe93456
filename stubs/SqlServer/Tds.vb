' The TDS tokens that the SQL Server stand-in writes, and the parameter values it reads from an RPC request.

''' <summary>Builds the body of a server reply.</summary>
Friend Class TdsWriter
    Public Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = 16, DoneAttention As Integer = 32
    Private Shared ReadOnly Collation As Byte() = {9, 4, 208, 0, 52}
    Private Shared ReadOnly BaseDate As New Date(1900, 1, 1)
    Private ReadOnly m_Data As New MemoryStream

    Public Function ToArray() As Byte()
        Return m_Data.ToArray()
    End Function

    Public Sub Byte1(ByVal value As Byte)
        m_Data.WriteByte(value)
    End Sub

    Public Sub Bytes(ByVal value() As Byte)
        m_Data.Write(value, 0, value.Length)
    End Sub

    Public Sub UInt16BE(ByVal value As Integer)
        Byte1(CByte(value >> 8))
        Byte1(CByte(value And 255))
    End Sub

    Public Sub UInt16(ByVal value As Integer)
        Bytes(BitConverter.GetBytes(CUShort(value)))
    End Sub

    Public Sub Int32(ByVal value As Integer)
        Bytes(BitConverter.GetBytes(value))
    End Sub

    Private Sub ShortText(ByVal value As String)
        Byte1(CByte(value.Length))
        Bytes(Encoding.Unicode.GetBytes(value))
    End Sub

    Public Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        Byte1(&HE3)
        UInt16(3 + 2 * (newValue.Length + oldValue.Length))
        Byte1(type)
        ShortText(newValue)
        ShortText(oldValue)
    End Sub

    Public Sub EnvChangeCollation()
        Byte1(&HE3)
        UInt16(3 + Collation.Length)
        Byte1(7)
        Byte1(CByte(Collation.Length))
        Bytes(Collation)
        Byte1(0)
    End Sub

    Public Sub LoginAck()
        Const name As String = "Microsoft SQL Server"
        Byte1(&HAD)
        UInt16(1 + 4 + 1 + name.Length * 2 + 4)
        Byte1(1)
        Bytes(New Byte() {&H74, 0, 0, 4})
        ShortText(name)
        Bytes(New Byte() {16, 0, 0, 0})
    End Sub

    Public Sub Done(ByVal status As Integer, ByVal command As Integer, ByVal count As Long, Optional ByVal inProc As Boolean = False)
        Byte1(CByte(If(inProc, &HFF, &HFD)))
        UInt16(status)
        UInt16(command)
        Bytes(BitConverter.GetBytes(count))
    End Sub

    Public Sub DoneProc(ByVal status As Integer)
        Byte1(&HFE)
        UInt16(status)
        UInt16(224)
        Bytes(BitConverter.GetBytes(0L))
    End Sub

    Public Sub ReturnStatus(ByVal value As Integer)
        Byte1(&H79)
        Int32(value)
    End Sub

    Public Sub ErrorToken(ByVal number As Integer, ByVal message As String)
        Const server As String = "GalteLix"
        Byte1(&HAA)
        UInt16(4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 4)
        Int32(number)
        Byte1(1)
        Byte1(16)
        UInt16(message.Length)
        Bytes(Encoding.Unicode.GetBytes(message))
        ShortText(server)
        Byte1(0)
        Int32(1)
    End Sub

    ''' <summary>COLMETADATA and one ROW token a row.</summary>
    Public Sub Result(ByVal result As StatementResult)
        Byte1(&H81)
        UInt16(result.Columns.Count)
        For Each column In result.Columns
            Int32(0)
            UInt16(9) ' nullable, updatable unknown
            Select Case column.Type
                Case SqlType.Int : Byte1(&H26) : Byte1(4)
                Case SqlType.BigInt : Byte1(&H26) : Byte1(8)
                Case SqlType.Bit : Byte1(&H68) : Byte1(1)
                Case SqlType.Float : Byte1(&H6D) : Byte1(8)
                ' Every decimal column is declared here with precision 38 and the column's scale.
                ' SQL Server declares the column's own precision.
                Case SqlType.Decimal : Byte1(&H6A) : Byte1(17) : Byte1(38) : Byte1(CByte(column.Scale))
                Case SqlType.DateTime : Byte1(&H6F) : Byte1(8)
                Case Else : Byte1(&HE7) : UInt16(8000) : Bytes(Collation)
            End Select
            ShortText(column.Name)
        Next
        For Each row In result.Rows
            Byte1(&HD1)
            For c As Integer = 0 To result.Columns.Count - 1
                Value(result.Columns(c), row(c))
            Next
        Next
    End Sub

    Private Sub Value(ByVal column As ResultColumn, ByVal value As Object)
        Dim isNull = value Is Nothing OrElse TypeOf value Is DBNull
        If column.Type = SqlType.Text Then
            If isNull Then
                UInt16(&HFFFF)
            Else
                Dim text = Encoding.Unicode.GetBytes(Left(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture), 4000))
                UInt16(text.Length)
                Bytes(text)
            End If
            Return
        End If
        If isNull Then
            Byte1(0)
            Return
        End If
        Select Case column.Type
            Case SqlType.Int : Byte1(4) : Int32(CInt(value))
            Case SqlType.BigInt : Byte1(8) : Bytes(BitConverter.GetBytes(CLng(value)))
            Case SqlType.Bit : Byte1(1) : Byte1(CByte(If(CBool(value), 1, 0)))
            Case SqlType.Float : Byte1(8) : Bytes(BitConverter.GetBytes(CDbl(value)))
            Case SqlType.Decimal
                Dim scaled = Math.Round(CDec(value), column.Scale, MidpointRounding.AwayFromZero)
                Dim bits = Decimal.GetBits(scaled)
                Dim digits = (New System.Numerics.BigInteger(CUInt(bits(2))) << 64) + (New System.Numerics.BigInteger(CUInt(bits(1))) << 32) + New System.Numerics.BigInteger(CUInt(bits(0)))
                Dim scale = (bits(3) >> 16) And 255
                While scale < column.Scale
                    digits *= 10
                    scale += 1
                End While
                Byte1(17)
                Byte1(CByte(If(scaled < 0, 0, 1)))
                Dim raw = digits.ToByteArray()
                Dim fixed(15) As Byte
                Array.Copy(raw, fixed, Math.Min(16, raw.Length))
                Bytes(fixed)
            Case SqlType.DateTime
                Dim moment = CDate(value)
                Dim days = CInt((moment.Date - BaseDate).TotalDays)
                Dim ticks = CUInt(Math.Round((moment - moment.Date).TotalMilliseconds * 0.3))
                Byte1(8) : Int32(days) : Bytes(BitConverter.GetBytes(ticks))
        End Select
    End Sub
End Class

''' <summary>Reads an RPC request: names, and the parameter values with their TYPE_INFO.</summary>
Friend Class TdsReader
    Private ReadOnly m_Data() As Byte
    Private m_Position As Integer

    Public Sub New(ByVal data() As Byte, ByVal start As Integer)
        m_Data = data
        m_Position = start
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return m_Position >= m_Data.Length
        End Get
    End Property

    Public Function Byte1() As Byte
        m_Position += 1
        Return m_Data(m_Position - 1)
    End Function

    Public Function UInt16() As Integer
        m_Position += 2
        Return BitConverter.ToUInt16(m_Data, m_Position - 2)
    End Function

    Private Function Int32() As Integer
        m_Position += 4
        Return BitConverter.ToInt32(m_Data, m_Position - 4)
    End Function

    Private Function Take(ByVal count As Integer) As Byte()
        Dim part(count - 1) As Byte
        Array.Copy(m_Data, m_Position, part, 0, count)
        m_Position += count
        Return part
    End Function

    Public Function Unicode(ByVal characters As Integer) As String
        Return Encoding.Unicode.GetString(Take(characters * 2))
    End Function

    ''' <summary>A value as a .NET object: Long, Double, Decimal, Date, String, Byte() or DBNull.</summary>
    Public Function Value() As Object
        Dim type = Byte1()
        Select Case type
            Case &H1F : Return DBNull.Value
            Case &H30 : Return CLng(Byte1())
            Case &H32 : Return CLng(Byte1())
            Case &H34 : Return CLng(BitConverter.ToInt16(Take(2), 0))
            Case &H38 : Return CLng(Int32())
            Case &H7F : Return BitConverter.ToInt64(Take(8), 0)
            Case &H3B : Return CDbl(BitConverter.ToSingle(Take(4), 0))
            Case &H3E : Return BitConverter.ToDouble(Take(8), 0)
            Case &H3D : Return DateTimeValue(8)
            Case &H26, &H68 ' INTN, BITN
                Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                Dim raw = Take(length)
                Select Case length
                    Case 1 : Return CLng(raw(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(raw, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(raw, 0))
                    Case Else : Return BitConverter.ToInt64(raw, 0)
                End Select
            Case &H6D ' FLTN
                Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                If length = 4 Then Return CDbl(BitConverter.ToSingle(Take(4), 0))
                Return BitConverter.ToDouble(Take(8), 0)
            Case &H6E ' MONEYN
                Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                If length = 4 Then Return Int32() / 10000D
                Dim high = CLng(Int32()), low = CLng(CUInt(Int32()))
                Return ((high << 32) Or low) / 10000D
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                Byte1()
                Byte1()
                Dim scale = Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                Dim sign = Byte1()
                Dim raw = Take(length - 1)
                Dim magnitude As New System.Numerics.BigInteger(raw.Concat(New Byte() {0}).ToArray())
                Dim result = CDec(magnitude) / CDec(Math.Pow(10, scale))
                Return If(sign = 0, -result, result)
            Case &H6F ' DATETIMN
                Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                Return DateTimeValue(length)
            Case &H28 ' DATEN
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                Dim raw = Take(3)
                Return New Date(1, 1, 1).AddDays(raw(0) Or (CInt(raw(1)) << 8) Or (CInt(raw(2)) << 16))
            Case &H2A ' DATETIME2N
                Dim scale = Byte1()
                Dim length = Byte1()
                If length = 0 Then Return DBNull.Value
                Dim raw = Take(length)
                Dim timeBytes = length - 3
                Dim units As Long = 0
                For b As Integer = timeBytes - 1 To 0 Step -1
                    units = (units << 8) Or raw(b)
                Next
                Dim days = raw(timeBytes) Or (CInt(raw(timeBytes + 1)) << 8) Or (CInt(raw(timeBytes + 2)) << 16)
                Return New Date(1, 1, 1).AddDays(days).AddTicks(units * CLng(Math.Pow(10, 7 - scale)))
            Case &HE7, &HEF, &HA7, &HAF ' NVARCHAR, NCHAR, VARCHAR, CHAR
                Dim maxLength = UInt16()
                Take(5)
                Dim raw = If(maxLength = &HFFFF, Plp(), ShortBytes())
                If raw Is Nothing Then Return DBNull.Value
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(raw), Encoding.GetEncoding(1252).GetString(raw))
            Case &HA5, &HAD ' VARBINARY, BINARY
                Dim maxLength = UInt16()
                Dim raw = If(maxLength = &HFFFF, Plp(), ShortBytes())
                If raw Is Nothing Then Return DBNull.Value
                Return raw
            Case &H63, &H23 ' NTEXT, TEXT
                Int32()
                Take(5)
                Dim length = Int32()
                If length = -1 Then Return DBNull.Value
                Dim raw = Take(length)
                Return If(type = &H63, Encoding.Unicode.GetString(raw), Encoding.GetEncoding(1252).GetString(raw))
            Case Else
                ' Parameter types not handled above raise NotSupportedException here, for example
                ' uniqueidentifier, time or datetimeoffset. SQL Server accepts these in an RPC
                ' request.
                Throw New NotSupportedException("TDS type " & type & " is not carried by this stand-in")
        End Select
    End Function

    Private Function ShortBytes() As Byte()
        Dim length = UInt16()
        If length = &HFFFF Then Return Nothing
        Return Take(length)
    End Function

    Private Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Take(8), 0)
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk = Int32()
            If chunk = 0 Then Exit Do
            data.Write(Take(chunk), 0, chunk)
        Loop
        Return data.ToArray()
    End Function

    Private Function DateTimeValue(ByVal length As Integer) As Date
        If length = 4 Then
            Dim days4 = UInt16(), minutes = UInt16()
            Return New Date(1900, 1, 1).AddDays(days4).AddMinutes(minutes)
        End If
        Dim days = Int32()
        Dim ticks = CLng(CUInt(Int32()))
        Return New Date(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function
End Class
