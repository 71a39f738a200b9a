Imports System.Data
Imports MySqlConnector
Imports LORVAVEX.EVRERA.DataAccess
Imports CartaPorteCore.EntityObjects
Imports CartaPorteCore.General.CLS_Enumeradores

Namespace DataLayer
    ''' <summary>
    ''' Reads and writes the Carta Porte complement of an operation in the module's CP_* tables
    ''' (Schema/cartaporte_operacion.sql), keyed by the operation's id; every value as a parameter.
    ''' </summary>
    Public Class CLS_OperacionCartaPorte_DAL

        ''' <summary>The complement's tables; GetDataSet names its DataTables after them.</summary>
        Public Shared ReadOnly TablasComplemento As String() = {
            "CP_Complemento", "CP_Ubicacion", "CP_Mercancia", "CP_CantidadTransporta",
            "CP_AutotransporteFederal", "CP_Remolque", "CP_TransporteMaritimo", "CP_ContenedorMaritimo",
            "CP_TransporteAereo", "CP_TransporteFerroviario", "CP_DerechoDePaso", "CP_Carro",
            "CP_CarroContenedor", "CP_FiguraTransporte"}

        ''' <summary>
        ''' These are the ten address columns, in the order DomicilioValues supplies them after
        ''' TieneDomicilio. CP_Ubicacion and CP_FiguraTransporte both append them to their column
        ''' lists.
        ''' </summary>
        Private Const ColsDomicilio As String = "Calle, NumeroExterior, NumeroInterior, Colonia, Localidad, Referencia, Municipio, Estado, Pais, CodigoPostal"

