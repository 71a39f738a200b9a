Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPortePropietario_BAL
        ''' <summary>Registers the help books (lookup catalogs) of the owner (figure and address).</summary>
        Public Sub GetOrCreateHelpsPropietario()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Propietario, eCartaPorteSeccion.Propietario_Figura)
        End Sub
    End Class
End Namespace
