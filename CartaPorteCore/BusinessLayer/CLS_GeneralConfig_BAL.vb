Imports CartaPorteCore.EntityObjects
Imports HostBAL = LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL
Imports HostInfo = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo

Namespace BusinessLayer
    ''' <summary>
    ''' Reads and writes the general configuration through the e-invoicing satellite, which keeps
    ''' the one record (so CPAD's check and the capture's version check see what CPAC saved).
    ''' </summary>
    Public Class CLS_GeneralConfig_BAL
        ''' <summary>The saved configuration, or Nothing while none has been saved.</summary>
        Public Function GetGeneralConfig() As CLS_GeneralConfig_Info
            Dim host As HostInfo = New HostBAL().LoadGeneralConfiguracion()
            If host Is Nothing OrElse host.Id <= 0 Then Return Nothing
            Return New CLS_GeneralConfig_Info With {.CFDVersion = host.CFDVersion, .RegimenFiscal = host.RegimenFiscal,
                                                    .EnProduccion = host.EnProduccion, .PSECFDI = host.PSECFDI}
        End Function

        Public Sub Save(info As CLS_GeneralConfig_Info)
            If info Is Nothing Then Throw New ArgumentNullException(NameOf(info))
            If String.IsNullOrWhiteSpace(info.RegimenFiscal) Then Throw New Exception("Debe indicar el régimen fiscal.")
            Dim host As New HostBAL()
            host.Save(New HostInfo With {.CFDVersion = info.CFDVersion, .RegimenFiscal = info.RegimenFiscal.Trim(),
                                                  .EnProduccion = info.EnProduccion, .PSECFDI = info.PSECFDI})
        End Sub
    End Class
End Namespace
