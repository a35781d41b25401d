Imports AxLGUBASEOPENAPILib
Imports Newtonsoft.Json
Imports KTPCBizLib

Public Class LGCallManager
    Implements ICallManager


    Public Event SendEvent(e As CallInfo) Implements ICallManager.SendEvent

    Public Function Connection(id As String, pwd As String, key As String) As Boolean Implements ICallManager.Connection
        Return LG.LoginServer(id, pwd, key)
    End Function

    Public Function Connection(id As String, pwd As String, key As String, isTest As Boolean) As Boolean Implements ICallManager.Connection
        Return LG.LoginServer(id, pwd, key)
    End Function

    Private Sub LG_SendRingEvent(sender As Object, e As _DLGUBaseOpenApiEvents_SendRingEventEvent) Handles LG.SendRingEvent
        Dim aArray As String() = Split(e.bstrRingEvent, "|")
        Dim oInfo As CallInfo = New CallInfo

        For myLoop As Integer = 0 To aArray.Count - 1
            If InStr(UCase(aArray(myLoop)), "ISDIAL") Then
                ' Val reads the number left after the prefix is removed, so "isDial:1" becomes 1,
                ' then cast to DialType.
                oInfo.Dial = CType(CInt(Val(Replace(UCase(aArray(myLoop)), "ISDIAL:", ""))), DialType)
            ElseIf InStr(UCase(aArray(myLoop)), "AGENT") Then
                ' Fields are uppercased before matching, so agent and caller values come out in
                ' upper case.
                oInfo.Agent = Replace(UCase(aArray(myLoop)), "AGENT:", "")
            ElseIf InStr(UCase(aArray(myLoop)), "CALLERID") Then
                oInfo.Caller = Replace(UCase(aArray(myLoop)), "CALLERID:", "")
            End If
        Next

        RaiseEvent SendEvent(oInfo)
    End Sub
End Class
