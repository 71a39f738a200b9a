Namespace EntityObjects
    ''' <summary>The capture (integrator key) that a series' pre-invoices are captured with.</summary>
    Public Class CLS_RelacionSerieIntegrador_Info
        Public Property Serie As String
        Public Property ClaveIntegrador As String
    End Class
End Namespace
