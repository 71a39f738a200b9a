Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteArrendatario_BAL
        ''' <summary>Registers the help books (lookup catalogs) of the lessee (figure and address).</summary>
        Public Sub GetOrCreateHelpsArrendatario()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Arrendatario, eCartaPorteSeccion.Arrendatario_Figura)
        End Sub
    End Class
End Namespace
