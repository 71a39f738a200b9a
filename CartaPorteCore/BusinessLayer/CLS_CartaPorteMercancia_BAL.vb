Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    ''' <summary>
    ''' Builds the goods views of road-freight waybills and registers the goods help books; it keeps
    ''' no state of its own.
    ''' </summary>
    Public Class CLS_CartaPorteMercancia_BAL
        ''' <summary>View (and book) of the goods of national road-freight waybills.</summary>
        Public Function GetOrCreateViewCartaPorteATFMercanciaNacional() As Integer
            ' The three view methods differ only in the view name they pass to
            ' CLS_VistasATF_DAL.Mercancia (national, international inbound, international
            ' outbound) and return whatever Integer that call gives back.
            Return CLS_VistasATF_DAL.Mercancia(CLS_VistasATF_DAL.MercanciaNacional)
        End Function

        Public Function GetOrCreateViewCartaPorteATFMercanciaInternacionalEntrada() As Integer
            Return CLS_VistasATF_DAL.Mercancia(CLS_VistasATF_DAL.MercanciaEntrada)
        End Function

        Public Function GetOrCreateViewCartaPorteATFMercanciaInternacionalSalida() As Integer
            Return CLS_VistasATF_DAL.Mercancia(CLS_VistasATF_DAL.MercanciaSalida)
        End Function

        ''' <summary>Registers the help books (lookup catalogs) of the goods.</summary>
        Public Sub GetOrCreateHelpsMercancia()
            ' The goods, transported goods and goods detail sections are registered together in
            ' one call.
            CLS_HelpBooks.GetOrCreate(eCartaPorteSeccion.Mercancias, eCartaPorteSeccion.BienesTransp, eCartaPorteSeccion.DetalleMercancia)
        End Sub
    End Class
End Namespace
