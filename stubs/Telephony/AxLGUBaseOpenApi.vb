' Stand-in for the LG U+ Base Open API ActiveX control (AxLGUBASEOPENAPILib.AxLGUBaseOpenApi): a plain WinForms Control.
' LoginServer starts listening on a loopback TCP port (IXTEVO_LG_PORT, default 47001); every non-empty text line received
' there raises SendRingEvent on the UI thread, and Click2Call writes "DIAL <number>" back to every peer on that port.
Imports System.ComponentModel
Imports System.Diagnostics

Namespace AxLGUBASEOPENAPILib

    Public Class _DLGUBaseOpenApiEvents_SendRingEventEvent
        Public bstrRingEvent As String

        Public Sub New(bstrRingEvent As String)
            Me.bstrRingEvent = bstrRingEvent
        End Sub
    End Class

    Public Class AxLGUBaseOpenApi
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly port As Integer = LoopbackLine.PortFrom("IXTEVO_LG_PORT", 47001)
        Private ReadOnly receiver As Action(Of String) = AddressOf LineReceived
        Private connected As Boolean

        Public Event SendRingEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendRingEventEvent)

        ' The designers assign the saved ActiveX state; there is no COM control to hand it to.
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' True while a login succeeded and no DisconnectServer followed.
        Public ReadOnly Property IsConnected As Boolean
            Get
                Return connected
            End Get
        End Property

        ' Fails on an empty ID or password, or when the loopback port cannot be bound. The server address is not used.
        Public Function LoginServer(id As String, pwd As String, ip As String) As Boolean
            If String.IsNullOrEmpty(id) OrElse String.IsNullOrEmpty(pwd) Then Return False
            If connected Then Return True
            If Not IsHandleCreated Then CreateHandle()
            connected = LoopbackLine.Join(port, receiver)
            Return connected
        End Function

        Public Sub DisconnectServer()
            If Not connected Then Exit Sub
            connected = False
            LoopbackLine.Leave(port, receiver)
        End Sub

        ' Writes "DIAL <number>" to every peer on the port. False when not connected or the number is empty.
        Public Function Click2Call(number As String, a As String, b As String) As Boolean
            If Not connected OrElse String.IsNullOrEmpty(number) Then Return False
            LoopbackLine.Send(port, "DIAL " & number)
            Debug.WriteLine("LG stand-in: DIAL " & number)
            Return True
        End Function

        Private Sub LineReceived(text As String)
            If Not connected OrElse Trim(text) = "" OrElse IsDisposed OrElse Not IsHandleCreated Then Exit Sub
            Try
                BeginInvoke(New Action(Of String)(AddressOf RaiseRing), Trim(text))
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ObjectDisposedException
                ' The control went away while the line arrived.
            End Try
        End Sub

        Private Sub RaiseRing(text As String)
            If connected Then RaiseEvent SendRingEvent(Me, New _DLGUBaseOpenApiEvents_SendRingEventEvent(text))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DisconnectServer()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
