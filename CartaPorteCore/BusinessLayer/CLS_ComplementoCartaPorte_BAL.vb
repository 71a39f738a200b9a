Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_ComplementoCartaPorte_BAL
        ''' <summary>View (and book) of the complement of national road-freight waybills.</summary>
        Public Function GetOrCreateViewCartaPorteATFComplementoNacional() As Integer
            Return CLS_VistasATF_DAL.Complemento(CLS_VistasATF_DAL.ComplementoNacional)
        End Function

        Public Function GetOrCreateViewCartaPorteATFComplementoInternacionalEntrada() As Integer
            Return CLS_VistasATF_DAL.Complemento(CLS_VistasATF_DAL.ComplementoEntrada)
        End Function

        Public Function GetOrCreateViewCartaPorteATFComplementoInternacionalSalida() As Integer
            Return CLS_VistasATF_DAL.Complemento(CLS_VistasATF_DAL.ComplementoSalida)
        End Function

        ''' <summary>Registers the help books of the complement's own, billing and concept fields.</summary>
        Public Sub GetOrCreateHelpsComplementoCartaPorte()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Encabezado, eCartaPorteSeccion.DatosFacturacion, eCartaPorteSeccion.OperacionConceptoSeccion)
        End Sub
    End Class
End Namespace
