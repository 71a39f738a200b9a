' Stand-in for the e-invoicing satellite's operations (pre-invoices) and their issue
' (LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer.CLS_OperacionBAL): header eFact_Operacion, lines
' eFact_OperacionDetalle. Issuing takes the series' next folio and stamps the voucher through the
' stamping service's local replacement (CLS_TimbradoLocal).
Imports System.Data
Imports LORVAVEX.EVRERA.DataAccess
Imports LORVAVEX.MINETRA.CoreFoundation
Imports MySqlConnector

Namespace LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
    Public Class CLS_OperacionBAL
        Private Shared ReadOnly AddressFields As String() = {"Calle", "NoExterior", "NoInterior", "Referencia", "Colonia", "Localidad", "Municipio", "Estado", "Pais", "CodigoPostal"}
        Private Shared ReadOnly LineFields As String() = {"Identificacion", "ClaveProdServ", "Descripcion", "ClaveUnidad", "Unidades", "Cantidad", "ValorUnitario", "DescuentoImporte", "IvaPorciento", "IvaImporte", "Importe"}

        ''' <summary>The operation with its lines and series, or Nothing.</summary>
        Public Function GetOperacion(id As Integer) As CLS_OperacionInfo
            Dim dt = SqlHelper.GetTable("SELECT * FROM eFact_Operacion WHERE Id=@p0", id)
            If dt.Rows.Count = 0 Then Return Nothing
            Dim r = dt.Rows(0)
            Dim info As New CLS_OperacionInfo With {.Id = id, .IsDraft = Num(r, "IsDraft") <> 0, .Serie = New CLS_SerieBAL().GetSerie(r("SerieId")),
                .UsoCFDI = Txt(r, "UsoCFDI"), .CondicionesPago = Txt(r, "CondicionesPago"), .MetodoPago = Txt(r, "MetodoPago"), .FormaPago = Txt(r, "FormaPago"),
                .Moneda = Txt(r, "Moneda"), .NumeroOrden = Txt(r, "NumeroOrden"), .Subtotal = CDec(r("Subtotal")), .DescuentoImporte = CDec(r("DescuentoImporte")),
                .TotalIva = CDec(r("TotalIva")), .TotalImporte = CDec(r("TotalImporte")), .GranTotal = CDec(r("GranTotal"))}
            ReadAddress(r, "Exp", info.ExpedidoEn)
            info.ExpedidoEn.Nombre = Txt(r, "ExpNombre") : info.ExpedidoEn.LugarExpedicion = Txt(r, "ExpLugarExpedicion")
            With info.Receptor
                .Rfc = Txt(r, "RecRfc") : .NombreComercial = Txt(r, "RecNombreComercial") : .RazonSocial = Txt(r, "RecRazonSocial")
                .Email = Txt(r, "RecEmail") : .ResidenciaFiscal = Txt(r, "RecResidenciaFiscal") : .NumRegIdTrib = Txt(r, "RecNumRegIdTrib")
                ReadAddress(r, "Rec", .DomicilioFical)
            End With
            For Each l As DataRow In SqlHelper.GetTable("SELECT * FROM eFact_OperacionDetalle WHERE OperacionId=@p0 ORDER BY Linea", id).Rows
                Dim line As New CLS_OperacionDetalleInfo
                For Each f In LineFields
                    GetType(CLS_OperacionDetalleInfo).GetProperty(f).SetValue(line, If(f = "Cantidad" OrElse f.EndsWith("Unitario") OrElse f.EndsWith("Importe") OrElse f = "IvaPorciento", CObj(CDec(l(f))), Txt(l, f)))
                Next
                info.Detalle.Add(line)
            Next
            Return info
        End Function

        ''' <summary>
        ''' Stores the operation (new when Id is 0) with its lines in the given book; returns its Id.
        ''' An issued operation cannot change.
        ''' </summary>
        Public Function Save(bookId As Integer, info As CLS_OperacionInfo) As Integer
            If info.Serie Is Nothing Then Throw New ArgumentException("La operación no tiene serie.")
            Dim values As New List(Of KeyValuePair(Of String, Object)) From {
                Pair("BookId", bookId), Pair("SerieId", info.Serie.Id), Pair("Serie", info.Serie.Serie), Pair("OperationType", info.Serie.OperationType),
                Pair("IsDraft", info.IsDraft), Pair("ExpNombre", info.ExpedidoEn.Nombre), Pair("ExpLugarExpedicion", info.ExpedidoEn.LugarExpedicion),
                Pair("RecRfc", info.Receptor.Rfc), Pair("RecNombreComercial", info.Receptor.NombreComercial), Pair("RecRazonSocial", info.Receptor.RazonSocial),
                Pair("RecEmail", info.Receptor.Email), Pair("RecResidenciaFiscal", info.Receptor.ResidenciaFiscal), Pair("RecNumRegIdTrib", info.Receptor.NumRegIdTrib),
                Pair("UsoCFDI", info.UsoCFDI), Pair("CondicionesPago", info.CondicionesPago), Pair("MetodoPago", info.MetodoPago), Pair("FormaPago", info.FormaPago),
                Pair("Moneda", info.Moneda), Pair("NumeroOrden", info.NumeroOrden), Pair("Subtotal", info.Subtotal), Pair("DescuentoImporte", info.DescuentoImporte),
                Pair("TotalIva", info.TotalIva), Pair("TotalImporte", info.TotalImporte), Pair("GranTotal", info.GranTotal)}
            AddAddress(values, "Exp", info.ExpedidoEn)
            AddAddress(values, "Rec", info.Receptor.DomicilioFical)
            Using cn = SqlHelper.OpenConnection(), tx = cn.BeginTransaction()
                Dim args = values.Select(Function(v) If(v.Value, CObj(String.Empty))).ToList()
                If info.Id > 0 Then
                    Dim issued = Command(cn, tx, "SELECT UUID FROM eFact_Operacion WHERE Id=@p0 FOR UPDATE", info.Id).ExecuteScalar()
                    If issued Is Nothing Then Throw New InvalidOperationException(String.Format("No existe la operación {0}.", info.Id))
                    If Not IsDBNull(issued) Then Throw New InvalidOperationException(String.Format("La operación {0} ya fue emitida.", info.Id))
                    args.Add(info.Id)
                    Command(cn, tx, "UPDATE eFact_Operacion SET " & String.Join(", ", values.Select(Function(v, i) v.Key & "=@p" & i)) & " WHERE Id=@p" & values.Count, args.ToArray()).ExecuteNonQuery()
                    Command(cn, tx, "DELETE FROM eFact_OperacionDetalle WHERE OperacionId=@p0", info.Id).ExecuteNonQuery()
                Else
                    Dim insert = Command(cn, tx, "INSERT INTO eFact_Operacion (" & String.Join(", ", values.Select(Function(v) v.Key)) & ") VALUES (" &
                                         String.Join(", ", values.Select(Function(v, i) "@p" & i)) & ")", args.ToArray())
                    insert.ExecuteNonQuery()
                    info.Id = CInt(insert.LastInsertedId)
                End If
                Dim lineNumber As Integer = 0
                For Each line In If(info.Detalle, New List(Of CLS_OperacionDetalleInfo))
                    lineNumber += 1
                    Dim lineValues As New List(Of Object) From {info.Id, lineNumber}
                    lineValues.AddRange(LineFields.Select(Function(f) If(GetType(CLS_OperacionDetalleInfo).GetProperty(f).GetValue(line), CObj(String.Empty))))
                    Command(cn, tx, "INSERT INTO eFact_OperacionDetalle (OperacionId, Linea, " & String.Join(", ", LineFields) & ") VALUES (" &
                            String.Join(", ", lineValues.Select(Function(v, i) "@p" & i)) & ")", lineValues.ToArray()).ExecuteNonQuery()
                Next
                tx.Commit()
            End Using
            Return info.Id
        End Function

        ''' <summary>
        ''' Saved (not draft) operations not yet issued, of the voucher types in <paramref name="viewOperation"/>
        ''' ("5,1"; all when empty) and the series in <paramref name="viewSeries"/> ("'A','B'"; all when empty).
        ''' </summary>
        Public Function GetPendientesTable(viewOperation As String, viewSeries As String) As DataTable
            Return ListOperations("o.IsDraft=0 AND o.UUID IS NULL", viewOperation, viewSeries)
        End Function

        ''' <summary>Issued operations (vouchers) of the series in <paramref name="viewSeries"/>, with folio, stamp date and UUID.</summary>
        Public Function GetEmitidosTable(viewSeries As String) As DataTable
            Return ListOperations("o.UUID IS NOT NULL", String.Empty, viewSeries)
        End Function

        ''' <summary>
        ''' Issues a saved operation: takes its series' next folio, has the voucher stamped with the
        ''' active certificate, and marks the operation issued. Returns the issued operation's stamp.
        ''' </summary>
        Public Function Emitir(id As Integer) As CLS_TimbreInfo
            Using cn = SqlHelper.OpenConnection(), tx = cn.BeginTransaction()
                Dim op As New DataTable
                Using da As New MySqlDataAdapter(Command(cn, tx, "SELECT o.IsDraft, o.UUID, o.SerieId, o.TotalImporte, o.RecRfc, s.Series, s.NextFolio, s.LastFolio FROM eFact_Operacion o " &
                                                            "LEFT JOIN eFact_Series s ON s.NUM_DOC=o.SerieId WHERE o.Id=@p0 FOR UPDATE", id))
                    da.Fill(op)
                End Using
                If op.Rows.Count = 0 Then Throw New InvalidOperationException(String.Format("No existe la operación {0}.", id))
                Dim r = op.Rows(0)
                If Not IsDBNull(r("UUID")) Then Throw New InvalidOperationException(String.Format("La operación {0} ya fue emitida.", id))
                If Num(r, "IsDraft") <> 0 Then Throw New InvalidOperationException("La operación es un borrador: guárdela antes de emitirla.")
                If IsDBNull(r("Series")) Then Throw New InvalidOperationException("La serie de la operación no existe.")
                Dim folio = Num(r, "NextFolio")
                If folio > Num(r, "LastFolio") Then Throw New InvalidOperationException(String.Format("La serie {0} no tiene folios disponibles.", Txt(r, "Series")))
                Dim timbre = New CLS_TimbradoLocal().Timbrar(Txt(r, "RecRfc"), CDec(r("TotalImporte")))
                Command(cn, tx, "UPDATE eFact_Operacion SET Folio=@p0, UUID=@p1, FechaTimbrado=@p2, NoCertificado=@p3 WHERE Id=@p4",
                        folio, timbre.UUID, timbre.FechaTimbrado, timbre.NoCertificado, id).ExecuteNonQuery()
                Command(cn, tx, "UPDATE eFact_Series SET NextFolio=@p0 WHERE NUM_DOC=@p1", folio + 1, r("SerieId")).ExecuteNonQuery()
                tx.Commit()
                timbre.Folio = folio
                Return timbre
            End Using
        End Function

        Private Shared Function ListOperations(condition As String, viewOperation As String, viewSeries As String) As DataTable
            Dim values As New List(Of Object)
            Dim sql = "SELECT o.Id, o.Serie, o.OperationType, o.Folio, o.FechaCreacion, o.RecRfc, o.RecRazonSocial, o.Moneda, o.TotalImporte, o.FechaTimbrado, o.UUID " &
                      "FROM eFact_Operacion o WHERE " & condition
            Dim types = SplitList(viewOperation)
            If types.Count > 0 Then
                sql &= " AND o.OperationType IN (" & String.Join(",", types.Select(Function(t, i) "@p" & (values.Count + i))) & ")"
                values.AddRange(types.Select(Function(t) CObj(CInt(t))))
            End If
            Dim series = SplitList(viewSeries)
            If series.Count > 0 Then
                sql &= " AND o.Serie IN (" & String.Join(",", series.Select(Function(t, i) "@p" & (values.Count + i))) & ")"
                values.AddRange(series)
            End If
            Return SqlHelper.GetTable(sql & " ORDER BY o.Id", values.ToArray())
        End Function

        ''' <summary>A comma-separated list as the callers write it ("5,1" or "'A','B'"), without quotes and blanks.</summary>
        Private Shared Function SplitList(text As String) As List(Of String)
            Return If(text, "").Split(","c).Select(Function(t) t.Trim().Trim("'"c, """"c).Trim()).Where(Function(t) t <> "").ToList()
        End Function

        Private Shared Function Pair(key As String, value As Object) As KeyValuePair(Of String, Object)
            Return New KeyValuePair(Of String, Object)(key, value)
        End Function

        Private Shared Sub AddAddress(values As List(Of KeyValuePair(Of String, Object)), prefix As String, d As CLS_DomicilioInfo)
            For Each f In AddressFields
                values.Add(Pair(prefix & f, GetType(CLS_DomicilioInfo).GetProperty(f).GetValue(d)))
            Next
        End Sub

        Private Shared Sub ReadAddress(r As DataRow, prefix As String, d As CLS_DomicilioInfo)
            For Each f In AddressFields
                GetType(CLS_DomicilioInfo).GetProperty(f).SetValue(d, Txt(r, prefix & f))
            Next
        End Sub

        Private Shared Function Command(cn As MySqlConnection, tx As MySqlTransaction, sql As String, ParamArray values() As Object) As MySqlCommand
            Dim cmd = SqlHelper.CreateCommand(cn, sql, values)
            cmd.Transaction = tx
            Return cmd
        End Function
    End Class
End Namespace
