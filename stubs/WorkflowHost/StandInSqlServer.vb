' Stand-in for the SQL Server that holds the workflow host's database: a loopback TDS endpoint that accepts the
' pre-login and login of a SqlConnection, so the activities' SqlConnection.Open succeeds. The stored procedures
' they call run through SPWrap on the in-memory WorkflowDatabase; no command is served over the connection.

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace Eltelix.DorveTec.Workflow.Service

    Public NotInheritable Class StandInSqlServer

        Private Const PacketPreLogin As Byte = &H12
        Private Const PacketLogin7 As Byte = &H10
        Private Const PacketReply As Byte = &H4

        Private ReadOnly _listener As TcpListener

        Private Sub New()
            _listener = New TcpListener(IPAddress.Loopback, 0)
            _listener.Start()
            Dim acceptThread As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
            acceptThread.Start()
        End Sub

        ''' <summary>Starts a server on a free loopback port.</summary>
        Public Shared Function Start() As StandInSqlServer
            Return New StandInSqlServer()
        End Function

        Public ReadOnly Property Port As Integer
            Get
                Return DirectCast(_listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        ''' <summary>A connection string to the given database on this server.</summary>
        Public Function ConnectionString(database As String) As String
            Return String.Format("Data Source=127.0.0.1,{0};Initial Catalog={1};User ID=workflowhost;Password=workflowhost;Pooling=false;Encrypt=false", Port, database)
        End Function

        Private Sub AcceptLoop()
            Do
                Dim client As TcpClient
                Try
                    client = _listener.AcceptTcpClient()
                Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
                    Return
                End Try
                Dim connectionThread As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                connectionThread.Start()
            Loop
        End Sub

        Private Shared Sub Serve(client As TcpClient)
            Using client
                Dim stream = client.GetStream()
                Try
                    Do
                        Dim header(7) As Byte
                        If Not ReadExactly(stream, header, 8) Then Return
                        Dim length As Integer = header(2) * 256 + header(3)
                        Dim payload(length - 9) As Byte
                        If Not ReadExactly(stream, payload, length - 8) Then Return
                        Select Case header(0)
                            Case PacketPreLogin
                                Send(stream, PreLoginReply())
                            Case PacketLogin7
                                ' Any Login7 packet gets an acknowledgement without its user name
                                ' or password being looked at, unlike SQL Server, which checks
                                ' them and answers a failed login with an error token instead of
                                ' LOGINACK.
                                Send(stream, LoginReply())
                            ' Every other packet type, such as a SQL batch or an RPC request, ends
                            ' the connection with no reply, unlike SQL Server, which runs the
                            ' request and returns its results. Commands sent over a connection
                            ' opened here therefore fail.
                            Case Else
                                Return
                        End Select
                    Loop
                Catch ex As IOException
                End Try
            End Using
        End Sub

        Private Shared Function ReadExactly(stream As Stream, buffer As Byte(), count As Integer) As Boolean
            Dim done As Integer
            While done < count
                Dim n = stream.Read(buffer, done, count - done)
                If n = 0 Then Return False
                done += n
            End While
            Return True
        End Function

        Private Shared Sub Send(stream As Stream, payload As Byte())
            Dim length As Integer = payload.Length + 8
            Dim packet(length - 1) As Byte
            packet(0) = PacketReply
            packet(1) = 1 ' end of message
            packet(2) = CByte(length \ 256)
            packet(3) = CByte(length Mod 256)
            packet(6) = 1
            Array.Copy(payload, 0, packet, 8, payload.Length)
            stream.Write(packet, 0, packet.Length)
            stream.Flush()
        End Sub

        ''' <summary>Version 15.0.2000, encryption not supported, no instance, no MARS.</summary>
        Private Shared Function PreLoginReply() As Byte()
            Dim options As Byte()() = {
                New Byte() {&HF, 0, &H7, &HD0, 0, 0},
                New Byte() {2},
                New Byte() {0},
                New Byte() {},
                New Byte() {0}}
            Dim data As New MemoryStream()
            Dim offset As Integer = options.Length * 5 + 1
            For token = 0 To options.Length - 1
                data.WriteByte(CByte(token))
                data.WriteByte(CByte(offset \ 256)) : data.WriteByte(CByte(offset Mod 256))
                data.WriteByte(0) : data.WriteByte(CByte(options(token).Length))
                offset += options(token).Length
            Next
            data.WriteByte(&HFF)
            For Each value In options
                data.Write(value, 0, value.Length)
            Next
            Return data.ToArray()
        End Function

        ''' <summary>LOGINACK for TDS 7.4, then DONE.</summary>
        Private Shared Function LoginReply() As Byte()
            Dim data As New MemoryStream()
            Dim name As Byte() = Encoding.Unicode.GetBytes("WorkflowHost")
            Dim ack As New MemoryStream()
            ack.WriteByte(1)
            ack.Write(New Byte() {&H74, 0, 0, 4}, 0, 4)
            ack.WriteByte(CByte(name.Length \ 2))
            ack.Write(name, 0, name.Length)
            ack.Write(New Byte() {15, 0, 7, &HD0}, 0, 4)
            data.WriteByte(&HAD)
            data.WriteByte(CByte(ack.Length Mod 256)) : data.WriteByte(CByte(ack.Length \ 256))
            ack.WriteTo(data)
            data.WriteByte(&HFD)
            data.Write(New Byte(11) {}, 0, 12)
            Return data.ToArray()
        End Function

    End Class

End Namespace
