Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteTransporteFerroviario_BAL
        ''' <summary>Registers the help books (lookup catalogs) of rail transport and its rights of way.</summary>
        Public Sub GetOrCreateHelpsTransporteFerroviario()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.TransporteFerroviario, eCartaPorteSeccion.Cct_Complementos)
        End Sub
    End Class
End Namespace
