' Stand-in for the invoice stamping service (PAC) the e-invoicing satellite sends vouchers to: a
' local replacement inside the program. It stamps with the active signing certificate in force now
' and answers the stamp: a new UUID, the stamp date and the certificate's number.
Imports System.Security.Cryptography.X509Certificates

Namespace LORVAVEX.MINETRA.Satelites.Facturak
    ''' <summary>A voucher's stamp (timbre fiscal).</summary>
    Public Class CLS_TimbreInfo
        Public Property UUID As String
        Public Property FechaTimbrado As Date
        Public Property NoCertificado As String
        Public Property Folio As Integer
    End Class

    Public Class CLS_TimbradoLocal
        ''' <summary>Stamps a voucher for this receiver and total; refuses a malformed RFC, a negative total, or no certificate in force.</summary>
        Public Function Timbrar(rfcReceptor As String, total As Decimal) As CLS_TimbreInfo
            If Not Text.RegularExpressions.Regex.IsMatch(If(rfcReceptor, ""), "^[A-ZÑ&]{3,4}[0-9]{6}[A-Z0-9]{3}$") Then Throw New ArgumentException(String.Format("El RFC del receptor [{0}] no es válido.", rfcReceptor))
            If total < 0 Then Throw New ArgumentException("El total del comprobante no puede ser negativo.")
            Dim now As Date = Date.Now
            Dim certificado = New CLS_CertificadoBAL().GetCertificadoActivo(now)
            If certificado Is Nothing OrElse certificado.ValidTo < now Then Throw New InvalidOperationException("No hay un certificado de sello digital activo y vigente para timbrar.")
            If certificado.Certificate Is Nothing Then Throw New InvalidOperationException("El certificado activo no tiene su archivo .cer.")
            ' The certificate must still read as a certificate; the stamp names it by its number.
            Dim cer As New X509Certificate2(certificado.Certificate)
            If cer.NotAfter < now Then Throw New InvalidOperationException("El certificado de sello digital ha expirado.")
            Return New CLS_TimbreInfo With {.UUID = Guid.NewGuid().ToString().ToUpperInvariant(), .FechaTimbrado = now, .NoCertificado = certificado.SerialNumber}
        End Function
    End Class
End Namespace
