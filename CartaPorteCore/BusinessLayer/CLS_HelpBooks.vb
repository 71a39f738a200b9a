Imports System.Collections.Generic
Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace BusinessLayer
    ''' <summary>
    ''' The help books of a part of the waybill: every lookup catalog that the field catalog names
    ''' for the part's sections becomes a book of the host over its help table, so the host's
    ''' capture screens can look values up. Books the host already has (its masters) are left alone.
    ''' </summary>
    Friend NotInheritable Class CLS_HelpBooks
        Private Sub New()
        End Sub

        Public Shared Sub GetOrCreate(ParamArray secciones() As eCartaPorteSeccion)
            Dim campos As List(Of CLS_Field_Info) = New CLS_OperacionCartaPorte_BAL().GetCamposCartaPorte()
            Dim faltan As New List(Of String)
            Dim hechos As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each campo As CLS_Field_Info In campos
                If Not secciones.Contains(campo.Section) OrElse String.IsNullOrWhiteSpace(campo.HelpBookName) Then Continue For
                If Not hechos.Add(campo.HelpBookName) Then Continue For
                If CLS_eBook_DAL.BookId(campo.HelpBookName) > 0 Then Continue For
                If CLS_Catalogos_DAL.TableExists(campo.HelpBookName) Then
                    CLS_eBook_DAL.RegisterBook(campo.HelpBookName, "Ayuda " & campo.HelpBookName, campo.HelpBookName, campo.HelpKeyFieldName)
                Else
                    faltan.Add(campo.HelpBookName)
                End If
            Next
            If faltan.Count > 0 Then
                Throw New Exception(String.Format("No se han descargado los catálogos {0}. Descárguelos y vuelva a crear las ayudas.", String.Join(", ", faltan)))
            End If
        End Sub
    End Class
End Namespace
