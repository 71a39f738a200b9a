Namespace EntityObjects
    ''' <summary>Rail transport section with its rights of way and cars.</summary>
    Public Class CLS_CartaPorteTransporteFerroviario_Info
        ''' <summary>
        ''' Id 0 marks a rail section that was not captured, and a new instance starts at 0.
        ''' </summary>
        Public Property Id As Integer
        Public Property TipoDeServicio As String
        Public Property NumPolizaSeguro As String
        Public Property NombreAseguradora As String
        Public Property Concesionario As String
        ''' <summary>
        ''' Each instance is created with its own empty list, and Clone gives the copy a separate
        ''' list.
        ''' </summary>
        Public Property DerechosDePaso As New List(Of CLS_DerechoDePaso_Info)
        Public Property Carros As New List(Of CLS_CartaPorteTransporteFerroviarioCarro_Info)

        ''' <summary>
        ''' This is a deep copy. MemberwiseClone alone would leave the copy sharing both lists with
        ''' the original, so each list is replaced with a new list of cloned items. Adding a car to
        ''' the copy, or editing one of its rights of way, then leaves the original untouched.
        ''' </summary>
        Public Function Clone() As CLS_CartaPorteTransporteFerroviario_Info
            Dim copy As CLS_CartaPorteTransporteFerroviario_Info = DirectCast(MemberwiseClone(), CLS_CartaPorteTransporteFerroviario_Info)
            ' The ?. operator keeps a Nothing list as Nothing in the copy instead of throwing.
            ' ConvertAll keeps order and count, so three rights of way give three new objects in
            ' the same positions.
            copy.DerechosDePaso = DerechosDePaso?.ConvertAll(Function(x) x.Clone())
            ' Each car's Clone also copies its containers, so the copy is independent down to
            ' container level.
            copy.Carros = Carros?.ConvertAll(Function(x) x.Clone())
            Return copy
        End Function

        Public Class CLS_DerechoDePaso_Info
            Public Property TipoDerechoDePaso As String
            Public Property KilometrajePagado As Decimal

            ''' <summary>
            ''' Both properties are a String and a Decimal, so the shallow copy is complete.
            ''' </summary>
            Public Function Clone() As CLS_DerechoDePaso_Info
                Return DirectCast(MemberwiseClone(), CLS_DerechoDePaso_Info)
            End Function
        End Class
    End Class

    ''' <summary>A rail car with the containers it carries.</summary>
    Public Class CLS_CartaPorteTransporteFerroviarioCarro_Info
        Public Property TipoCarro As String
        Public Property MatriculaCarro As String
        Public Property GuiaCarro As String
        Public Property ToneladasNetasCarro As Decimal
        Public Property Contenedores As New List(Of CLS_Contenedor_Info)

        Public Function Clone() As CLS_CartaPorteTransporteFerroviarioCarro_Info
            Dim copy As CLS_CartaPorteTransporteFerroviarioCarro_Info = DirectCast(MemberwiseClone(), CLS_CartaPorteTransporteFerroviarioCarro_Info)
            ' The containers list is replaced so that the copied car never shares its container
            ' list with the original car.
            copy.Contenedores = Contenedores?.ConvertAll(Function(x) x.Clone())
            Return copy
        End Function

        ''' <summary>
        ''' This is a different type from the maritime section's CLS_Contenedor_Info. The two are
        ''' nested in different classes and carry weights here but plate and seal numbers there.
        ''' </summary>
        Public Class CLS_Contenedor_Info
            Public Property TipoContenedor As String
            Public Property PesoContenedorVacio As Decimal
            Public Property PesoNetoMercancia As Decimal

            Public Function Clone() As CLS_Contenedor_Info
                Return DirectCast(MemberwiseClone(), CLS_Contenedor_Info)
            End Function
        End Class
    End Class
End Namespace
