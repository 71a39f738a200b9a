Imports CartaPorteCore.General.CLS_Enumeradores

Namespace EntityObjects
    ''' <summary>The whole Carta Porte complement of one operation: header, locations, goods,
    ''' transport sections and figures. A new one has every list and section, empty.</summary>
    Public Class CLS_ComplementoCartaPorte_Info
        Public Property TipoTransporte As eTipoTransporte
        Public Property TransporteInternacional As Boolean
        Public Property EntradaSalidaMercancia As eEntradaSalidaMercancia
        Public Property ViaEntradaSalida As String
        Public Property TotalDistanciaRecorrida As Decimal
        ''' <summary>c_CveTransporte key of the mode (01 .. 05).</summary>
        Public Property FiguraCveTransporte As String
        Public Property UnidadPeso As String
        Public Property NumTotalMercancias As Integer
        Public Property PesoBrutoTotal As Decimal
        Public Property PesoNetoTotal As Decimal
        Public Property CargoPorTasacion As Decimal
        Public Property Ubicaciones As New List(Of CLS_CartaPorteUbicacion_Info)
        Public Property Mercancias As New List(Of CLS_CartaPorteMercancia_Info)
        Public Property Transporte As New CLS_TipoTransporte_Info
        Public Property FiguraTransporte As New CLS_FiguraTransporte_Info

        ''' <summary>The transport sections; one that was not captured is Nothing or has Id 0.</summary>
        Public Class CLS_TipoTransporte_Info
            Public Property AutotransporteFederal As New CLS_CartaPorteAutoTransporteFederal_Info
            Public Property TransporteMaritimo As New CLS_CartaPorteTransporteMaritimo_Info
            Public Property TransporteAereo As New CLS_CartaPorteTransporteAereo_Info
            Public Property TransporteFerroviario As New CLS_CartaPorteTransporteFerroviario_Info
        End Class

        Public Class CLS_FiguraTransporte_Info
            Public Property Operadores As New List(Of CLS_CartaPorteOperador_Info)
            Public Property Propietarios As New List(Of CLS_CartaPortePropietario_Info)
            Public Property Arrendatarios As New List(Of CLS_CartaPorteArrendatario_Info)
            Public Property Notificados As New List(Of CLS_CartaPorteNotificado_Info)
        End Class
    End Class
End Namespace
