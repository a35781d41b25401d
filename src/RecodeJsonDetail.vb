' Maps JSON keys call_id, flag and used onto properties through Newtonsoft.Json JsonProperty
' attributes.
Imports Newtonsoft.Json

Public Class RecodeJsonDetail
#Region "프로퍼티"


    <JsonProperty("call_id")>
    Public Property CallId As String

    <JsonProperty("flag")>
    Public Property Flag As Integer

    <JsonProperty("used")>
    Public Property Used As String

#End Region
End Class
