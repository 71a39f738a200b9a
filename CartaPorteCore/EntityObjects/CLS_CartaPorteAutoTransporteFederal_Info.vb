Namespace EntityObjects
    ''' <summary>Road transport section (AutotransporteFederal) with its trailers.</summary>
    Public Class CLS_CartaPorteAutoTransporteFederal_Info
        ''' <summary>Above 0 when the section was stored (its row id).</summary>
        Public Property Id As Integer
        ''' <summary>Key of the vehicle in the host's eAutoTransporteFederal book.</summary>
        Public Property AutoTransporteFederal As String
        Public Property PermisoSCT As String
        Public Property NumPermisoSCT As String
        Public Property NumPolizaSeguro As String
        Public Property NombreAseguradora As String
        Public Property ConfigVehicular As String
        Public Property PlacaVM As String
        Public Property AnioModeloVM As Integer
        ''' <summary>
        ''' Starts as an empty list rather than Nothing. The EDI reader therefore finds a list
        ''' already in place and appends one trailer per child of a Remolques element.
        ''' </summary>
        Public Property Remolques As New List(Of CLS_Remolque_Info)

        ''' <summary>
        ''' Deep copy. MemberwiseClone copies the strings and numbers but would share the trailer
        ''' list. The list is therefore rebuilt from a clone of each trailer, so edits to the copy's
        ''' trailers never reach the original. A Nothing list stays Nothing.
        ''' </summary>
        Public Function Clone() As CLS_CartaPorteAutoTransporteFederal_Info
            Dim copy As CLS_CartaPorteAutoTransporteFederal_Info = DirectCast(MemberwiseClone(), CLS_CartaPorteAutoTransporteFederal_Info)
            copy.Remolques = Remolques?.ConvertAll(Function(x) x.Clone())
            Return copy
        End Function

        Public Class CLS_Remolque_Info
            Public Property SubTipoRemolque As String
            Public Property Placa As String

            ''' <summary>
            ''' A trailer holds only strings, so the shallow copy is already independent of the
            ''' original.
            ''' </summary>
            Public Function Clone() As CLS_Remolque_Info
                Return DirectCast(MemberwiseClone(), CLS_Remolque_Info)
            End Function
        End Class
    End Class
End Namespace
