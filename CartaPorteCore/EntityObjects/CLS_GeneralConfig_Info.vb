Imports HostConfig = LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo

Namespace EntityObjects
    ''' <summary>
    ''' The general configuration (CPAC). It is the e-invoicing satellite's one configuration record,
    ''' so the version the module saves is the one the host's checks read; the version and provider
    ''' take the host's values (the screens store the combo index: index 4 is v3_3).
    ''' </summary>
    Public Class CLS_GeneralConfig_Info
        Public Property CFDVersion As HostConfig.eCFDVersion = HostConfig.eCFDVersion.v3_3
        Public Property RegimenFiscal As String = String.Empty
        Public Property EnProduccion As Boolean
        Public Property PSECFDI As HostConfig.ePSECFDI = HostConfig.ePSECFDI.ServicioLocal
    End Class
End Namespace
