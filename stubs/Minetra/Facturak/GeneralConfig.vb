' Stand-in for the e-invoicing satellite's general configuration
' (LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak.CLS_GeneralConfigBAL): one row of
' eFact_GeneralConfig.
Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak

Namespace LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer.Facturak
    Public Class CLS_GeneralConfigBAL
        ''' <summary>
        ''' The stored configuration; while none is stored, a new one with the defaults (CFD version
        ''' v2_0), so the version checks tell the user to configure it.
        ''' </summary>
        Public Function LoadGeneralConfiguracion() As CLS_GeneralConfigInfo
            Dim dt As DataTable = SqlHelper.GetTable("SELECT NUM_DOC, CFDVersion, RegimenFiscal, EnProduccion, PSECFDI FROM eFact_GeneralConfig ORDER BY NUM_DOC LIMIT 1")
            If dt.Rows.Count = 0 Then Return New CLS_GeneralConfigInfo
            Dim r As DataRow = dt.Rows(0)
            Return New CLS_GeneralConfigInfo With {
                .Id = CInt(r("NUM_DOC")),
                .CFDVersion = CType(CInt(r("CFDVersion")), CLS_GeneralConfigInfo.eCFDVersion),
                .RegimenFiscal = If(IsDBNull(r("RegimenFiscal")), String.Empty, CStr(r("RegimenFiscal"))),
                .EnProduccion = CInt(r("EnProduccion")) <> 0,
                .PSECFDI = CType(CInt(r("PSECFDI")), CLS_GeneralConfigInfo.ePSECFDI)}
        End Function

        ''' <summary>Stores the configuration as the one row of the table.</summary>
        Public Sub Save(info As CLS_GeneralConfigInfo)
            Dim existing = SqlHelper.Scalar("SELECT NUM_DOC FROM eFact_GeneralConfig ORDER BY NUM_DOC LIMIT 1")
            If existing Is Nothing Then
                info.Id = SqlHelper.Insert("INSERT INTO eFact_GeneralConfig (CFDVersion, RegimenFiscal, EnProduccion, PSECFDI) VALUES (@p0,@p1,@p2,@p3)",
                                           CInt(info.CFDVersion), info.RegimenFiscal, info.EnProduccion, CInt(info.PSECFDI))
            Else
                info.Id = CInt(existing)
                SqlHelper.Execute("UPDATE eFact_GeneralConfig SET CFDVersion=@p0, RegimenFiscal=@p1, EnProduccion=@p2, PSECFDI=@p3 WHERE NUM_DOC=@p4",
                                  CInt(info.CFDVersion), info.RegimenFiscal, info.EnProduccion, CInt(info.PSECFDI), info.Id)
            End If
        End Sub
    End Class
End Namespace
