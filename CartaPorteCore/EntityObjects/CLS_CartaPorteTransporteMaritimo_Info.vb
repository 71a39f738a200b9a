Namespace EntityObjects
    ''' <summary>Maritime transport section with its containers.</summary>
    Public Class CLS_CartaPorteTransporteMaritimo_Info
        ''' <summary>
        ''' Id 0 marks a maritime section that was not captured, and a new instance starts at 0.
        ''' </summary>
        Public Property Id As Integer
        Public Property PermisoSCT As String
        Public Property NumPermisoSCT As String
        Public Property NumPolizaSeguro As String
        Public Property NombreAseguradora As String
        Public Property LineaNaviera As String
        Public Property NombreAgenteNaviero As String
        Public Property NumAutorizacionNaviero As String
        Public Property NumViaje As String
        Public Property NumConocimientoEmbarque As String
        Public Property NumeroOMI As String
        Public Property Matricula As String
        ''' <summary>
        ''' This is an Integer year with no default, so a new section holds 0 until it is set.
        ''' </summary>
        Public Property AnioEmbarcacion As Integer
        Public Property TipoEmbarcacion As String
        Public Property NacionalidadEmbarcacion As String
        Public Property NombreEmbarcacion As String
        Public Property NumeroCertificadoITC As String
        ''' <summary>
        ''' The tonnage and the three hull measures below are Decimal and start at 0 on a new
        ''' instance.
        ''' </summary>
        Public Property UnidadesArqueoBruto As Decimal
        Public Property TipoCarga As String
        Public Property Eslora As Decimal
        Public Property Manga As Decimal
        Public Property Calado As Decimal
        ''' <summary>
        ''' The list is created empty with each instance, so code can add containers without
        ''' checking it for Nothing.
        ''' </summary>
        Public Property Contenedores As New List(Of CLS_Contenedor_Info)

        ''' <summary>
        ''' The shallow copy would share the container list, so it is replaced with a list of cloned
        ''' containers. Editing the copy's containers then does not reach the original.
        ''' </summary>
        Public Function Clone() As CLS_CartaPorteTransporteMaritimo_Info
            Dim copy As CLS_CartaPorteTransporteMaritimo_Info = DirectCast(MemberwiseClone(), CLS_CartaPorteTransporteMaritimo_Info)
            ' A Nothing list stays Nothing. Otherwise each container is cloned in order, so two
            ' containers give two new objects.
            copy.Contenedores = Contenedores?.ConvertAll(Function(x) x.Clone())
            Return copy
        End Function

        Public Class CLS_Contenedor_Info
            Public Property TipoContenedor As String
            Public Property MatriculaContenedor As String
            Public Property NumPrecinto As String

            ''' <summary>
            ''' All three properties are strings, so the shallow copy is complete.
            ''' </summary>
            Public Function Clone() As CLS_Contenedor_Info
                Return DirectCast(MemberwiseClone(), CLS_Contenedor_Info)
            End Function
        End Class
    End Class
End Namespace
