Imports CartaPorteCore.General.CLS_Enumeradores

Namespace EntityObjects
    ''' <summary>A location of the waybill: origin, destination or intermediate stop.</summary>
    Public Class CLS_CartaPorteUbicacion_Info
        Inherits CLS_ConDomicilio_Info

        ''' <summary>
        ''' A new location holds 0 here, which is neither Origen (1) nor Destino (2) until a value
        ''' is set.
        ''' </summary>
        Public Property TipoUbicacion As eTipoUbicacion
        Public Property Intermedio As Boolean
        Public Property IDUbicacion As String
        Public Property Extranjero As Boolean
        Public Property RFC As String
        Public Property Nombre As String
        Public Property NumRegIdTrib As String
        Public Property ResidenciaFiscal As String
        Public Property NumEstacion As String
        Public Property NombreEstacion As String
        ''' <summary>
        ''' The default value is Nulo (0), which means the traffic kind was not given.
        ''' </summary>
        Public Property NavegacionTrafico As eNavegacionTrafico
        Public Property FechaHora As DateTime
        Public Property TipoEstacion As String
        ''' <summary>
        ''' Destination rows contribute this value to the total distance. It starts at 0 on a new
        ''' location.
        ''' </summary>
        Public Property DistanciaRecorrida As Decimal

        ''' <summary>
        ''' CloneWithDomicilio copies this whole object, keeping its runtime type, and gives the
        ''' copy its own address. The edit dialog works on this clone, so changing an address part
        ''' there does not touch the grid row before OK.
        ''' </summary>
        Public Function Clone() As CLS_CartaPorteUbicacion_Info
            Return DirectCast(CloneWithDomicilio(), CLS_CartaPorteUbicacion_Info)
        End Function
    End Class
End Namespace