#Region "Complement: read"

        ''' <summary>The complement's rows of one operation, one DataTable per CP_* table.</summary>
        Public Function GetDataSet(bookId As Integer, operacionId As Integer) As DataSet
            ' Every name in TablasComplemento gets a DataTable, in that order, even when it has no
            ' rows.
            Dim ds As New DataSet("CartaPorte")
            For Each tabla As String In TablasComplemento
                ' Only the header is filtered by BookId; the child tables are filtered by
                ' OperacionId alone. Ordering by Id returns child rows in insertion order, which
                ' is the order Save numbered them. The interpolated table name comes only from the
                ' fixed array.
                Dim t As DataTable = If(tabla = "CP_Complemento",
                    SqlHelper.GetTable("SELECT * FROM CP_Complemento WHERE OperacionId = @p0 AND BookId = @p1", operacionId, bookId),
                    SqlHelper.GetTable($"SELECT * FROM {tabla} WHERE OperacionId = @p0 ORDER BY Id", operacionId))
                ' The result table is renamed so GetComplemento and Rows can find it by the CP_*
                ' name.
                t.TableName = tabla
                ds.Tables.Add(t)
            Next
            Return ds
        End Function

        ''' <summary>The complement built from GetDataSet's tables; Nothing when it holds no complement.</summary>
        Public Function GetComplemento(ds As DataSet) As CLS_ComplementoCartaPorte_Info
            ' A missing header row means no complement, even when child rows exist for the
            ' operation.
            If ds Is Nothing OrElse Not ds.Tables.Contains("CP_Complemento") OrElse ds.Tables("CP_Complemento").Rows.Count = 0 Then Return Nothing
            ' Only the first header row is read.
            Dim h As DataRow = ds.Tables("CP_Complemento").Rows(0)
            ' Enum columns are stored as integers and cast back. NULL columns come back as 0, ""
            ' or False through the helpers below.
            Dim cp As New CLS_ComplementoCartaPorte_Info With {
                .TipoTransporte = CType(Int(h, "TipoTransporte"), eTipoTransporte),
                .TransporteInternacional = Bool(h, "TransporteInternacional"),
                .EntradaSalidaMercancia = CType(Int(h, "EntradaSalidaMercancia"), eEntradaSalidaMercancia),
                .ViaEntradaSalida = Str(h, "ViaEntradaSalida"), .TotalDistanciaRecorrida = Dec(h, "TotalDistanciaRecorrida"),
                .FiguraCveTransporte = Str(h, "FiguraCveTransporte"), .UnidadPeso = Str(h, "UnidadPeso"),
                .NumTotalMercancias = Int(h, "NumTotalMercancias"), .PesoBrutoTotal = Dec(h, "PesoBrutoTotal"),
                .PesoNetoTotal = Dec(h, "PesoNetoTotal"), .CargoPorTasacion = Dec(h, "CargoPorTasacion")}

            ' Locations are added in row order, which is the Linea order written by Save.
            For Each r As DataRow In Rows(ds, "CP_Ubicacion")
                Dim u As New CLS_CartaPorteUbicacion_Info With {
                    .TipoUbicacion = CType(Int(r, "TipoUbicacion"), eTipoUbicacion), .Intermedio = Bool(r, "Intermedio"),
                    .IDUbicacion = Str(r, "IDUbicacion"), .Extranjero = Bool(r, "Extranjero"), .RFC = Str(r, "RFC"),
                    .Nombre = Str(r, "Nombre"), .NumRegIdTrib = Str(r, "NumRegIdTrib"), .ResidenciaFiscal = Str(r, "ResidenciaFiscal"),
                    .NumEstacion = Str(r, "NumEstacion"), .NombreEstacion = Str(r, "NombreEstacion"),
                    .NavegacionTrafico = CType(Int(r, "NavegacionTrafico"), eNavegacionTrafico), .FechaHora = Fecha(r, "FechaHora"),
                    .TipoEstacion = Str(r, "TipoEstacion"), .DistanciaRecorrida = Dec(r, "DistanciaRecorrida"),
                    .Domicilio = ReadDomicilio(r)}
                cp.Ubicaciones.Add(u)
            Next

            For Each r As DataRow In Rows(ds, "CP_Mercancia")
                ' Linea is the key that CP_CantidadTransporta rows repeat in MercanciaLinea. Save
                ' numbers goods from 1.
                Dim linea As Integer = Int(r, "Linea")
                Dim m As New CLS_CartaPorteMercancia_Info With {
                    .BienesTransportados = Str(r, "BienesTransportados"), .ClaveSTCC = Str(r, "ClaveSTCC"), .Descripcion = Str(r, "Descripcion"),
                    .Cantidad = Dec(r, "Cantidad"), .ClaveUnidad = Str(r, "ClaveUnidad"), .Unidad = Str(r, "Unidad"),
                    .Dimensiones = Str(r, "Dimensiones"), .PesoEnKg = Dec(r, "PesoEnKg"), .Moneda = Str(r, "Moneda"),
                    .ValorMercancia = Dec(r, "ValorMercancia"), .MaterialPeligroso = Bool(r, "MaterialPeligroso"),
                    .CveMaterialPeligroso = Str(r, "CveMaterialPeligroso"), .Embalaje = Str(r, "Embalaje"),
                    .DescripcionEmbalaje = Str(r, "DescripcionEmbalaje"), .FraccionArancelaria = Str(r, "FraccionArancelaria"),
                    .UUIDComercioExterior = Str(r, "UUIDComercioExterior"),
                    .CantidadesTransportadas = New List(Of CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info)}
                ' TieneDetalle tells a missing detail from one whose values are all zero. When the
                ' flag is off, DetalleMercancia is not set here.
                If Bool(r, "TieneDetalle") Then
                    m.DetalleMercancia = New CLS_CartaPorteMercancia_Info.CLS_DetalleMercancia_Info With {
                        .UnidadPeso = Str(r, "DetUnidadPeso"), .PesoBruto = Dec(r, "DetPesoBruto"), .PesoNeto = Dec(r, "DetPesoNeto"),
                        .PesoTara = Dec(r, "DetPesoTara"), .NumPiezas = Int(r, "DetNumPiezas")}
                End If
                ' All quantity rows are scanned for each good and matched on MercanciaLinea. For
                ' example, the good with Linea 2 takes the rows whose MercanciaLinea is 2.
                For Each c As DataRow In Rows(ds, "CP_CantidadTransporta").Where(Function(x) Int(x, "MercanciaLinea") = linea)
                    m.CantidadesTransportadas.Add(New CLS_CartaPorteMercancia_Info.CLS_CantidadTransporta_Info With {
                        .CantidadTransporta = Dec(c, "CantidadTransporta"), .IDOrigen = Str(c, "IDOrigen"),
                        .IDDestino = Str(c, "IDDestino"), .CveTransporte = Str(c, "CveTransporte")})
                Next
                cp.Mercancias.Add(m)
            Next

            ' This section is single: each row replaces the previous object, so with several rows
            ' the last one wins. The row's Id is copied back into the object.
            For Each r As DataRow In Rows(ds, "CP_AutotransporteFederal")
                cp.Transporte.AutotransporteFederal = New CLS_CartaPorteAutoTransporteFederal_Info With {
                    .Id = Int(r, "Id"), .AutoTransporteFederal = Str(r, "AutoTransporteFederal"), .PermisoSCT = Str(r, "PermisoSCT"),
                    .NumPermisoSCT = Str(r, "NumPermisoSCT"), .NumPolizaSeguro = Str(r, "NumPolizaSeguro"),
                    .NombreAseguradora = Str(r, "NombreAseguradora"), .ConfigVehicular = Str(r, "ConfigVehicular"),
                    .PlacaVM = Str(r, "PlacaVM"), .AnioModeloVM = Int(r, "AnioModeloVM")}
            Next
            ' Trailers are appended to the AutotransporteFederal object set just above. Save
            ' writes CP_Remolque rows only together with their CP_AutotransporteFederal row.
            For Each r As DataRow In Rows(ds, "CP_Remolque")
                cp.Transporte.AutotransporteFederal.Remolques.Add(New CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info With {
                    .SubTipoRemolque = Str(r, "SubTipoRemolque"), .Placa = Str(r, "Placa")})
            Next

            ' As with road transport, this section is single and the last row wins.
            For Each r As DataRow In Rows(ds, "CP_TransporteMaritimo")
                cp.Transporte.TransporteMaritimo = New CLS_CartaPorteTransporteMaritimo_Info With {
                    .Id = Int(r, "Id"), .PermisoSCT = Str(r, "PermisoSCT"), .NumPermisoSCT = Str(r, "NumPermisoSCT"),
                    .NumPolizaSeguro = Str(r, "NumPolizaSeguro"), .NombreAseguradora = Str(r, "NombreAseguradora"),
                    .LineaNaviera = Str(r, "LineaNaviera"), .NombreAgenteNaviero = Str(r, "NombreAgenteNaviero"),
                    .NumAutorizacionNaviero = Str(r, "NumAutorizacionNaviero"), .NumViaje = Str(r, "NumViaje"),
                    .NumConocimientoEmbarque = Str(r, "NumConocimientoEmbarque"), .NumeroOMI = Str(r, "NumeroOMI"),
                    .Matricula = Str(r, "Matricula"), .AnioEmbarcacion = Int(r, "AnioEmbarcacion"),
                    .TipoEmbarcacion = Str(r, "TipoEmbarcacion"), .NacionalidadEmbarcacion = Str(r, "NacionalidadEmbarcacion"),
                    .NombreEmbarcacion = Str(r, "NombreEmbarcacion"), .NumeroCertificadoITC = Str(r, "NumeroCertificadoITC"),
                    .UnidadesArqueoBruto = Dec(r, "UnidadesArqueoBruto"), .TipoCarga = Str(r, "TipoCarga"),
                    .Eslora = Dec(r, "Eslora"), .Manga = Dec(r, "Manga"), .Calado = Dec(r, "Calado")}
            Next
            ' Containers attach to the TransporteMaritimo object read above. Save writes them only
            ' inside that section.
            For Each r As DataRow In Rows(ds, "CP_ContenedorMaritimo")
                cp.Transporte.TransporteMaritimo.Contenedores.Add(New CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info With {
                    .TipoContenedor = Str(r, "TipoContenedor"), .MatriculaContenedor = Str(r, "MatriculaContenedor"), .NumPrecinto = Str(r, "NumPrecinto")})
            Next

            ' Single section; the last row wins.
            For Each r As DataRow In Rows(ds, "CP_TransporteAereo")
                cp.Transporte.TransporteAereo = New CLS_CartaPorteTransporteAereo_Info With {
                    .Id = Int(r, "Id"), .PermisoSCT = Str(r, "PermisoSCT"), .NumPermisoSCT = Str(r, "NumPermisoSCT"),
                    .MatriculaAeronave = Str(r, "MatriculaAeronave"), .NumPolizaSeguro = Str(r, "NumPolizaSeguro"),
                    .NombreAseguradora = Str(r, "NombreAseguradora"), .NumeroGuia = Str(r, "NumeroGuia"),
                    .LugarContrato = Str(r, "LugarContrato"), .RFCTransportista = Str(r, "RFCTransportista"),
                    .NombreTransportista = Str(r, "NombreTransportista"), .NumRegIdTribTransportista = Str(r, "NumRegIdTribTransportista"),
                    .ResidenciaFiscalTransportista = Str(r, "ResidenciaFiscalTransportista"), .CodigoTransportista = Str(r, "CodigoTransportista"),
                    .RFCEmbarcador = Str(r, "RFCEmbarcador"), .NombreEmbarcador = Str(r, "NombreEmbarcador"),
                    .NumRegIdTribEmbarcador = Str(r, "NumRegIdTribEmbarcador"), .ResidenciaFiscalEmbarcador = Str(r, "ResidenciaFiscalEmbarcador")}
            Next

            ' Single section; the last row wins. CP_DerechoDePaso and CP_Carro attach to the
            ' object created here.
            For Each r As DataRow In Rows(ds, "CP_TransporteFerroviario")
                cp.Transporte.TransporteFerroviario = New CLS_CartaPorteTransporteFerroviario_Info With {
                    .Id = Int(r, "Id"), .TipoDeServicio = Str(r, "TipoDeServicio"), .NumPolizaSeguro = Str(r, "NumPolizaSeguro"),
                    .NombreAseguradora = Str(r, "NombreAseguradora"), .Concesionario = Str(r, "Concesionario")}
            Next
            ' Rights of way are added in Linea order to the rail section read above.
            For Each r As DataRow In Rows(ds, "CP_DerechoDePaso")
                cp.Transporte.TransporteFerroviario.DerechosDePaso.Add(New CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info With {
                    .TipoDerechoDePaso = Str(r, "TipoDerechoDePaso"), .KilometrajePagado = Dec(r, "KilometrajePagado")})
            Next
            For Each r As DataRow In Rows(ds, "CP_Carro")
                ' The car's Linea is the key that CP_CarroContenedor rows repeat in CarroLinea.
                Dim linea As Integer = Int(r, "Linea")
                Dim carro As New CLS_CartaPorteTransporteFerroviarioCarro_Info With {
                    .TipoCarro = Str(r, "TipoCarro"), .MatriculaCarro = Str(r, "MatriculaCarro"),
                    .GuiaCarro = Str(r, "GuiaCarro"), .ToneladasNetasCarro = Dec(r, "ToneladasNetasCarro")}
                ' For example, containers with CarroLinea 3 go to the third car written by Save.
                For Each c As DataRow In Rows(ds, "CP_CarroContenedor").Where(Function(x) Int(x, "CarroLinea") = linea)
                    carro.Contenedores.Add(New CLS_CartaPorteTransporteFerroviarioCarro_Info.CLS_Contenedor_Info With {
                        .TipoContenedor = Str(c, "TipoContenedor"), .PesoContenedorVacio = Dec(c, "PesoContenedorVacio"),
                        .PesoNetoMercancia = Dec(c, "PesoNetoMercancia")})
                Next
                cp.Transporte.TransporteFerroviario.Carros.Add(carro)
            Next

            For Each r As DataRow In Rows(ds, "CP_FiguraTransporte")
                ' TipoFigura is stored as the integer of eFiguraTransporte.
                Dim tipo = CType(Int(r, "TipoFigura"), eFiguraTransporte)
                ' f holds whichever concrete figure was created, so the shared fields below are
                ' set once for all four kinds.
                Dim f As CLS_CartaPorteFigura_Info
                Select Case tipo
                    Case eFiguraTransporte.Operador
                        ' Only operators carry NumLicencia. Save stores an empty string for the
                        ' other kinds.
                        Dim o As New CLS_CartaPorteOperador_Info With {.NumLicencia = Str(r, "NumLicencia")}
                        cp.FiguraTransporte.Operadores.Add(o) : f = o
                    Case eFiguraTransporte.Propietario
                        Dim p As New CLS_CartaPortePropietario_Info
                        cp.FiguraTransporte.Propietarios.Add(p) : f = p
                    Case eFiguraTransporte.Arrendatario
                        Dim a As New CLS_CartaPorteArrendatario_Info
                        cp.FiguraTransporte.Arrendatarios.Add(a) : f = a
                    ' Notificado, and any TipoFigura value outside the three named cases, is read
                    ' as a notified party.
                    Case Else
                        Dim n As New CLS_CartaPorteNotificado_Info
                        cp.FiguraTransporte.Notificados.Add(n) : f = n
                End Select
                f.Extranjero = Bool(r, "Extranjero")
                f.RFC = Str(r, "RFC")
                f.Nombre = Str(r, "Nombre")
                f.NumRegIdTrib = Str(r, "NumRegIdTrib")
                f.ResidenciaFiscal = Str(r, "ResidenciaFiscal")
                ' The address is Nothing when the row's TieneDomicilio flag is off.
                f.Domicilio = ReadDomicilio(r)
            Next
            Return cp
        End Function

        ''' <summary>
        ''' A dataset without the named table reads as an empty list rather than failing.
        ''' </summary>
        Private Shared Function Rows(ds As DataSet, tabla As String) As IEnumerable(Of DataRow)
            If Not ds.Tables.Contains(tabla) Then Return Enumerable.Empty(Of DataRow)()
            Return ds.Tables(tabla).Rows.Cast(Of DataRow)()
        End Function

        ''' <summary>
        ''' A false flag gives Nothing rather than an empty address. This mirrors DomicilioValues,
        ''' which writes False with ten empty strings when there is no address.
        ''' </summary>
        Private Shared Function ReadDomicilio(r As DataRow) As CLS_Domicilio_Info
            If Not Bool(r, "TieneDomicilio") Then Return Nothing
            Return New CLS_Domicilio_Info With {
                .Calle = Str(r, "Calle"), .NumeroExterior = Str(r, "NumeroExterior"), .NumeroInterior = Str(r, "NumeroInterior"),
                .Colonia = Str(r, "Colonia"), .Localidad = Str(r, "Localidad"), .Referencia = Str(r, "Referencia"),
                .Municipio = Str(r, "Municipio"), .Estado = Str(r, "Estado"), .Pais = Str(r, "Pais"), .CodigoPostal = Str(r, "CodigoPostal")}
        End Function

#End Region

#Region "Save"

        ''' <summary>Replaces the complement of an operation (none when cp is Nothing), in one transaction.</summary>
        Public Sub Save(bookId As Integer, operacionId As Integer, cp As CLS_ComplementoCartaPorte_Info)
            ' The deletes and the inserts share one transaction. If an insert throws, the Using
            ' disposes the transaction uncommitted, so the deletes roll back with it.
            Using cn As MySqlConnection = SqlHelper.OpenConnection(), tx As MySqlTransaction = cn.BeginTransaction()
                For Each tabla As String In TablasComplemento
                    ' Each CP_* table is cleared by OperacionId alone. The table names come only
                    ' from the fixed TablasComplemento array.
                    Exec(cn, tx, $"DELETE FROM {tabla} WHERE OperacionId = @p0", operacionId)
                Next
                ' With cp Nothing, only the deletes run, which leaves the operation with no stored
                ' complement.
                If cp IsNot Nothing Then SaveComplemento(cn, tx, bookId, operacionId, cp)
                tx.Commit()
            End Using
        End Sub

        ''' <summary>
        ''' Writes the header row, then each list, then the transport sections and the figures.
        ''' Every list is numbered from 1 in its own Linea, and child lists repeat the parent's
        ''' Linea so GetComplemento can regroup them.
        ''' </summary>
        Private Shared Sub SaveComplemento(cn As MySqlConnection, tx As MySqlTransaction, bookId As Integer, id As Integer, cp As CLS_ComplementoCartaPorte_Info)
            ' Values follow the column list one for one; enums are stored as their integer values.
            InsertRow(cn, tx, "CP_Complemento",
                      "OperacionId, BookId, TipoTransporte, TransporteInternacional, EntradaSalidaMercancia, ViaEntradaSalida, TotalDistanciaRecorrida, FiguraCveTransporte, UnidadPeso, NumTotalMercancias, PesoBrutoTotal, PesoNetoTotal, CargoPorTasacion",
                      id, bookId, CInt(cp.TipoTransporte), cp.TransporteInternacional, CInt(cp.EntradaSalidaMercancia), cp.ViaEntradaSalida,
                      cp.TotalDistanciaRecorrida, cp.FiguraCveTransporte, cp.UnidadPeso, cp.NumTotalMercancias, cp.PesoBrutoTotal, cp.PesoNetoTotal, cp.CargoPorTasacion)

            ' One counter serves every list and is reset to 0 before each one.
            Dim linea As Integer = 0
            ' Lista turns a Nothing list into an empty one, so no rows are written for it.
            For Each u As CLS_CartaPorteUbicacion_Info In Lista(cp.Ubicaciones)
                linea += 1
                ' There are 16 named columns plus TieneDomicilio and the ten address columns, 27
                ' in all. The 16 values plus the 11 from DomicilioValues match them. An unset
                ' FechaHora (Date.MinValue) is stored as NULL by Command.
                InsertRow(cn, tx, "CP_Ubicacion",
                          "OperacionId, Linea, TipoUbicacion, Intermedio, IDUbicacion, Extranjero, RFC, Nombre, NumRegIdTrib, ResidenciaFiscal, NumEstacion, NombreEstacion, NavegacionTrafico, FechaHora, TipoEstacion, DistanciaRecorrida, TieneDomicilio, " & ColsDomicilio,
                          New Object() {id, linea, CInt(u.TipoUbicacion), u.Intermedio, u.IDUbicacion, u.Extranjero, u.RFC, u.Nombre, u.NumRegIdTrib, u.ResidenciaFiscal,
                           u.NumEstacion, u.NombreEstacion, CInt(u.NavegacionTrafico), u.FechaHora, u.TipoEstacion, u.DistanciaRecorrida}.Concat(DomicilioValues(u.Domicilio)).ToArray())
            Next

            linea = 0
            For Each m As CLS_CartaPorteMercancia_Info In Lista(cp.Mercancias)
                linea += 1
                ' det may be Nothing. Then TieneDetalle is False, the unit becomes "" through
                ' Command, and the detail numbers are written as 0.
                Dim det = m.DetalleMercancia
                InsertRow(cn, tx, "CP_Mercancia",
                          "OperacionId, Linea, BienesTransportados, ClaveSTCC, Descripcion, Cantidad, ClaveUnidad, Unidad, Dimensiones, PesoEnKg, Moneda, ValorMercancia, MaterialPeligroso, CveMaterialPeligroso, Embalaje, DescripcionEmbalaje, FraccionArancelaria, UUIDComercioExterior, TieneDetalle, DetUnidadPeso, DetPesoBruto, DetPesoNeto, DetPesoTara, DetNumPiezas",
                          id, linea, m.BienesTransportados, m.ClaveSTCC, m.Descripcion, m.Cantidad, m.ClaveUnidad, m.Unidad, m.Dimensiones, m.PesoEnKg,
                          m.Moneda, m.ValorMercancia, m.MaterialPeligroso, m.CveMaterialPeligroso, m.Embalaje, m.DescripcionEmbalaje, m.FraccionArancelaria,
                          m.UUIDComercioExterior, det IsNot Nothing, det?.UnidadPeso, If(det?.PesoBruto, 0D), If(det?.PesoNeto, 0D), If(det?.PesoTara, 0D), If(det?.NumPiezas, 0D))
                ' Quantities restart at 1 for each good and are keyed by the pair (MercanciaLinea,
                ' Linea). The second good's two quantities are stored as (2,1) and (2,2).
                Dim sub_linea As Integer = 0
                For Each c In Lista(m.CantidadesTransportadas)
                    sub_linea += 1
                    InsertRow(cn, tx, "CP_CantidadTransporta", "OperacionId, MercanciaLinea, Linea, CantidadTransporta, IDOrigen, IDDestino, CveTransporte",
                              id, linea, sub_linea, c.CantidadTransporta, c.IDOrigen, c.IDDestino, c.CveTransporte)
                Next
            Next

            ' A Nothing Transporte is treated as an empty one, so no transport section is written.
            Dim t = If(cp.Transporte, New CLS_ComplementoCartaPorte_Info.CLS_TipoTransporte_Info)
            If t.AutotransporteFederal IsNot Nothing Then
                With t.AutotransporteFederal
                    ' The new row's auto-increment id is written back into the caller's object.
                    ' Child rows do not use it; they link through OperacionId.
                    .Id = InsertRow(cn, tx, "CP_AutotransporteFederal",
                                    "OperacionId, AutoTransporteFederal, PermisoSCT, NumPermisoSCT, NumPolizaSeguro, NombreAseguradora, ConfigVehicular, PlacaVM, AnioModeloVM",
                                    id, .AutoTransporteFederal, .PermisoSCT, .NumPermisoSCT, .NumPolizaSeguro, .NombreAseguradora, .ConfigVehicular, .PlacaVM, .AnioModeloVM)
                    ' Trailers are written only when the road section exists, which GetComplemento
                    ' relies on when it attaches them.
                    linea = 0
                    For Each r In Lista(.Remolques)
                        linea += 1
                        InsertRow(cn, tx, "CP_Remolque", "OperacionId, Linea, SubTipoRemolque, Placa", id, linea, r.SubTipoRemolque, r.Placa)
                    Next
                End With
            End If
            ' The maritime section and its containers are written only when present; the new id is
            ' stored back as for road transport.
            If t.TransporteMaritimo IsNot Nothing Then
                With t.TransporteMaritimo
                    .Id = InsertRow(cn, tx, "CP_TransporteMaritimo",
                                    "OperacionId, PermisoSCT, NumPermisoSCT, NumPolizaSeguro, NombreAseguradora, LineaNaviera, NombreAgenteNaviero, NumAutorizacionNaviero, NumViaje, NumConocimientoEmbarque, NumeroOMI, Matricula, AnioEmbarcacion, TipoEmbarcacion, NacionalidadEmbarcacion, NombreEmbarcacion, NumeroCertificadoITC, UnidadesArqueoBruto, TipoCarga, Eslora, Manga, Calado",
                                    id, .PermisoSCT, .NumPermisoSCT, .NumPolizaSeguro, .NombreAseguradora, .LineaNaviera, .NombreAgenteNaviero, .NumAutorizacionNaviero,
                                    .NumViaje, .NumConocimientoEmbarque, .NumeroOMI, .Matricula, .AnioEmbarcacion, .TipoEmbarcacion, .NacionalidadEmbarcacion,
                                    .NombreEmbarcacion, .NumeroCertificadoITC, .UnidadesArqueoBruto, .TipoCarga, .Eslora, .Manga, .Calado)
                    linea = 0
                    For Each c In Lista(.Contenedores)
                        linea += 1
                        InsertRow(cn, tx, "CP_ContenedorMaritimo", "OperacionId, Linea, TipoContenedor, MatriculaContenedor, NumPrecinto",
                                  id, linea, c.TipoContenedor, c.MatriculaContenedor, c.NumPrecinto)
                    Next
                End With
            End If
            ' The air section has no child rows; only its own row and the returned id are written.
            If t.TransporteAereo IsNot Nothing Then
                With t.TransporteAereo
                    .Id = InsertRow(cn, tx, "CP_TransporteAereo",
                                    "OperacionId, PermisoSCT, NumPermisoSCT, MatriculaAeronave, NumPolizaSeguro, NombreAseguradora, NumeroGuia, LugarContrato, RFCTransportista, NombreTransportista, NumRegIdTribTransportista, ResidenciaFiscalTransportista, CodigoTransportista, RFCEmbarcador, NombreEmbarcador, NumRegIdTribEmbarcador, ResidenciaFiscalEmbarcador",
                                    id, .PermisoSCT, .NumPermisoSCT, .MatriculaAeronave, .NumPolizaSeguro, .NombreAseguradora, .NumeroGuia, .LugarContrato,
                                    .RFCTransportista, .NombreTransportista, .NumRegIdTribTransportista, .ResidenciaFiscalTransportista, .CodigoTransportista,
                                    .RFCEmbarcador, .NombreEmbarcador, .NumRegIdTribEmbarcador, .ResidenciaFiscalEmbarcador)
                End With
            End If
            ' The rail section is written with its two child lists, rights of way and cars, each
            ' numbered from 1.
            If t.TransporteFerroviario IsNot Nothing Then
                With t.TransporteFerroviario
                    .Id = InsertRow(cn, tx, "CP_TransporteFerroviario", "OperacionId, TipoDeServicio, NumPolizaSeguro, NombreAseguradora, Concesionario",
                                    id, .TipoDeServicio, .NumPolizaSeguro, .NombreAseguradora, .Concesionario)
                    linea = 0
                    For Each d In Lista(.DerechosDePaso)
                        linea += 1
                        InsertRow(cn, tx, "CP_DerechoDePaso", "OperacionId, Linea, TipoDerechoDePaso, KilometrajePagado", id, linea, d.TipoDerechoDePaso, d.KilometrajePagado)
                    Next
                    linea = 0
                    ' A car's Linea is repeated in CarroLinea by its containers, so each car's
                    ' containers restart at 1.
                    For Each carro In Lista(.Carros)
                        linea += 1
                        InsertRow(cn, tx, "CP_Carro", "OperacionId, Linea, TipoCarro, MatriculaCarro, GuiaCarro, ToneladasNetasCarro",
                                  id, linea, carro.TipoCarro, carro.MatriculaCarro, carro.GuiaCarro, carro.ToneladasNetasCarro)
                        Dim sub_linea As Integer = 0
                        For Each c In Lista(carro.Contenedores)
                            sub_linea += 1
                            InsertRow(cn, tx, "CP_CarroContenedor", "OperacionId, CarroLinea, Linea, TipoContenedor, PesoContenedorVacio, PesoNetoMercancia",
                                      id, linea, sub_linea, c.TipoContenedor, c.PesoContenedorVacio, c.PesoNetoMercancia)
                        Next
                    Next
                End With
            End If

            ' A Nothing FiguraTransporte saves no figures. Each of the four kinds is written under
            ' its own TipoFigura.
            Dim figuras = If(cp.FiguraTransporte, New CLS_ComplementoCartaPorte_Info.CLS_FiguraTransporte_Info)
            ' Each kind is numbered from 1 separately, so Linea is unique only within one
            ' TipoFigura.
            SaveFiguras(cn, tx, id, eFiguraTransporte.Operador, Lista(figuras.Operadores))
            SaveFiguras(cn, tx, id, eFiguraTransporte.Propietario, Lista(figuras.Propietarios))
            SaveFiguras(cn, tx, id, eFiguraTransporte.Arrendatario, Lista(figuras.Arrendatarios))
            SaveFiguras(cn, tx, id, eFiguraTransporte.Notificado, Lista(figuras.Notificados))
        End Sub

        Private Shared Sub SaveFiguras(cn As MySqlConnection, tx As MySqlTransaction, id As Integer, tipo As eFiguraTransporte, figuras As IEnumerable(Of CLS_CartaPorteFigura_Info))
            Dim linea As Integer = 0
            For Each f In figuras
                linea += 1
                ' TryCast gives Nothing for non-operators, which Command turns into "".
                Dim licencia As String = TryCast(f, CLS_CartaPorteOperador_Info)?.NumLicencia
                ' There are 9 named columns plus TieneDomicilio and ten address columns, 20 in
                ' all. The 9 values plus the 11 from DomicilioValues match them.
                InsertRow(cn, tx, "CP_FiguraTransporte",
                          "OperacionId, TipoFigura, Linea, Extranjero, RFC, Nombre, NumRegIdTrib, ResidenciaFiscal, NumLicencia, TieneDomicilio, " & ColsDomicilio,
                          New Object() {id, CInt(tipo), linea, f.Extranjero, f.RFC, f.Nombre, f.NumRegIdTrib, f.ResidenciaFiscal, licencia}.Concat(DomicilioValues(f.Domicilio)).ToArray())
            Next
        End Sub

        ''' <summary>TieneDomicilio and the ten address columns.</summary>
        Private Shared Function DomicilioValues(d As CLS_Domicilio_Info) As Object()
            ' These are eleven values, False and then ten empty strings, one for each column of
            ' ColsDomicilio.
            If d Is Nothing Then Return New Object() {False, "", "", "", "", "", "", "", "", "", ""}
            ' The order must follow ColsDomicilio exactly, because the columns and values are
            ' concatenated separately.
            Return New Object() {True, d.Calle, d.NumeroExterior, d.NumeroInterior, d.Colonia, d.Localidad, d.Referencia, d.Municipio, d.Estado, d.Pais, d.CodigoPostal}
        End Function

        Private Shared Function Lista(Of T)(items As List(Of T)) As List(Of T)
            ' This lets every save loop iterate a list that is Nothing without checks.
            Return If(items, New List(Of T))
        End Function

