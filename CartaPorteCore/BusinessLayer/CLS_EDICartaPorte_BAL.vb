Imports System.IO
Imports LORVAVEX.MINETRA.Satelites.Facturak
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports CartaPorteCore.DataLayer
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores
Imports EDICartaPorteCore.Funciones

Namespace BusinessLayer
    ''' <summary>
    ''' Import of EDI Carta Porte XML files (CPAT): each good file becomes a new draft waybill, an
    ''' operation of the active Carta Porte (transfer) series with the file's complement, stored
    ''' through CLS_OperacionCartaPorte_BAL.
    ''' </summary>
    Public Class CLS_EDICartaPorte_BAL

        ''' <summary>A new row of the grid's table for the file (its name and path), not added.</summary>
        Public Function ImportDocumentGrid(filePath As String, table As DataTable) As DataRow
            If table Is Nothing OrElse String.IsNullOrWhiteSpace(filePath) Then Return Nothing
            Dim row As DataRow = table.NewRow()
            SetValue(row, "FileName", Path.GetFileName(filePath))
            SetValue(row, "FilePath", filePath)
            Return row
        End Function

        ''' <summary>
        ''' Stores the file's complement (Nothing when it could not be read) as a new waybill and
        ''' returns a new table with the columns of <paramref name="table"/> and one row: the
        ''' document's data, ResultMessage, FilePath and IsImport "1" (stored) or "0" (not stored,
        ''' ResultMessage says why).
        ''' </summary>
        Public Function ImportDocument(filePath As String, complemento As CLS_ComplementoCartaPorte_Info, table As DataTable) As DataTable
            If table Is Nothing Then Throw New ArgumentNullException(NameOf(table))
            Dim result As DataTable = table.Clone()
            Dim row As DataRow = result.NewRow()
            SetValue(row, "FileName", Path.GetFileName(filePath))
            SetValue(row, "FilePath", filePath)
            Try
                Dim header As Dictionary(Of String, String) = FuncionesEDICP.ReadHeader(filePath)
                ' Deserialize gives Nothing for a file it cannot read; reading it here gives the reason.
                Dim cp As CLS_ComplementoCartaPorte_Info = If(complemento, FuncionesEDICP.Read(filePath))
                FillRow(row, header, cp)

                Dim serie As CLS_SerieInfo = SerieCartaPorte()
                If serie Is Nothing Then Throw New InvalidOperationException("No hay una serie activa de Carta Porte (traslado) donde registrar el documento.")
                Dim operacion As New CLS_OperacionInfo With {.Serie = serie, .IsDraft = True}
                Try
                    Call New CLS_OperacionCartaPorte_BAL().Save(serie.BookId, operacion, cp)
                Catch When operacion.Id > 0
                    ' The operation was stored but not its complement: take it back.
                    CLS_EDICartaPorte_DAL.DeleteOperacionImportada(operacion.Id)
                    Throw
                End Try

                SetValue(row, "ResultMessage", String.Format("Importado como la operación {0} de la serie {1}.", operacion.Id, serie.Serie))
                SetValue(row, "IsImport", "1")
            Catch ex As Exception
                SetValue(row, "ResultMessage", ex.Message)
                SetValue(row, "IsImport", "0")
            End Try
            result.Rows.Add(row)
            Return result
        End Function

        ''' <summary>The first active series (by name) whose voucher type is a transfer.</summary>
        Private Shared Function SerieCartaPorte() As CLS_SerieInfo
            Dim tipos As New CLS_TipoComprobanteBAL
            Return New CLS_SerieBAL().GetSeries().FirstOrDefault(
                Function(s) s.Active AndAlso tipos.GetTipoComprobante(s.OperationType)?.TipoOperacion = TipoOperacion.Traslado)
        End Function

        ''' <summary>The result columns: the document's own data by name, the S_ columns from the
        ''' complement (sender = the origin location).</summary>
        Private Shared Sub FillRow(row As DataRow, header As Dictionary(Of String, String), cp As CLS_ComplementoCartaPorte_Info)
            For Each c As DataColumn In row.Table.Columns
                If header.ContainsKey(c.ColumnName) Then row(c) = header(c.ColumnName)
            Next
            SetValue(row, "S_NumeroGuiaIdentificacion", Valor(header, "NumeroGuiaIdentificacion"))
            SetValue(row, "S_DescripcionGuiaIdentificacion", Valor(header, "DescripGuiaIdentificacion"))
            SetValue(row, "S_PesoGuiaIdentificacion", Valor(header, "PesoGuiaIdentificacion"))

            Dim origen = cp.Ubicaciones.FirstOrDefault(Function(u) u.TipoUbicacion = eTipoUbicacion.Origen)
            Dim destino = cp.Ubicaciones.LastOrDefault(Function(u) u.TipoUbicacion = eTipoUbicacion.Destino)
            SetValue(row, "S_RFCRemitente", origen?.RFC)
            SetValue(row, "S_NombreRemitente", origen?.Nombre)
            SetValue(row, "S_NumRegIdTrib", origen?.NumRegIdTrib)
            SetValue(row, "S_ResidenciaFiscal", origen?.ResidenciaFiscal)
            SetValue(row, "S_PaisOrigen", origen?.Domicilio?.Pais)
            SetValue(row, "S_PaisDestino", destino?.Domicilio?.Pais)
            ' The grid shows this column with a check editor whose checked value is "0" (unchecked "1").
            SetValue(row, "S_TranspInternacional", If(cp.TransporteInternacional, "0", "1"))
            Dim entrada As Boolean = cp.EntradaSalidaMercancia = eEntradaSalidaMercancia.Entrada
            Dim salida As Boolean = cp.EntradaSalidaMercancia = eEntradaSalidaMercancia.Salida
            SetValue(row, "S_EntradaMercancia", If(entrada, "Sí", "No"))
            SetValue(row, "S_SalidaMercancia", If(salida, "Sí", "No"))
            SetValue(row, "S_ViaEntrada", If(entrada, cp.ViaEntradaSalida, ""))
            SetValue(row, "S_ViaSalida", If(salida, cp.ViaEntradaSalida, ""))
        End Sub

        Private Shared Function Valor(header As Dictionary(Of String, String), key As String) As String
            Dim v As String = Nothing
            Return If(header.TryGetValue(key, v), v, "")
        End Function

        Private Shared Sub SetValue(row As DataRow, column As String, value As String)
            If row.Table.Columns.Contains(column) Then row(column) = If(value, "")
        End Sub
    End Class
End Namespace
