Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteTransporteFerroviarioCarro_BAL
        ''' <summary>Registers the help books (lookup catalogs) of the rail cars and their containers.</summary>
        Public Sub GetOrCreateHelpsTransporteFerroviarioCarro()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.CarroTransporteFerroviario, eCartaPorteSeccion.ContenedorCarta)
        End Sub
    End Class
End Namespace
