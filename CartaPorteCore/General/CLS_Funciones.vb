Imports System.Collections.Generic
Imports LORVAVEX.MINETRA.CoreFoundation.eBook.BusinessLayer

Namespace General
    ''' <summary>The module's helpers over the host's eBook engine.</summary>
    Public Class CLS_Funciones
        ''' <summary>
        ''' The id of the host filter with this description, created over the book with the given
        ''' condition and detail lines when there is none yet. The condition is kept as written:
        ''' the host applies it as a row filter, whose syntax ([Column], ISNULL) it already uses.
        ''' </summary>
        Public Function GetOrCreateFilterHelp(description As String, condition As String, bookName As String, details As List(Of CLS_TemplateFilters_Detail)) As Integer
            If String.IsNullOrWhiteSpace(description) Then Throw New ArgumentException("No se indicó el nombre del filtro.")
            Dim filtros As New CLS_TemplateFilters
            Dim id As Integer = filtros.GetId(description)
            If id > 0 Then Return id
            Return filtros.Save(description, condition, bookName, details)
        End Function
    End Class
End Namespace
