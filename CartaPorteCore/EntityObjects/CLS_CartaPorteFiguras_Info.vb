Namespace EntityObjects
    ''' <summary>What the four transport figures have in common (TransportFigureDialog moves them
    ''' from one class to another through JSON, by these names).</summary>
    Public MustInherit Class CLS_CartaPorteFigura_Info
        Inherits CLS_ConDomicilio_Info

        Public Property Extranjero As Boolean
        Public Property RFC As String
        Public Property Nombre As String
        Public Property NumRegIdTrib As String
        Public Property ResidenciaFiscal As String
    End Class

    ''' <summary>Operator (driver) of the transport; figure 01.</summary>
    Public Class CLS_CartaPorteOperador_Info
        Inherits CLS_CartaPorteFigura_Info
        Public Property NumLicencia As String

        Public Function Clone() As CLS_CartaPorteOperador_Info
            Return DirectCast(CloneWithDomicilio(), CLS_CartaPorteOperador_Info)
        End Function
    End Class

    ''' <summary>Owner of the transport; figure 02.</summary>
    Public Class CLS_CartaPortePropietario_Info
        Inherits CLS_CartaPorteFigura_Info

        Public Function Clone() As CLS_CartaPortePropietario_Info
            Return DirectCast(CloneWithDomicilio(), CLS_CartaPortePropietario_Info)
        End Function
    End Class

    ''' <summary>Lessee of the transport; figure 03.</summary>
    Public Class CLS_CartaPorteArrendatario_Info
        Inherits CLS_CartaPorteFigura_Info

        Public Function Clone() As CLS_CartaPorteArrendatario_Info
            Return DirectCast(CloneWithDomicilio(), CLS_CartaPorteArrendatario_Info)
        End Function
    End Class

    ''' <summary>Party to be notified; figure 04.</summary>
    Public Class CLS_CartaPorteNotificado_Info
        Inherits CLS_CartaPorteFigura_Info

        Public Function Clone() As CLS_CartaPorteNotificado_Info
            Return DirectCast(CloneWithDomicilio(), CLS_CartaPorteNotificado_Info)
        End Function
    End Class
End Namespace
