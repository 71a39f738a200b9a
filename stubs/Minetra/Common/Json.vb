' Stand-in for the host framework's JSON helper (CLS_Json); hands on to Newtonsoft.Json.
Imports Newtonsoft.Json

Namespace LORVAVEX.PROCNASA.BusinessLayer
    Public NotInheritable Class CLS_Json
        Private Sub New()
        End Sub

        Public Shared Function SerializeObject(value As Object) As String
            Return JsonConvert.SerializeObject(value)
        End Function

        Public Shared Function DeserializeObject(json As String, type As Type) As Object
            Return JsonConvert.DeserializeObject(json, type)
        End Function
    End Class
End Namespace
