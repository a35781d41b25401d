''' <summary>
''' Carries one call's dial type, agent and caller number, and offers the caller number
''' re-hyphenated through ModCRM.
''' </summary>
Public Class CallInfo
    Public Property Dial As DialType
    Public Property Agent As String
    Public Property Caller As String

    ReadOnly Property CallerWithHypen As String
        Get
            Return ModCRM.MakeHypen(ModCRM.Num(Caller))
        End Get
    End Property
End Class
