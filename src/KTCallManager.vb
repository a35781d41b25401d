''' <summary>
''' Implements the ICallManager contract; the constructor runs designer initialization, and
''' SendEvent is declared to carry CallInfo values to subscribers.
''' </summary>
Public Class KTCallManager
    Implements ICallManager

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    Public Event SendEvent(e As CallInfo) Implements ICallManager.SendEvent

    Public Function Connection(id As String, pwd As String, key As String) As Boolean Implements ICallManager.Connection

        Throw New NotImplementedException()
    End Function

    Public Function Connection(id As String, pwd As String, key As String, isTest As Boolean) As Boolean Implements ICallManager.Connection
        Throw New NotImplementedException()
    End Function
End Class
