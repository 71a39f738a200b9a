Imports CartaPorteCore.General.CLS_Enumeradores

Namespace EntityObjects
    ''' <summary>One field of the waybill capture as the field catalog describes it: where it sits,
    ''' whether it is required, for which transport modes it shows, its pattern and its lookup.</summary>
    Public Class CLS_Field_Info
        Public Property Section As eCartaPorteSeccion
        Public Property FieldName As String
        Public Property Description As String
        Public Property TipoObligacion As eTipoObligacion
        ''' <summary>Modes the field shows for; empty (or NoDefinido in it) = every mode.</summary>
        Public Property TipoTransporte As New List(Of eTipoTransporte)
        ''' <summary>Regular expression the value must match (checked by FieldIsValid on request).</summary>
        Public Property Pattern As String
        Public Property HelpBookName As String
        Public Property HelpKeyFieldName As String
        ''' <summary>Free slot for the caller (e.g. the lookup row chosen for the field).</summary>
        Public Property Tag As Object

        Public Sub New(section As eCartaPorteSeccion, fieldName As String, tipoObligacion As eTipoObligacion)
            Me.Section = section
            Me.FieldName = fieldName
            Me.Description = fieldName
            Me.TipoObligacion = tipoObligacion
        End Sub
    End Class
End Namespace
