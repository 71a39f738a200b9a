Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteNotificado_BAL
        ''' <summary>Registers the help books (lookup catalogs) of the notified party (figure and address).</summary>
        Public Sub GetOrCreateHelpsNotificado()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Notificado, eCartaPorteSeccion.Notificado_Figura)
        End Sub
    End Class
End Namespace
