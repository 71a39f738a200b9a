' Stand-in for the e-invoicing satellite's folio control (LORVAVEX.MINETRA.Satelites.Facturak.
' BusinessLayer.CLS_FoliosControlBAL) and its client of the folio vendor, a billing service.
' Folios bought are the purchases in eFact_FoliosCompra; folios consumed are the stamped operations.
' The vendor is reached through appSetting "FolioVendorUrl" (a folder as file: or http: address, or a
' path relative to the program's folder; default Outside/FolioVendor/ beside the program), where it
' answers download.json and return.json. Its local replacement answers that the licence is not paid.
Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports Newtonsoft.Json.Linq

Namespace LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
    Public Class CLS_FoliosControlBAL
        Public Function GetEntityObject() As CLS_FoliosControlInfo
            Dim compras = SqlHelper.GetTable("SELECT FechaCompra, Cantidad, SerialKeyDET FROM eFact_FoliosCompra ORDER BY FechaCompra DESC")
            Dim consumidos = SqlHelper.Scalar("SELECT COUNT(*) FROM eFact_Operacion WHERE UUID IS NOT NULL AND UUID<>''")
            Return New CLS_FoliosControlInfo With {
                .Folios = compras,
                .FoliosComprados = compras.Rows.Cast(Of DataRow)().Sum(Function(r) CInt(r("Cantidad"))),
                .FolioConsumidos = CInt(consumidos)}
        End Function

        ''' <summary>Asks the vendor for folios for this licence; a paid answer is recorded as a purchase. Returns the vendor's message.</summary>
        Public Function DescargarFolios(licencia As String) As String
            Return AskVendor("download", licencia, 0)
        End Function

        ''' <summary>Returns folios to the vendor; an accepted return is recorded as a negative purchase. Returns the vendor's message.</summary>
        Public Function DevolverFolios(licencia As String, cantidad As Integer) As String
            If cantidad <= 0 Then Throw New ArgumentException("Indique la cantidad de folios a devolver.")
            Dim disponibles = GetEntityObject()
            If cantidad > disponibles.FoliosComprados - disponibles.FolioConsumidos Then Throw New ArgumentException("No cuenta con esa cantidad de folios disponibles.")
            Return AskVendor("return", licencia, cantidad)
        End Function

        ''' <summary>
        ''' One request to the vendor. The answer is JSON: pagado (the licence is paid), mensaje,
        ''' cantidad (folios granted or taken back) and clave (the purchase's key).
        ''' </summary>
        Private Function AskVendor(operation As String, licencia As String, cantidad As Integer) As String
            If String.IsNullOrWhiteSpace(licencia) Then Throw New InvalidOperationException("No se encontró el número de serie de la licencia.")
            Dim baseUri = OutsideUri("FolioVendorUrl", "Outside/FolioVendor/")
            If Not baseUri.AbsoluteUri.EndsWith("/") Then baseUri = New Uri(baseUri.AbsoluteUri & "/")
            Dim address = New Uri(baseUri, operation & ".json")
            If Not address.IsFile Then address = New Uri(address.AbsoluteUri & "?licencia=" & Uri.EscapeDataString(licencia) & "&cantidad=" & cantidad)
            Dim answer = JObject.Parse(ReadOutside(address))
            Dim mensaje = CStr(If(answer("mensaje"), ""))
            If Not CBool(If(answer("pagado"), False)) Then Throw New InvalidOperationException(If(mensaje = "", "El proveedor de folios rechazó la solicitud.", mensaje))
            Dim granted = CInt(If(answer("cantidad"), 0))
            If granted > 0 Then
                SqlHelper.Execute("INSERT INTO eFact_FoliosCompra (FechaCompra, Cantidad, SerialKeyDET) VALUES (@p0,@p1,@p2)",
                                  Now, If(operation = "return", -granted, granted), CStr(If(answer("clave"), "")))
            End If
            Return mensaje
        End Function
    End Class
End Namespace
