Namespace EntityObjects
    ''' <summary>Address of a location or of a transport figure.</summary>
    Public Class CLS_Domicilio_Info
        ''' <summary>
        ''' All ten parts are strings with no initializer, so they are Nothing on a new address.
        ''' </summary>
        Public Property Calle As String
        Public Property NumeroExterior As String
        Public Property NumeroInterior As String
        Public Property Colonia As String
        Public Property Localidad As String
        Public Property Referencia As String
        Public Property Municipio As String
        Public Property Estado As String
        Public Property Pais As String
        Public Property CodigoPostal As String

        ''' <summary>
        ''' Every property is a string, so this shallow copy is a full copy.
        ''' </summary>
        Public Function Clone() As CLS_Domicilio_Info
            Return DirectCast(MemberwiseClone(), CLS_Domicilio_Info)
        End Function
    End Class

    ''' <summary>Base of the rows that carry an address (locations, figures). The address columns of
    ''' their grids read the Domicilio's parts; writing one changes the Domicilio when there is one.</summary>
    Public MustInherit Class CLS_ConDomicilio_Info
        ''' <summary>
        ''' This has no default and may be Nothing. Each pass-through property below checks it
        ''' before using it.
        ''' </summary>
        Public Property Domicilio As CLS_Domicilio_Info

        ''' <summary>
        ''' This exposes one address part as a property of the row itself, so a grid column can bind
        ''' to it by name.
        ''' </summary>
        Public Property Calle As String
            Get
                ' Without an address the getter returns Nothing, so the column shows an empty cell
                ' instead of throwing.
                Return Domicilio?.Calle
            End Get
            Set(value As String)
                ' Without an address the write is dropped silently; it never creates a Domicilio.
                ' The address has to be assigned first for edits made through these properties to
                ' be kept.
                If Domicilio IsNot Nothing Then Domicilio.Calle = value
            End Set
        End Property
        ''' <summary>
        ''' The remaining parts follow the same pattern: read through ?. and write only when an
        ''' address exists.
        ''' </summary>
        Public Property NumeroExterior As String
            Get
                Return Domicilio?.NumeroExterior
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.NumeroExterior = value
            End Set
        End Property
        Public Property NumeroInterior As String
            Get
                Return Domicilio?.NumeroInterior
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.NumeroInterior = value
            End Set
        End Property
        Public Property Colonia As String
            Get
                Return Domicilio?.Colonia
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.Colonia = value
            End Set
        End Property
        Public Property Localidad As String
            Get
                Return Domicilio?.Localidad
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.Localidad = value
            End Set
        End Property
        Public Property Referencia As String
            Get
                Return Domicilio?.Referencia
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.Referencia = value
            End Set
        End Property
        Public Property Municipio As String
            Get
                Return Domicilio?.Municipio
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.Municipio = value
            End Set
        End Property
        Public Property Estado As String
            Get
                Return Domicilio?.Estado
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.Estado = value
            End Set
        End Property
        Public Property Pais As String
            Get
                Return Domicilio?.Pais
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.Pais = value
            End Set
        End Property
        ''' <summary>
        ''' This is the last of ten pass-through pairs, one for each CLS_Domicilio_Info property. A
        ''' part added there needs its own pair here before the grids can show it.
        ''' </summary>
        Public Property CodigoPostal As String
            Get
                Return Domicilio?.CodigoPostal
            End Get
            Set(value As String)
                If Domicilio IsNot Nothing Then Domicilio.CodigoPostal = value
            End Set
        End Property

        ''' <summary>Copy with its own Domicilio.</summary>
        Protected Function CloneWithDomicilio() As Object
            ' MemberwiseClone copies the object as its runtime subclass, so all of that subclass's
            ' property values come along too.
            Dim copy As CLS_ConDomicilio_Info = DirectCast(MemberwiseClone(), CLS_ConDomicilio_Info)
            ' Without this line the copy and the original would share one address, and writing
            ' Calle on either would change both. A Nothing address stays Nothing.
            copy.Domicilio = Domicilio?.Clone()
            ' The result is returned as Object, so each subclass casts it to its own type, as
            ' CLS_CartaPorteUbicacion_Info.Clone does.
            Return copy
        End Function
    End Class
End Namespace
