Imports System.Data
Imports CartaPorteCore.EntityObjects
Imports LORVAVEX.EVRERA.DataAccess

Namespace DataLayer
    ''' <summary>
    ''' Maps a series to its integrator key in cartaporte_relacion_serie_integrador, with one read
    ''' and one write.
    ''' </summary>
    Public Class CLS_RelacionSerieIntegrador_DAL
        ''' <summary>
        ''' Returns Nothing when no row has the series. Otherwise it builds the info from the first
        ''' row only, so callers must check for Nothing before using the result.
        ''' </summary>
        Public Shared Function GetBySerie(serie As String) As CLS_RelacionSerieIntegrador_Info
            Dim dt As DataTable = SqlHelper.GetTable("SELECT Serie, ClaveIntegrador FROM cartaporte_relacion_serie_integrador WHERE Serie = @p0", serie)
            If dt.Rows.Count = 0 Then Return Nothing
            Return New CLS_RelacionSerieIntegrador_Info With {.Serie = CStr(dt.Rows(0)("Serie")), .ClaveIntegrador = CStr(dt.Rows(0)("ClaveIntegrador"))}
        End Function

        Public Shared Sub Save(info As CLS_RelacionSerieIntegrador_Info)
            ' Insert and update in one MariaDB statement. When the new row collides with an
            ' existing key, only ClaveIntegrador is replaced, so Save works the same for a new
            ' series and a known one.
            SqlHelper.Execute("INSERT INTO cartaporte_relacion_serie_integrador (Serie, ClaveIntegrador) VALUES (@p0, @p1) " &
                              "ON DUPLICATE KEY UPDATE ClaveIntegrador = VALUES(ClaveIntegrador)", info.Serie, info.ClaveIntegrador)
        End Sub
    End Class
End Namespace
