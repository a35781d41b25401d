''' <summary>
''' Holds five public string fields with no logic: a server choice, auth key, ID, password and phone
''' number; BstrRoad declares no members.
''' </summary>
Public Class KTAPIRecord
    Public ServerGubun As String
    Public AuthKey As String
    Public ID As String
    Public Pw As String
    Public MyTelNum As String
End Class

Public Class BstrRoad
End Class
