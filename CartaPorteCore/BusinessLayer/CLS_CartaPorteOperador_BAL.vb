Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteOperador_BAL
        ''' <summary>Registers the help books (lookup catalogs) of the operator (figure and address).</summary>
        Public Sub GetOrCreateHelpsOperador()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Operador, eCartaPorteSeccion.Operador_Figura)
        End Sub
    End Class
End Namespace
