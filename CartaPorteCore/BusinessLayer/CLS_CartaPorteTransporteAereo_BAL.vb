Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteTransporteAereo_BAL
        ''' <summary>Registers the help books (lookup catalogs) of air transport.</summary>
        Public Sub GetOrCreateHelpsTransporteAereo()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.TransporteAereo)
        End Sub
    End Class
End Namespace
