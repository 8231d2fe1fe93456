' Stand-in for Microsoft SQL Server, which can't be had here: a small server for loopback that speaks the TDS protocol
' that System.Data.SqlClient uses (PRELOGIN with encryption not supported, LOGIN7 with any login, SQL batches, RPC
' for sp_executesql and for stored procedures, attention) and keeps each database (the Initial Catalog) as one SQLite
' file in its data folder, where Mono.Data.Sqlite does the SQL work (Engine.vb carries T-SQL over).
' Command line: SqlServer.exe [port] [--data FOLDER] [--script FILE]; FILE is run when a database is created.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim port As Integer = 1433, data As String = "data", script As String = Nothing
        Dim i As Integer = 0
        While i < args.Length
            Select Case args(i)
                Case "--data" : i += 1 : data = args(i)
                Case "--script" : i += 1 : script = args(i)
                Case Else : port = CInt(args(i))
            End Select
            i += 1
        End While
        Dim server As New TdsServer(port, data, script)
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & server.Port & ", data in " & Path.GetFullPath(data))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

''' <summary>Listens on 127.0.0.1 and serves each client on a thread of its own.</summary>
Public Class TdsServer
    Private ReadOnly m_Listener As TcpListener
    Friend ReadOnly DataFolder As String
    Friend ReadOnly Script As String

    Public Sub New(ByVal port As Integer, ByVal dataFolder As String, ByVal script As String)
        Me.DataFolder = dataFolder
        Me.Script = script
        Directory.CreateDirectory(dataFolder)
        m_Listener = New TcpListener(IPAddress.Loopback, port)
        m_Listener.Start()
        Dim accept As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        accept.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(m_Listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Sub AcceptLoop()
        Do
            Dim client As TcpClient
            Try
                client = m_Listener.AcceptTcpClient()
            Catch ex As SocketException
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            Dim session As New TdsSession(Me, client)
            Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    Public Sub [Stop]()
        m_Listener.Stop()
    End Sub
End Class

''' <summary>One client connection: reads TDS messages and answers them.</summary>
Friend Class TdsSession
    Private Const PacketSql As Byte = 1, PacketRpc As Byte = 3, PacketReply As Byte = 4, PacketAttention As Byte = 6
    Private Const PacketLogin As Byte = 16, PacketPrelogin As Byte = 18
    Private ReadOnly m_Server As TdsServer
    Private ReadOnly m_Client As TcpClient
    Private ReadOnly m_Stream As NetworkStream
    Private m_PacketSize As Integer = 4096
    Private m_Database As Database

    Public Sub New(ByVal server As TdsServer, ByVal client As TcpClient)
        m_Server = server
        m_Client = client
        m_Stream = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case PacketPrelogin : Send(Prelogin())
                    Case PacketLogin : Send(Login(message))
                    Case PacketSql : Send(Batch(message))
                    Case PacketRpc : Send(Rpc(message))
                    Case PacketAttention
                        Dim reply As New TdsWriter
                        reply.Done(TdsWriter.DoneAttention, 0, 0)
                        Send(reply)
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Finally
            m_Client.Close()
        End Try
    End Sub

    ''' <summary>Reads the packets of one message; Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim body As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadFully(header, 8) Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3)
            Dim data(length - 9) As Byte
            If length > 8 AndAlso Not ReadFully(data, length - 8) Then Return Nothing
            body.Write(data, 0, length - 8)
            If (header(1) And 1) = 1 Then Return body.ToArray()
        Loop
    End Function

    Private Function ReadFully(ByVal buffer() As Byte, ByVal count As Integer) As Boolean
        Dim done As Integer = 0
        While done < count
            Dim n = m_Stream.Read(buffer, done, count - done)
            If n <= 0 Then Return False
            done += n
        End While
        Return True
    End Function

    Private Sub Send(ByVal reply As TdsWriter)
        Dim data = reply.ToArray()
        Dim offset As Integer = 0, id As Integer = 1
        Do
            Dim size = Math.Min(m_PacketSize - 8, data.Length - offset)
            Dim last = offset + size >= data.Length
            Dim packet(size + 7) As Byte
            packet(0) = PacketReply
            packet(1) = CByte(If(last, 1, 0))
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And 255)
            packet(6) = CByte(id And 255)
            Array.Copy(data, offset, packet, 8, size)
            m_Stream.Write(packet, 0, packet.Length)
            offset += size
            id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Function Prelogin() As TdsWriter
        ' Options: version, encryption (2 = not supported), instance, thread id, MARS; then the terminator.
        Dim reply As New TdsWriter
        ' Encryption is always refused here, so a client that requires encryption fails to
        ' connect, whereas SQL Server can negotiate TLS.
        Dim values()() As Byte = {New Byte() {16, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset As Integer = values.Length * 5 + 1
        For opt As Integer = 0 To values.Length - 1
            reply.Byte1(CByte(opt))
            reply.UInt16BE(offset)
            reply.UInt16BE(values(opt).Length)
            offset += values(opt).Length
        Next
        reply.Byte1(255)
        For Each value In values
            reply.Bytes(value)
        Next
        Return reply
    End Function

    ''' <summary>
    ''' Any login name and password is accepted here and never read, whereas SQL Server checks the
    ''' credentials and refuses a bad login with error 18456.
    ''' </summary>
    Private Function Login(ByVal message() As Byte) As TdsWriter
        m_PacketSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(message, 8)))
        Dim dbOffset = BitConverter.ToUInt16(message, 68), dbLength = BitConverter.ToUInt16(message, 70)
        Dim name = Encoding.Unicode.GetString(message, dbOffset, dbLength * 2)
        If name = "" Then name = "master"
        Dim reply As New TdsWriter
        Try
            m_Database = Database.Open(m_Server.DataFolder, name, m_Server.Script)
        Catch ex As Exception
            reply.ErrorToken(4060, "Cannot open database """ & name & """ requested by the login. " & ex.Message)
            reply.Done(TdsWriter.DoneError, 0, 0)
            Return reply
        End Try
        reply.EnvChange(1, name, "master")
        reply.EnvChangeCollation()
        reply.EnvChange(4, m_PacketSize.ToString(), "4096")
        reply.LoginAck()
        reply.Done(0, 0, 0)
        Return reply
    End Function

    ''' <summary>Skips the ALL_HEADERS block that TDS 7.2 puts in front of a batch or RPC.</summary>
    Private Shared Function SkipHeaders(ByVal message() As Byte) As Integer
        Return BitConverter.ToInt32(message, 0)
    End Function

    Private Function Batch(ByVal message() As Byte) As TdsWriter
        Dim start = SkipHeaders(message)
        Dim sql = Encoding.Unicode.GetString(message, start, message.Length - start)
        Dim reply As New TdsWriter
        Run(reply, Function() m_Database.ExecuteBatch(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)), False)
        Return reply
    End Function

    Private Function Rpc(ByVal message() As Byte) As TdsWriter
        Dim reader As New TdsReader(message, SkipHeaders(message))
        Dim nameLength = reader.UInt16()
        Dim procName As String
        If nameLength = &HFFFF Then
            Dim id = reader.UInt16()
            ' Only the well-known procedure ID 10, sp_executesql, is recognized here; SQL Server
            ' also serves the other IDs, such as sp_prepare and sp_execute, which here become a
            ' "#" name handed to ExecuteProcedure.
            procName = If(id = 10, "sp_executesql", "#" & id)
        Else
            procName = reader.Unicode(nameLength)
        End If
        reader.UInt16() ' option flags
        Dim names As New List(Of String), values As New List(Of Object)
        While Not reader.AtEnd
            Dim paramName = reader.Unicode(reader.Byte1())
            reader.Byte1() ' status
            names.Add(paramName)
            values.Add(reader.Value())
        End While
        Dim reply As New TdsWriter
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        If procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            For n As Integer = 2 To names.Count - 1
                parameters(names(n)) = values(n)
            Next
            Dim sql = Convert.ToString(values(0))
            Run(reply, Function() m_Database.ExecuteBatch(sql, parameters), True)
        Else
            For n As Integer = 0 To names.Count - 1
                parameters(If(names(n) = "", "@" & n, names(n))) = values(n)
            Next
            Run(reply, Function() m_Database.ExecuteProcedure(procName, parameters), True)
        End If
        Return reply
    End Function

    ''' <summary>Writes each statement's result, or the engine's error; inside an RPC the tokens are those of a procedure.</summary>
    Private Sub Run(ByVal reply As TdsWriter, ByVal work As Func(Of List(Of StatementResult)), ByVal inProc As Boolean)
        Dim results As List(Of StatementResult) = Nothing
        Dim failure As String = Nothing
        Try
            results = work()
        Catch ex As SqlError
            results = ex.Done
            failure = ex.Message
        End Try
        For Each result In results
            If result.Columns IsNot Nothing Then reply.Result(result)
            reply.Done(TdsWriter.DoneMore Or TdsWriter.DoneCount, If(result.Columns Is Nothing, 0, 193), result.RowsAffected, inProc)
        Next
        If failure IsNot Nothing Then
            ' Every engine error is reported with number 50000 here, whereas SQL Server gives each
            ' kind of error its own number, severity and state.
            reply.ErrorToken(50000, failure)
            reply.Done(TdsWriter.DoneError Or TdsWriter.DoneMore, 0, 0, inProc)
        End If
        If inProc Then
            reply.ReturnStatus(If(failure Is Nothing, 0, -6))
            reply.DoneProc(If(failure Is Nothing, 0, TdsWriter.DoneError))
        Else
            reply.Done(If(failure Is Nothing, 0, TdsWriter.DoneError), 0, 0)
        End If
    End Sub
End Class
