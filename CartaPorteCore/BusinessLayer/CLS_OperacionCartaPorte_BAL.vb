Imports System.IO
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports CartaPorteCore.Catalog
Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.EntityObjects

Namespace BusinessLayer
    ''' <summary>The waybill (operation plus its Carta Porte complement) and the field catalog the
    ''' capture screens work with.</summary>
    Public Class CLS_OperacionCartaPorte_BAL

        Private ReadOnly dal As New CLS_OperacionCartaPorte_DAL

        ''' <summary>The program's connection string (the host's setting).</summary>
        Public ReadOnly Property ConnectionString As String
            Get
                Return SqlHelper.ConnectionString
            End Get
        End Property

        ''' <summary>The module's folder for temporary files (under the user's temp folder).</summary>
        Public ReadOnly Property TempPath As String
            Get
                Return Path.Combine(Path.GetTempPath(), "CartaPorte")
            End Get
        End Property

        ''' <summary>The field catalog: a new list of new fields on every call.</summary>
        Public Function GetCamposCartaPorte() As List(Of CLS_Field_Info)
            Return CLS_CamposCartaPorte.Load()
        End Function

        ''' <summary>The stored operation (the satellite's) with its lines, under the given series;
        ''' Nothing when no operation has that id.</summary>
        Public Function GetOperacion(serie As CLS_SerieInfo, operationId As Integer) As CLS_OperacionInfo
            If operationId <= 0 Then Return Nothing
            Dim operacion As CLS_OperacionInfo = New CLS_OperacionBAL().GetOperacion(operationId)
            If operacion IsNot Nothing AndAlso serie IsNot Nothing Then operacion.Serie = serie
            Return operacion
        End Function

        ''' <summary>The complement's stored rows of an operation, one table per list.</summary>
        Public Function GetOperacionCartaPorteDataSet(bookId As Integer, operationId As Integer) As DataSet
            Return dal.GetDataSet(bookId, operationId)
        End Function

        ''' <summary>The complement read from GetOperacionCartaPorteDataSet; Nothing when none was stored.</summary>
        Public Function GetOperacionCartaPorte(ds As DataSet) As CLS_ComplementoCartaPorte_Info
            Return dal.GetComplemento(ds)
        End Function

        ''' <summary>
        ''' Saves the operation through the satellite (new when its Id is 0, which then gets the new
        ''' id; IsDraft as given) and then replaces its complement.
        ''' </summary>
        Public Sub Save(bookId As Integer, operacion As CLS_OperacionInfo, cartaporte As CLS_ComplementoCartaPorte_Info)
            If operacion Is Nothing Then Throw New ArgumentNullException(NameOf(operacion))
            Call New CLS_OperacionBAL().Save(bookId, operacion)
            dal.Save(bookId, operacion.Id, cartaporte)
        End Sub
    End Class
End Namespace
