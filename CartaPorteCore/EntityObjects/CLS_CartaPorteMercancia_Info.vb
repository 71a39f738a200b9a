Namespace EntityObjects
    ''' <summary>One goods line of the waybill, with its detail and the quantities carried
    ''' between locations.</summary>
    Public Class CLS_CartaPorteMercancia_Info
        Public Property BienesTransportados As String
        Public Property ClaveSTCC As String
        Public Property Descripcion As String
        Public Property Cantidad As Decimal
        Public Property ClaveUnidad As String
        Public Property Unidad As String
        Public Property Dimensiones As String
        Public Property PesoEnKg As Decimal
        Public Property Moneda As String
        Public Property ValorMercancia As Decimal
        Public Property MaterialPeligroso As Boolean
        Public Property CveMaterialPeligroso As String
        Public Property Embalaje As String
        Public Property DescripcionEmbalaje As String
        Public Property FraccionArancelaria As String
        Public Property UUIDComercioExterior As String
        ''' <summary>
        ''' Starts as Nothing. Until it is set, the Det* properties below read 0 or Nothing and drop
        ''' whatever is written to them.
        ''' </summary>
        Public Property DetalleMercancia As CLS_DetalleMercancia_Info
        ''' <summary>
        ''' Unlike the trailer list, this has no initializer and starts as Nothing. The EDI reader
        ''' creates it when it meets a CantidadesTransportadas element, and callers must allow for
        ''' Nothing.
        ''' </summary>
        Public Property CantidadesTransportadas As List(Of CLS_CantidadTransporta_Info)

        ' Names the goods grid's columns use.
        Public Property BienesTransp As String
            Get
                ' Alias of BienesTransportados: both names read and write the same value. Because
                ' the EDI reader matches property names ignoring case, an attribute named
                ' BienesTransp also lands here.
                Return BienesTransportados
            End Get
            Set(value As String)
                BienesTransportados = value
            End Set
        End Property
        Public Property DetUnidadPeso As String
            Get
                ' With no detail the grid cell shows Nothing instead of throwing.
                Return DetalleMercancia?.UnidadPeso
            End Get
            Set(value As String)
                ' The EDI reader sets a goods line's attributes before it creates child sections.
                ' So a DetUnidadPeso attribute on a goods element is lost there, while the
                ' UnidadPeso attribute of a DetalleMercancia child is kept.
                If DetalleMercancia IsNot Nothing Then DetalleMercancia.UnidadPeso = value
            End Set
        End Property
        Public Property DetPesoBruto As Decimal
            Get
                ' Reads 0 when there is no detail. For example, a goods line whose
                ' DetalleMercancia is Nothing shows 0 in the gross-weight column, not an error.
                Return If(DetalleMercancia Is Nothing, 0D, DetalleMercancia.PesoBruto)
            End Get
            Set(value As Decimal)
                If DetalleMercancia IsNot Nothing Then DetalleMercancia.PesoBruto = value
            End Set
        End Property
        ''' <summary>
        ''' Same pattern as DetPesoBruto: reads 0 and drops writes while DetalleMercancia is
        ''' Nothing.
        ''' </summary>
        Public Property DetPesoNeto As Decimal
            Get
                Return If(DetalleMercancia Is Nothing, 0D, DetalleMercancia.PesoNeto)
            End Get
            Set(value As Decimal)
                If DetalleMercancia IsNot Nothing Then DetalleMercancia.PesoNeto = value
            End Set
        End Property
        Public Property DetPesoTara As Decimal
            Get
                Return If(DetalleMercancia Is Nothing, 0D, DetalleMercancia.PesoTara)
            End Get
            Set(value As Decimal)
                If DetalleMercancia IsNot Nothing Then DetalleMercancia.PesoTara = value
            End Set
        End Property
        ''' <summary>
        ''' Passes the Decimal through unchanged. Nothing here rounds the value to whole pieces.
        ''' </summary>
        Public Property DetNumPiezas As Decimal
            Get
                Return If(DetalleMercancia Is Nothing, 0D, DetalleMercancia.NumPiezas)
            End Get
            Set(value As Decimal)
                If DetalleMercancia IsNot Nothing Then DetalleMercancia.NumPiezas = value
            End Set
        End Property

        Public Function Clone() As CLS_CartaPorteMercancia_Info
            ' MemberwiseClone shares the detail object and the quantities list with the original.
            ' Both are replaced below by their own clones, so editing the copy's weights or
            ' quantities leaves the original as it was.
            Dim copy As CLS_CartaPorteMercancia_Info = DirectCast(MemberwiseClone(), CLS_CartaPorteMercancia_Info)
            copy.DetalleMercancia = DetalleMercancia?.Clone()
            copy.CantidadesTransportadas = CantidadesTransportadas?.ConvertAll(Function(x) x.Clone())
            Return copy
        End Function

        ''' <summary>Weights and pieces of the goods (the complement's DetalleMercancia).</summary>
        Public Class CLS_DetalleMercancia_Info
            Public Property UnidadPeso As String
            Public Property PesoBruto As Decimal
            Public Property PesoNeto As Decimal
            Public Property PesoTara As Decimal
            ''' <summary>Whole pieces; Decimal as the form's spin editor (Option Strict On there) gives it.</summary>
            Public Property NumPiezas As Decimal

            ''' <summary>
            ''' Only strings and Decimals, so a shallow copy is independent.
            ''' </summary>
            Public Function Clone() As CLS_DetalleMercancia_Info
                Return DirectCast(MemberwiseClone(), CLS_DetalleMercancia_Info)
            End Function
        End Class

        ''' <summary>Quantity of the goods carried from one location to another.</summary>
        Public Class CLS_CantidadTransporta_Info
            Public Property CantidadTransporta As Decimal
            Public Property IDOrigen As String
            Public Property IDDestino As String
            Public Property CveTransporte As String

            ''' <summary>Name the goods grid's detail column uses.</summary>
            Public Property Cantidad As Decimal
                Get
                    ' Same storage as CantidadTransporta: setting Cantidad to 5 makes
                    ' CantidadTransporta 5, and the reverse also holds.
                    Return CantidadTransporta
                End Get
                Set(value As Decimal)
                    CantidadTransporta = value
                End Set
            End Property

            ''' <summary>
            ''' Strings and Decimals only, so MemberwiseClone is enough for an independent copy.
            ''' </summary>
            Public Function Clone() As CLS_CantidadTransporta_Info
                Return DirectCast(MemberwiseClone(), CLS_CantidadTransporta_Info)
            End Function
        End Class
    End Class
End Namespace
