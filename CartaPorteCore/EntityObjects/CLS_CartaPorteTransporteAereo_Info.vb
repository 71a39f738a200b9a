Namespace EntityObjects
    ''' <summary>Air transport section.</summary>
    Public Class CLS_CartaPorteTransporteAereo_Info
        ''' <summary>
        ''' Id 0 marks a section that was not captured, and a new instance starts at 0.
        ''' </summary>
        Public Property Id As Integer
        Public Property PermisoSCT As String
        Public Property NumPermisoSCT As String
        Public Property MatriculaAeronave As String
        Public Property NumPolizaSeguro As String
        Public Property NombreAseguradora As String
        Public Property NumeroGuia As String
        Public Property LugarContrato As String
        Public Property RFCTransportista As String
        Public Property NombreTransportista As String
        Public Property NumRegIdTribTransportista As String
        Public Property ResidenciaFiscalTransportista As String
        Public Property CodigoTransportista As String
        Public Property RFCEmbarcador As String
        Public Property NombreEmbarcador As String
        Public Property NumRegIdTribEmbarcador As String
        Public Property ResidenciaFiscalEmbarcador As String

        ''' <summary>
        ''' A shallow MemberwiseClone is a full copy here because every property is a String or an
        ''' Integer. Strings cannot be changed in place, so setting a property on the copy never
        ''' shows through on the original.
        ''' </summary>
        Public Function Clone() As CLS_CartaPorteTransporteAereo_Info
            Return DirectCast(MemberwiseClone(), CLS_CartaPorteTransporteAereo_Info)
        End Function
    End Class
End Namespace
