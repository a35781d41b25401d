' Stand-in for the KT PC Biz ActiveX control (AxKTPCBizLib.AxKTPCBizX): a plain WinForms Control.
' Login starts listening on a loopback TCP port (IXTEVO_KT_PORT, default 47002); text lines received there raise the
' call and recording events on the UI thread ("RING <number> <0|1> <ownNumber> <dbid>", "ANSWER <dbid>",
' "HANGUP <dbid> <mode> <time>", "RECODE <nResult>", "SYNCRECODE"; other lines are ignored), and SendCTC writes
' "DIAL <number>" back to every peer on that port.
Imports System.ComponentModel
Imports System.Diagnostics

Namespace AxKTPCBizLib

    Public Class _IKTPCBizXEvents_EventRecodeEvent
        Public nResult As Integer

        Public Sub New(nResult As Integer)
            Me.nResult = nResult
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventSyncRecodeEvent
    End Class

    Public Class _IKTPCBizXEvents_EventRingEvent
        Public sCallNum As String
        Public nGubun As Integer   ' 0 received, 1 placed
        Public sMyNum As String
        Public sDBID As String

        Public Sub New(sCallNum As String, nGubun As Integer, sMyNum As String, sDBID As String)
            Me.sCallNum = sCallNum
            Me.nGubun = nGubun
            Me.sMyNum = sMyNum
            Me.sDBID = sDBID
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventAnswerEvent
        Public sDBID As String

        Public Sub New(sDBID As String)
            Me.sDBID = sDBID
        End Sub
    End Class

    Public Class _IKTPCBizXEvents_EventHangUpEvent
        Public sDBID As String
        Public nMode As Integer
        Public sTime As String

        Public Sub New(sDBID As String, nMode As Integer, sTime As String)
            Me.sDBID = sDBID
            Me.nMode = nMode
            Me.sTime = sTime
        End Sub
    End Class

    Public Class AxKTPCBizX
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly port As Integer = LoopbackLine.PortFrom("IXTEVO_KT_PORT", 47002)
        Private ReadOnly receiver As Action(Of String) = AddressOf LineReceived
        Private loggedIn As Boolean

        Public Event EventRecode(sender As Object, e As _IKTPCBizXEvents_EventRecodeEvent)
        Public Event EventSyncRecode(sender As Object, e As _IKTPCBizXEvents_EventSyncRecodeEvent)
        Public Event EventRing(sender As Object, e As _IKTPCBizXEvents_EventRingEvent)
        Public Event EventAnswer(sender As Object, e As _IKTPCBizXEvents_EventAnswerEvent)
        Public Event EventHangUp(sender As Object, e As _IKTPCBizXEvents_EventHangUpEvent)

        ' The designer assigns the saved ActiveX state; there is no COM control to hand it to.
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' 1000 already logged in, 1001 server type other than "0"/"1", 1505 empty auth key, 401 empty ID,
        ' 405 empty password, 1600 loopback port cannot be bound, 200 logged in and listening.
        Public Function Login(serverGubun As String, authKey As String, id As String, pw As String) As Integer
            If loggedIn Then Return 1000
            If serverGubun <> "0" AndAlso serverGubun <> "1" Then Return 1001
            If String.IsNullOrEmpty(authKey) Then Return 1505
            If String.IsNullOrEmpty(id) Then Return 401
            If String.IsNullOrEmpty(pw) Then Return 405
            If Not IsHandleCreated Then CreateHandle()
            If Not LoopbackLine.Join(port, receiver) Then Return 1600
            loggedIn = True
            Return 200
        End Function

        ' Writes "DIAL <number>" to every peer on the port: 200 sent, 400 empty number, 1600 not logged in.
        Public Function SendCTC(myTel As String, number As String) As Integer
            If Not loggedIn Then Return 1600
            If String.IsNullOrEmpty(number) Then Return 400
            LoopbackLine.Send(port, "DIAL " & number)
            Debug.WriteLine($"KT stand-in: DIAL {number} (from {myTel})")
            Return 200
        End Function

        ' Line subscription opens nothing here: 200 with an auth key, 1505 without.
        Public Function LineJoin(authKey As String) As Integer
            Debug.WriteLine("KT stand-in: LineJoin (no subscription page in this stand-in)")
            Return If(String.IsNullOrEmpty(authKey), 1505, 200)
        End Function

        Public Sub SetMyInfo()
            Debug.WriteLine("KT stand-in: SetMyInfo (no settings window in this stand-in)")
        End Sub

        Public Sub FindPasswdEx(mode As Integer)
            Debug.WriteLine("KT stand-in: FindPasswdEx (no password page in this stand-in)")
        End Sub

        Public Sub HelpEx(mode As Integer)
            Debug.WriteLine("KT stand-in: HelpEx (no help page in this stand-in)")
        End Sub

        ' Logs out a session held elsewhere. Sessions exist only in this process, so there is never another one: 0.
        Public Function LoginKickOut() As Integer
            Return 0
        End Function

        Private Sub LineReceived(text As String)
            If Not loggedIn OrElse IsDisposed OrElse Not IsHandleCreated Then Exit Sub
            Dim f As String() = Trim(text).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length = 0 Then Exit Sub
            Dim n As Integer, m As Integer
            Dim raise As Action = Nothing
            Select Case f(0).ToUpperInvariant()
                Case "RING"
                    If f.Length = 5 AndAlso (f(2) = "0" OrElse f(2) = "1") Then
                        Dim e As New _IKTPCBizXEvents_EventRingEvent(f(1), CInt(f(2)), f(3), f(4))
                        raise = Sub() If loggedIn Then RaiseEvent EventRing(Me, e)
                    End If
                Case "ANSWER"
                    If f.Length = 2 Then
                        Dim e As New _IKTPCBizXEvents_EventAnswerEvent(f(1))
                        raise = Sub() If loggedIn Then RaiseEvent EventAnswer(Me, e)
                    End If
                Case "HANGUP"
                    If f.Length = 4 AndAlso Integer.TryParse(f(2), m) Then
                        Dim e As New _IKTPCBizXEvents_EventHangUpEvent(f(1), m, f(3))
                        raise = Sub() If loggedIn Then RaiseEvent EventHangUp(Me, e)
                    End If
                Case "RECODE"
                    If f.Length = 2 AndAlso Integer.TryParse(f(1), n) Then
                        Dim e As New _IKTPCBizXEvents_EventRecodeEvent(n)
                        raise = Sub() If loggedIn Then RaiseEvent EventRecode(Me, e)
                    End If
                Case "SYNCRECODE"
                    If f.Length = 1 Then
                        Dim e As New _IKTPCBizXEvents_EventSyncRecodeEvent()
                        raise = Sub() If loggedIn Then RaiseEvent EventSyncRecode(Me, e)
                    End If
            End Select
            If raise Is Nothing Then Exit Sub
            Try
                BeginInvoke(raise)
            Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ObjectDisposedException
                ' The control went away while the line arrived.
            End Try
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso loggedIn Then
                loggedIn = False
                LoopbackLine.Leave(port, receiver)
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
