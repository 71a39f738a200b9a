Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer.Catalogos
    ''' <summary>The SAT transport key (catalog c_CveTransporte) of a transport type.</summary>
    Public Class CLS_CveTransporte_BAL
        ''' <summary>"01" road, "02" sea, "03" air, "04" rail; empty for a type with no key.</summary>
        Public Shared Function GetClaveTransporte(tipo As eTipoTransporte) As String
            Select Case tipo
                Case eTipoTransporte.Autotransporte : Return "01"
                Case eTipoTransporte.TransporteMaritimo : Return "02"
                Case eTipoTransporte.TransporteAereo : Return "03"
                Case eTipoTransporte.TransporteFerroviario : Return "04"
                Case Else : Return String.Empty
            End Select
        End Function
    End Class
End Namespace
