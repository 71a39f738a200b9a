Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    Public Class CLS_CartaPorteUbicacion_BAL
        ''' <summary>View (and book) of the locations of road-freight waybills.</summary>
        Public Function GetOrCreateViewCartaPorteATFUbicacion() As Integer
            Return CLS_VistasATF_DAL.Ubicaciones()
        End Function

        ''' <summary>Registers the help books (lookup catalogs) of the locations.</summary>
        Public Sub GetOrCreateHelpsUbicacion()
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Ubicacion_1, eCartaPorteSeccion.Ubicacion_2, eCartaPorteSeccion.Ubicacion_3, eCartaPorteSeccion.Ubicacion_4)
        End Sub
    End Class
End Namespace
