' Stand-in plumbing for the carrier ActiveX stand-ins: one loopback TCP listener per port, shared by every logged-in
' control of that port. Each text line a peer sends goes to every subscriber; Send writes a line to every peer.
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Friend Class LoopbackLine
    Private Shared ReadOnly Lines As New Dictionary(Of Integer, LoopbackLine)
    Private ReadOnly listener As TcpListener
    Private ReadOnly peers As New List(Of TcpClient)
    Private ReadOnly subscribers As New List(Of Action(Of String))

    Private Sub New(port As Integer)
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        listener.Start()
        Dim t As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        t.Start()
    End Sub

    ' The port named by the environment variable, or the default when it is unset or not a number.
    Friend Shared Function PortFrom(variable As String, defaultPort As Integer) As Integer
        Dim p As Integer
        If Integer.TryParse(Environment.GetEnvironmentVariable(variable), p) AndAlso p > 0 AndAlso p < 65536 Then Return p
        Return defaultPort
    End Function

    ' Subscribes a handler to the port, starting its listener if none runs. False when the port cannot be bound.
    Friend Shared Function Join(port As Integer, handler As Action(Of String)) As Boolean
        SyncLock Lines
            Dim line As LoopbackLine = Nothing
            If Not Lines.TryGetValue(port, line) Then
                Try
                    line = New LoopbackLine(port)
                Catch ex As SocketException
                    Debug.WriteLine($"Telephony stand-in: cannot listen on port {port}: {ex.Message}")
                    Return False
                End Try
                Lines(port) = line
            End If
            SyncLock line.subscribers
                If Not line.subscribers.Contains(handler) Then line.subscribers.Add(handler)
            End SyncLock
        End SyncLock
        Return True
    End Function

    ' Unsubscribes a handler; the listener and its peers close when nobody is left.
    Friend Shared Sub Leave(port As Integer, handler As Action(Of String))
        SyncLock Lines
            Dim line As LoopbackLine = Nothing
            If Not Lines.TryGetValue(port, line) Then Exit Sub
            Dim empty As Boolean
            SyncLock line.subscribers
                line.subscribers.Remove(handler)
                empty = line.subscribers.Count = 0
            End SyncLock
            If empty Then
                Lines.Remove(port)
                line.listener.Stop()
                SyncLock line.peers
                    For Each c In line.peers
                        c.Close()
                    Next
                    line.peers.Clear()
                End SyncLock
            End If
        End SyncLock
    End Sub

    ' Writes one text line to every peer connected on the port.
    Friend Shared Sub Send(port As Integer, text As String)
        Dim line As LoopbackLine = Nothing
        SyncLock Lines
            If Not Lines.TryGetValue(port, line) Then Exit Sub
        End SyncLock
        Dim data As Byte() = Encoding.UTF8.GetBytes(text & vbLf)
        SyncLock line.peers
            For Each c In line.peers.ToArray()
                Try
                    c.GetStream().Write(data, 0, data.Length)
                Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
                    line.peers.Remove(c)
                End Try
            Next
        End SyncLock
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim c As TcpClient = listener.AcceptTcpClient()
                SyncLock peers
                    peers.Add(c)
                End SyncLock
                Dim t As New Thread(Sub() ReadLoop(c)) With {.IsBackground = True}
                t.Start()
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
            ' The listener was stopped.
        End Try
    End Sub

    Private Sub ReadLoop(c As TcpClient)
        Try
            Using reader As New StreamReader(c.GetStream(), Encoding.UTF8)
                Do
                    Dim text As String = reader.ReadLine()
                    If text Is Nothing Then Exit Do
                    Dim targets As Action(Of String)()
                    SyncLock subscribers
                        targets = subscribers.ToArray()
                    End SyncLock
                    For Each h In targets
                        h(text)
                    Next
                Loop
            End Using
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException
            ' The peer or the listener went away.
        End Try
        SyncLock peers
            peers.Remove(c)
        End SyncLock
        c.Close()
    End Sub
End Class
