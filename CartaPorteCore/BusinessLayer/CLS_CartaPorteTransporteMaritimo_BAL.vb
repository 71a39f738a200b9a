Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteTransporteMaritimo_BAL
        ''' <summary>Registers the help books (lookup catalogs) of sea transport and its containers.</summary>
        Public Sub GetOrCreateHelpsTransporteMaritimo()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.TransporteMaritimo, eCartaPorteSeccion.Contenedor)
        End Sub
    End Class
End Namespace
