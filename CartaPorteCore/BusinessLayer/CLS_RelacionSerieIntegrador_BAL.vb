Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.EntityObjects

Namespace BusinessLayer
    ''' <summary>
    ''' The series-capture relation. CPAU saves it under the series cleaned of special characters
    ''' and in upper case; CPAF looks it up under the series as the host keeps it. Both go through
    ''' the same key here, so they meet.
    ''' </summary>
    Public Class CLS_RelacionSerieIntegrador_BAL
        Public Function GetEntityObject(serie As String) As CLS_RelacionSerieIntegrador_Info
            If String.IsNullOrWhiteSpace(serie) Then Return Nothing
            Return CLS_RelacionSerieIntegrador_DAL.GetBySerie(Clave(serie))
        End Function

        Public Sub Save(info As CLS_RelacionSerieIntegrador_Info)
            If info Is Nothing OrElse String.IsNullOrWhiteSpace(info.Serie) Then Throw New ArgumentException("No se indicó la serie.")
            If String.IsNullOrWhiteSpace(info.ClaveIntegrador) Then Throw New ArgumentException("No se indicó el integrador.")
            CLS_RelacionSerieIntegrador_DAL.Save(New CLS_RelacionSerieIntegrador_Info With {.Serie = Clave(info.Serie), .ClaveIntegrador = info.ClaveIntegrador.Trim()})
        End Sub

        Private Shared Function Clave(serie As String) As String
            Return LORVAVEX.EVRERA.Funciones.RemoveSpecialCharacters(serie).Trim().ToUpperInvariant()
        End Function
    End Class
End Namespace
