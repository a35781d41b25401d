' Stand-in for the maker's in-house ConvenientLib: a line-based TCP message server, the call-manager handover message and the local IP lookup.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace ConvenientLib

    Public Enum CallManagerMessageType
        요청 = 1
        수락 = 2
    End Enum

    ''' <summary>One line "Type|UserId", e.g. "요청|admin". Parse of other text gives Type 0 (neither 요청 nor 수락).</summary>
    Public Class CallManagerMessage
        Public Property Type As CallManagerMessageType
        Public Property UserId As String = ""

        Public Shared Function Create(type As CallManagerMessageType, userId As String) As CallManagerMessage
            Return New CallManagerMessage With {.Type = type, .UserId = If(userId, "")}
        End Function

        Public Shared Function Parse(text As String) As CallManagerMessage
            Dim m As New CallManagerMessage
            Dim parts() As String = If(text, "").Trim().Split("|"c)
            Dim t As CallManagerMessageType
            If parts.Length = 2 AndAlso [Enum].TryParse(parts(0), t) AndAlso [Enum].IsDefined(GetType(CallManagerMessageType), t) Then
                m.Type = t
                m.UserId = parts(1)
            End If
            Return m
        End Function

        Public Overrides Function ToString() As String
            Return Type.ToString() & "|" & UserId
        End Function
    End Class

End Namespace

Namespace ConvenientLib.MessageSocket

    ''' <summary>Listens on ip:port; every text line a client sends goes to ReceiveMessage (on a background thread).</summary>
    Public Class SocketServer
        Public ReceiveMessage As Action(Of String)

        Private ReadOnly _ip As String
        Private ReadOnly _port As Integer
        Private _listener As TcpListener
        Private ReadOnly _clients As New List(Of TcpClient)

        Public Sub New(ip As String, port As Integer)
            _ip = ip
            _port = port
        End Sub

        ''' <summary>Starts listening; a port already taken leaves the server silent.</summary>
        Public Sub Start()
            Try
                _listener = New TcpListener(IPAddress.Parse(_ip), _port)
                _listener.Start()
            Catch ex As Exception
                _listener = Nothing
                Exit Sub
            End Try
            Dim t As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub AcceptLoop()
            Do
                Dim client As TcpClient
                Try
                    client = _listener.AcceptTcpClient()
                Catch ex As Exception
                    Exit Sub
                End Try
                SyncLock _clients
                    _clients.Add(client)
                End SyncLock
                Dim t As New Thread(Sub() ReadLoop(client)) With {.IsBackground = True}
                t.Start()
            Loop
        End Sub

        Private Sub ReadLoop(client As TcpClient)
            Try
                Using reader As New StreamReader(client.GetStream(), New UTF8Encoding(False))
                    Do
                        Dim line As String = reader.ReadLine()
                        If line Is Nothing Then Exit Do
                        Try
                            ReceiveMessage?.Invoke(line)
                        Catch ex As Exception
                        End Try
                    Loop
                End Using
            Catch ex As Exception
            End Try
            SyncLock _clients
                _clients.Remove(client)
            End SyncLock
            client.Close()
        End Sub

        ''' <summary>Writes text and a newline to every connected client.</summary>
        Public Sub SendAll(text As String)
            Dim data() As Byte = New UTF8Encoding(False).GetBytes(text & vbLf)
            SyncLock _clients
                For Each c As TcpClient In _clients.ToArray()
                    Try
                        c.GetStream().Write(data, 0, data.Length)
                    Catch ex As Exception
                        _clients.Remove(c)
                    End Try
                Next
            End SyncLock
        End Sub
    End Class

End Namespace

Namespace ConvenientLib.Networks

    Public Class NetworkUtils
        ''' <summary>This machine's first IPv4 address other than loopback, else loopback.</summary>
        Public Shared Function GetLocalIpAddress() As IPAddress
            Try
                For Each a As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList
                    If a.AddressFamily = AddressFamily.InterNetwork AndAlso Not IPAddress.IsLoopback(a) Then Return a
                Next
            Catch ex As Exception
            End Try
            Return IPAddress.Loopback
        End Function
    End Class

End Namespace