#End Region

#Region "Helpers"

        Private Shared Function Command(cn As MySqlConnection, tx As MySqlTransaction, sql As String, values() As Object) As MySqlCommand
            ' A string left Nothing is stored as ''; a date never set as NULL.
            Dim clean = values.Select(Function(v) If(v Is Nothing, CObj(""), If(TypeOf v Is Date AndAlso CDate(v) = Date.MinValue, DBNull.Value, v))).ToArray()
            ' The cleaned values bind in order to @p0, @p1 and so on, the same naming InsertRow
            ' builds.
            Dim cmd As MySqlCommand = SqlHelper.CreateCommand(cn, sql, clean)
            ' Every statement of a save must join the open transaction, so that a failure rolls
            ' back all of them.
            cmd.Transaction = tx
            Return cmd
        End Function

        Private Shared Sub Exec(cn As MySqlConnection, tx As MySqlTransaction, sql As String, ParamArray values() As Object)
            Using cmd = Command(cn, tx, sql, values)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function Scalar(cn As MySqlConnection, tx As MySqlTransaction, sql As String, ParamArray values() As Object) As Object
            Using cmd = Command(cn, tx, sql, values)
                ' The command is disposed after the result is read.
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>INSERT INTO table (columns) VALUES (@p0, @p1 ...); returns the new row's id.</summary>
        Private Shared Function InsertRow(cn As MySqlConnection, tx As MySqlTransaction, table As String, columns As String, ParamArray values() As Object) As Integer
            ' There is one placeholder per value, so the column string must name exactly as many
            ' columns as values are passed. Four values give "@p0, @p1, @p2, @p3".
            Dim marks As String = String.Join(", ", values.Select(Function(v, i) "@p" & i))
            Using cmd = Command(cn, tx, $"INSERT INTO {table} ({columns}) VALUES ({marks})", values)
                cmd.ExecuteNonQuery()
                ' LastInsertedId comes from the statement just executed on this connection and is
                ' narrowed to Integer.
                Return CInt(cmd.LastInsertedId)
            End Using
        End Function

        Private Shared Function Str(r As DataRow, c As String) As String
            ' A NULL text column reads as an empty string, the same value Command stores for
            ' Nothing.
            Return If(IsDBNull(r(c)), String.Empty, CStr(r(c)))
        End Function
        Private Shared Function Dec(r As DataRow, c As String) As Decimal
            ' A NULL number reads as 0.
            Return If(IsDBNull(r(c)), 0D, Convert.ToDecimal(r(c)))
        End Function
        Private Shared Function Int(r As DataRow, c As String) As Integer
            ' A NULL integer reads as 0, which is also the first value of any enum read through
            ' CType.
            Return If(IsDBNull(r(c)), 0, Convert.ToInt32(r(c)))
        End Function
        Private Shared Function Bool(r As DataRow, c As String) As Boolean
            ' Any non-zero number is True, and NULL is False. For example, a TINYINT of 1 gives
            ' True.
            Return Not IsDBNull(r(c)) AndAlso Convert.ToInt32(r(c)) <> 0
        End Function
        Private Shared Function Fecha(r As DataRow, c As String) As Date
            ' A NULL date reads as Date.MinValue, the value Command writes back as NULL.
            Return If(IsDBNull(r(c)), Date.MinValue, Convert.ToDateTime(r(c)))
        End Function

#End Region

    End Class
End Namespace
