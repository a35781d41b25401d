''' <summary>
''' Defines DialType values and a contract that connects with credentials and raises SendEvent
''' carrying CallInfo.
''' </summary>
Public Enum DialType
    수신
    발신
End Enum

Public Interface ICallManager
    Event SendEvent(callInfo As CallInfo)
    Function Connection(id As String, pwd As String, key As String) As Boolean
    Function Connection(id As String, pwd As String, key As String, isTest As Boolean) As Boolean
End Interface
