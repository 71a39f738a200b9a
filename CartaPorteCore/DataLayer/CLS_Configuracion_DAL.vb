Imports System.Collections.Generic
Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess

Namespace DataLayer
    ''' <summary>The interface configuration as name/value rows.</summary>
    Public Class CLS_Configuracion_DAL
        ''' <summary>
        ''' Keys match case-insensitively, so rows whose Clave differ only in case collapse to the
        ''' last one read. A NULL Valor is kept as Nothing.
        ''' </summary>
        Public Shared Function GetValues() As Dictionary(Of String, String)
            Dim valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each row As DataRow In SqlHelper.GetTable("SELECT Clave, Valor FROM cartaporte_configuracion_interfase").Rows
                valores(CStr(row("Clave"))) = If(row.IsNull("Valor"), Nothing, CStr(row("Valor")))
            Next
            Return valores
        End Function

        ''' <summary>
        ''' Each pair is an upsert keyed on Clave and runs as its own statement. Keys absent from
        ''' the dictionary keep their stored rows.
        ''' </summary>
        Public Shared Sub SaveValues(valores As Dictionary(Of String, String))
            For Each par As KeyValuePair(Of String, String) In valores
                SqlHelper.Execute("INSERT INTO cartaporte_configuracion_interfase (Clave, Valor) VALUES (@p0, @p1) ON DUPLICATE KEY UPDATE Valor = VALUES(Valor)", par.Key, par.Value)
            Next
        End Sub
    End Class
End Namespace
