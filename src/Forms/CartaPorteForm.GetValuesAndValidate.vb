' Copies the cartaporte form's entered data into two objects and checks the form before that data
' is used. GetControlsValues fills operation_info (issue place, receiver, payment terms, totals,
' concept lines) and cartaporte_info (transport type, international flags, goods totals,
' locations, transport modes, transport figures) from the form's editors and grids. FormIsValid
' runs required-field and list checks in a fixed order and stops at the first one that throws,
' showing its message. Option Strict Off lets FormIsValid have no declared return type and lets
' spin values be assigned to properties of other numeric types without explicit casts.
Option Strict Off
Imports MinetraPresentation.WinForms

Imports CartaPorte.Classes
Imports CLS_Funciones = CartaPorte.Classes.CLS_Funciones
Imports CartaPorte.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports CartaPorteCore

Imports MinetraPresentation.WinForms.Util.Extensiones
Imports LORVAVEX.MINETRA.WinForms
Imports LORVAVEX.MINETRA.Satelites.Facturak

Imports CartaPorteCore.BusinessLayer.Catalogos
Imports CartaPorteCore.General
Imports CartaPorteCore.EntityObjects
Imports DevExpress.XtraGrid.Views.Grid

Namespace Forms
Partial Public Class CartaPorteForm
    Inherits eBookGeneralRibbonForm

    ''' <summary>
    ''' Fills the form's shared objects in place, so repeated calls update the same instances. Any
    ''' exception from a step is rethrown with a "GetControlsValues:" prefix and the original kept
    ''' as inner exception.
    ''' </summary>
    Private Sub GetControlsValues()
        Try

            ' operation_info is not created here, so it and its nested ExpedidoEn, Receptor and
            ' DomicilioFical objects must already exist before this runs.
            With operation_info

                .ExpedidoEn.Nombre = ExpedidoEnButtonEdit.Text.Trim

                ' The editor's Tag is expected to hold a CLS_Field_Info whose own Tag is a DataRow
                ' from a lookup. Address parts are copied only when that row is present; otherwise
                ' only Nombre changes and the previous address parts of ExpedidoEn stay as they
                ' were.
                If ExpedidoEnButtonEdit.Tag IsNot Nothing Then
                    Dim outData As EntityObjects.CLS_Field_Info = TryCast(ExpedidoEnButtonEdit.Tag, EntityObjects.CLS_Field_Info)
                    Dim dr As DataRow = TryCast(outData.Tag, DataRow)

                    If dr IsNot Nothing Then
                        ' Reading a column the row does not have raises an exception, which is
                        ' rethrown here and then wrapped by the outer handler.
                        Try
                            .ExpedidoEn.Pais = dr("Pais").ToString.Trim
                            .ExpedidoEn.CodigoPostal = dr("CodigoPostal").ToString.Trim
                            .ExpedidoEn.Estado = dr("Estado").ToString.Trim
                            .ExpedidoEn.Municipio = dr("Municipio").ToString.Trim
                            .ExpedidoEn.Localidad = dr("Localidad").ToString.Trim
                            .ExpedidoEn.Colonia = dr("Colonia").ToString.Trim
                            .ExpedidoEn.Calle = dr("Calle").ToString.Trim
                            .ExpedidoEn.NoExterior = dr("NoExterior").ToString.Trim
                            .ExpedidoEn.NoInterior = dr("NoInterior").ToString.Trim
                            .ExpedidoEn.Referencia = dr("Referencia").ToString.Trim
                            .ExpedidoEn.LugarExpedicion = dr("LugarExpedicion").ToString.Trim
                        Catch ex As Exception
                            Throw ex
                        End Try
                    End If
                End If

                ' Receiver data and its fiscal address come straight from the trimmed editor text,
                ' with no lookup row involved.
                .Receptor.Rfc = RFCReceptorButtonEdit.Text.Trim
                .Receptor.NombreComercial = NombreComercialTextEdit.Text.Trim
                .Receptor.RazonSocial = RazonSocialTextEdit.Text.Trim
                .Receptor.Email = CorreoTextEdit.Text.Trim
                .Receptor.DomicilioFical.Pais = PaisButtonEdit.Text.Trim
                .Receptor.DomicilioFical.CodigoPostal = CodigoPostalButtonEdit.Text.Trim
                .Receptor.DomicilioFical.Estado = EstadoButtonEdit.Text.Trim
                .Receptor.DomicilioFical.Municipio = MunicipioButtonEdit.Text.Trim
                .Receptor.DomicilioFical.Localidad = LocalidadButtonEdit.Text.Trim
                .Receptor.DomicilioFical.Colonia = ColoniaButtonEdit.Text.Trim.Trim
                .Receptor.DomicilioFical.Calle = CalleTextEdit.Text.Trim
                .Receptor.DomicilioFical.noExterior = NumExteriorTextEdit.Text.Trim
                .Receptor.DomicilioFical.noInterior = NumInteriorTextEdit.Text.Trim
                .Receptor.DomicilioFical.Referencia = ReferenciaTextEdit.Text.Trim

                .Receptor.ResidenciaFiscal = ResidenciaFiscalButtonEdit.Text.Trim
                .Receptor.NumRegIdTrib = NumRegIdTribTextEdit.Text.Trim

                .UsoCFDI = UsoCFDIButtonEdit.Text.Trim
                .CondicionesPago = CondPagoTextEdit.Text.Trim
                .MetodoPago = MetodoPagoButtonEdit.Text.Trim
                .FormaPago = FormaPagoButtonEdit.Text.Trim
                .Moneda = MonedaButtonEdit.Text.Trim
                .NumeroOrden = NumOrdenTextEdit.Text.Trim

                ' CDec converts using the current culture, so with a period as decimal separator
                ' "1234.50" gives 1234.50. Empty or non-numeric text raises an
                ' InvalidCastException, which the outer handler wraps.
                .Subtotal = CDec(SubtotalTextEdit.Text)
                .DescuentoImporte = CDec(DescuentoTextEdit.Text)
                .TotalIva = CDec(IVACalculadoTextEdit.Text)
                .TotalImporte = CDec(TotalAPagarTextEdit.Text)


                ' TryCast yields Nothing instead of throwing when the grid's source is not a
                ' List(Of CLS_OperacionDetalleInfo), so Detalle can end up Nothing. When the cast
                ' succeeds, the grid's own list is assigned, not a copy.
                .Detalle = TryCast(ConceptosGridView.DataSource, List(Of CLS_OperacionDetalleInfo))

            End With

            ' cartaporte_info is created only once and then updated in place. This lets
            ' intermediate locations added elsewhere survive the rebuild of Ubicaciones below.
            If cartaporte_info Is Nothing Then
                cartaporte_info = New EntityObjects.CLS_ComplementoCartaPorte_Info
            End If

            With cartaporte_info
                .TipoTransporte = Me.TipoTransporte
                .TransporteInternacional = TranspInternacionalCheckEdit.Checked
                ' Cleared first so that unchecking the international option drops a value set on
                ' an earlier call. A SelectedIndex other than 0 or 1, such as -1 with nothing
                ' chosen, also leaves it Nothing.
                .EntradaSalidaMercancia = Nothing
                If .TransporteInternacional Then
                    Select Case EntradaSalidaComboBoxEdit.SelectedIndex
                        Case 0
                            .EntradaSalidaMercancia = CLS_Enumeradores.eEntradaSalidaMercancia.Entrada
                        Case 1
                            .EntradaSalidaMercancia = CLS_Enumeradores.eEntradaSalidaMercancia.Salida
                    End Select
                End If

                ' Copied whether or not transport is international.
                .ViaEntradaSalida = ViaEntradaSalidaButtonEdit.Text.Trim

                .TotalDistanciaRecorrida = TotalDIstanciaRecorridaSpinEdit.Value

                .UnidadPeso = MercUnidadPesoButtonEdit.Text.Trim
                .NumTotalMercancias = MercNumTotalMercanciaSpinEdit.Value
                .PesoBrutoTotal = MercPesoBrutoTotalSpinEdit.Value
                .PesoNetoTotal = MercPesoNetoTotalSpinEdit.Value
                .CargoPorTasacion = MercCargoPorTasacionSpinEdit.Value

                ' When a transport type is set, the key editor is overwritten with the catalog key
                ' for that type before it is read. This keeps FiguraCveTransporte in line with
                ' TipoTransporte. With NoDefinido, whatever text the editor holds is kept.
                If Me.TipoTransporte <> General.CLS_Enumeradores.eTipoTransporte.NoDefinido Then
                    CveTransporteButtonEdit.Text = CLS_CveTransporte_BAL.GetClaveTransporte(Me.TipoTransporte)
                End If
                .FiguraCveTransporte = CveTransporteButtonEdit.Text.Trim

                If .Ubicaciones Is Nothing Then
                    .Ubicaciones = New List(Of EntityObjects.CLS_CartaPorteUbicacion_Info)
                End If

                ' Removes only the non-intermediate origin and destination entries and keeps every
                ' other location. The next two lines then put the current origin first and the
                ' destination last. For example, [Origen, Intermedio A, Destino] becomes
                ' [Intermedio A] and then [Origen', Intermedio A, Destino']. Without this removal,
                ' each call would add another pair of endpoints.
                .Ubicaciones.RemoveAll(Function(x) x.Intermedio = False AndAlso (x.TipoUbicacion = CLS_Enumeradores.eTipoUbicacion.Origen OrElse x.TipoUbicacion = CLS_Enumeradores.eTipoUbicacion.Destino))

                .Ubicaciones.Insert(0, CtrL_UbicacionOrigen.GetControlsValues)
                .Ubicaciones.Insert(.Ubicaciones.Count, CtrL_UbicacionDestino.GetControlsValues)

                ' Transporte is replaced on every call, so mode data from earlier calls is not
                ' carried over. Each mode below is filled only when its check box is checked and
                ' is set to Nothing otherwise. More than one mode can be filled at the same time.
                .Transporte = New EntityObjects.CLS_ComplementoCartaPorte_Info.CLS_TipoTransporte_Info

                If AutotransporteFederalCheckEdit.Checked Then

                    If .Transporte.AutotransporteFederal Is Nothing Then
                        .Transporte.AutotransporteFederal = New EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info
                    End If

                    With .Transporte.AutotransporteFederal
                        .AutoTransporteFederal = ATFButtonEdit.Text.Trim
                        .PermisoSCT = ATFPermSCTButtonEdit.Text.Trim
                        .NumPermisoSCT = ATFNumPermSCTTextEdit.Text.Trim
                        .NumPolizaSeguro = ATFNumPolizaSeguroTextEdit.Text.Trim
                        .NombreAseguradora = ATFNombreAsegTextEdit.Text.Trim
                        .ConfigVehicular = ATFConfigVehicularButtonEdit.Text.Trim
                        .PlacaVM = ATFPlacaVMTextEdit.Text.Trim
                        ' The spin value is a Decimal; Option Strict Off allows it to be assigned
                        ' even if the property is narrower.
                        .AnioModeloVM = ATFAnioModeloSpinEdit.Value

                        ' The trailer list is the grid's own list, not a copy, so later edits in
                        ' that grid show up in this object. It is Nothing when the source has
                        ' another type.
                        .Remolques = TryCast(ATFRemolquesGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteAutoTransporteFederal_Info.CLS_Remolque_Info))
                    End With
                Else
                    .Transporte.AutotransporteFederal = Nothing
                End If

                ' The maritime block follows the same pattern: created if missing, filled from the
                ' TM editors, and cleared when its box is unchecked.
                If TransporteMaritimoCheckEdit.Checked Then

                    If .Transporte.TransporteMaritimo Is Nothing Then
                        .Transporte.TransporteMaritimo = New EntityObjects.CLS_CartaPorteTransporteMaritimo_Info
                    End If

                    With .Transporte.TransporteMaritimo
                        .PermisoSCT = TMPermisoSCTButtonEdit.Text.Trim
                        .NumPermisoSCT = TMNumPermisoSCTTextEdit.Text.Trim
                        .NumPolizaSeguro = TMNumPolizaSeguroTextEdit.Text.Trim
                        .NombreAseguradora = TMNombreAseguradoraTextEdit.Text.Trim
                        .LineaNaviera = TMLineaNavieraTextEdit.Text.Trim
                        .NombreAgenteNaviero = TMNombreAgenteNavieroTextEdit.Text.Trim
                        .NumAutorizacionNaviero = TMNumAutorizacionNavieroButtonEdit.Text.Trim
                        .NumViaje = TMNumViajeTextEdit.Text.Trim
                        .NumConocimientoEmbarque = TMNumConocimientoEmbarcacionTextEdit.Text.Trim
                        .NumeroOMI = TMNumeroOMITextEdit.Text.Trim
                        .Matricula = TMMatriculaTextEdit.Text.Trim
                        .AnioEmbarcacion = TMAnioEmbarcacionSpinEdit.Value
                        .TipoEmbarcacion = TMTipoEmbarcacionButtonEdit.Text.Trim
                        .NacionalidadEmbarcacion = TMNacionalidadEmbarcacionButtonEdit.Text.Trim
                        .NombreEmbarcacion = TMNombreEmbarcacionTextEdit.Text.Trim
                        .NumeroCertificadoITC = TMNumCertificadoITCTextEdit.Text.Trim
                        .UnidadesArqueoBruto = TMUnidadesDeArqueoBrutoSpinEdit.Value
                        .TipoCarga = TMTipoCargaButtonEdit.Text.Trim
                        .Eslora = TMEsloraSpinEdit.Value
                        .Manga = TMMangaSpinEdit.Value
                        .Calado = TMCaladoSpinEdit.Value

                        ' Containers come from their grid the same way trailers do, by TryCast of
                        ' the grid's source.
                        .Contenedores = TryCast(TMContenedoresGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteTransporteMaritimo_Info.CLS_Contenedor_Info))
                    End With
                Else
                    .Transporte.TransporteMaritimo = Nothing
                End If

                ' Air transport fills carrier and shipper data from editors only. This block reads
                ' no grid.
                If TransporteAereoCheckEdit.Checked Then

                    If .Transporte.TransporteAereo Is Nothing Then
                        .Transporte.TransporteAereo = New EntityObjects.CLS_CartaPorteTransporteAereo_Info
                    End If

                    With .Transporte.TransporteAereo
                        .PermisoSCT = TAPermisoSCTButtonEdit.Text.Trim
                        .NumPermisoSCT = TANumPermisoSCTTextEdit.Text.Trim
                        .MatriculaAeronave = TAMatriculaAeronaveTextEdit.Text.Trim
                        .NumPolizaSeguro = TANumPolizaSeguroTextEdit.Text.Trim
                        .NombreAseguradora = TANombreAseguradoraTextEdit.Text.Trim
                        .NumeroGuia = TANumeroGuiaTextEdit.Text.Trim
                        .LugarContrato = TALugarContratoTextEdit.Text.Trim
                        .RFCTransportista = TARFCTransportistaButtonEdit.Text.Trim
                        .NombreTransportista = TANombreTransportistaTextEdit.Text.Trim
                        .NumRegIdTribTransportista = TANumRegTribTransportistaTextEdit.Text.Trim
                        .ResidenciaFiscalTransportista = TAResidenciaFiscalTransportistaButtonEdit.Text.Trim
                        .CodigoTransportista = TACodigoTransportistaButtonEdit.Text.Trim
                        .RFCEmbarcador = TARFCEmbarcadorButtonEdit.Text.Trim
                        .NombreEmbarcador = TANombreEmbarcadorTextEdit.Text.Trim
                        .NumRegIdTribEmbarcador = TANumRegTribEmbarcadorTextEdit.Text.Trim
                        .ResidenciaFiscalEmbarcador = TAResidenciaFiscalEmbarcadorButtonEdit.Text.Trim

                    End With
                Else
                    .Transporte.TransporteAereo = Nothing
                End If

                ' For rail transport, the two lists come from separate grids: rights of way and
                ' cars.
                If TransporteFerroviarioCheckEdit.Checked Then
                    If .Transporte.TransporteFerroviario Is Nothing Then
                        .Transporte.TransporteFerroviario = New EntityObjects.CLS_CartaPorteTransporteFerroviario_Info
                    End If

                    With .Transporte.TransporteFerroviario

                        .TipoDeServicio = TFTipoDeServicioButtonEdit.Text.Trim
                        .NumPolizaSeguro = TFNumPolizaSeguroTextEdit.Text.Trim
                        .NombreAseguradora = TFNombreAseguradoraTextEdit.Text.Trim
                        .Concesionario = TFConcecionarioButtonEdit.Text.Trim

                        .DerechosDePaso = TryCast(TFDerechosDePasoGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteTransporteFerroviario_Info.CLS_DerechoDePaso_Info))

                        .Carros = TryCast(TFCarrosGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteTransporteFerroviarioCarro_Info))

                    End With
                Else
                    ' Cleared when unchecked, like the other modes, so only checked modes reach
                    ' cartaporte_info.
                    .Transporte.TransporteFerroviario = Nothing
                End If

                'Asignar las figuras
                With .FiguraTransporte
                    ' FiguraTransporte is neither created nor reset here, so it must already exist
                    ' on cartaporte_info. Its four lists are replaced on every call with the
                    ' grids' lists, or with Nothing when a source has another type.
                    .Operadores = TryCast(OperadoresGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteOperador_Info))

                    .Propietarios = TryCast(PropietariosGridView.DataSource, List(Of EntityObjects.CLS_CartaPortePropietario_Info))

                    .Arrendatarios = TryCast(ArrendatariosGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteArrendatario_Info))

                    .Notificados = TryCast(NotificadosGridView.DataSource, List(Of EntityObjects.CLS_CartaPorteNotificado_Info))

                End With

            End With
        Catch ex As Exception
            ' The method name is prefixed so the message shown to the user points to this step.
            ' The original exception is kept as the inner one.
            Throw New Exception(
                String.Format("GetControlsValues: {0}", ex.Message), ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Object, because no type is declared under Option Strict Off; the value is boxed True
    ''' or False. Each check is expected to throw on failure. The Catch turns the first failure into
    ''' a message box and False, so later checks are skipped and the user sees one problem at a
    ''' time, in the order listed below.
    ''' </summary>
    Private Function FormIsValid()

        Try
            Dim MSG_IS_REQ As String = "El campo [{0}] es obligatorio."
            ' Raises validation on all child controls, whatever their state, before the custom
            ' checks run. Its Boolean result is not used, so only the side effects of those
            ' validations matter here.
            Me.ValidateChildren(ValidationConstraints.None)

            ' Runs on the FieldsControls collection before any single field is checked.
            CLS_Funciones.VerifyHelpsValues(FieldsControls)

            'Datos generales
            CLS_Funciones.FieldIsValid(ExpedidoEnLayoutControlItem)
            CLS_Funciones.FieldIsValid(ExpedidoEnLayoutControlItem)
            ' General data first: the receiver's identity, email, CFDI use and fiscal address
            ' fields are required for every voucher type.
            CLS_Funciones.FieldIsValid(RFCReceptorLayoutControlItem)
            CLS_Funciones.FieldIsValid(RazonSocialLayoutControlItem)
            CLS_Funciones.FieldIsValid(CorreoLayoutControlItem)
            CLS_Funciones.FieldIsValid(UsoCFDILayoutControlItem)
            CLS_Funciones.FieldIsValid(ResidenciaFiscalLayoutControlItem)
            CLS_Funciones.FieldIsValid(PaisLayoutControlItem)
            CLS_Funciones.FieldIsValid(CodigoPostalLayoutControlItem)
            CLS_Funciones.FieldIsValid(EstadoLayoutControlItem)
            CLS_Funciones.FieldIsValid(MunicipioLayoutControlItem)
            CLS_Funciones.FieldIsValid(CalleLayoutControlItem)
            CLS_Funciones.FieldIsValid(NumeroExteriorLayoutControlItem)
            CLS_Funciones.FieldIsValid(LocalidadLayoutControlItem)
            CLS_Funciones.FieldIsValid(ColoniaLayoutControlItem)

            ' Payment method, payment form and currency are required only when the voucher type is
            ' not Traslado.
            If (Not TipoComprobanteinfo.TipoCfd = LORVAVEX.MINETRA.Satelites.Facturak.TypeCFD.Traslado) Then

                CLS_Funciones.FieldIsValid(MetodoPagoLayoutControlItem)
                CLS_Funciones.FieldIsValid(FormaPagoLayoutControlItem)
                CLS_Funciones.FieldIsValid(MonedaLayoutControlItem)
            End If

            'Asignar los conceptos
            Dim ConceptosList As List(Of CLS_OperacionDetalleInfo) = TryCast(ConceptosGridControl.DataSource, List(Of CLS_OperacionDetalleInfo))
            ' An empty concept list moves the focus to the concept grid before throwing, so the
            ' user lands where the data is missing.
            If Not ConceptosList.Count > 0 Then
                ConceptosGridControl.Focus()
                Throw New Exception("No se ha capturado ningún concepto.")
            End If


            ' Entry/exit and its route are required only for international transport. This matches
            ' GetControlsValues, which sets the entry/exit value only in that case.
            If (TranspInternacionalCheckEdit.Checked) Then

                CLS_Funciones.FieldIsValid(EntradaSalidaLayoutControlItem)
                CLS_Funciones.FieldIsValid(ViaEntradaSalidaLayoutControlItem)
            End If

            'ubicacion inicial
            Try
                ' The location control validates itself. Its message gets an "Origen Inicial:"
                ' prefix so the user can tell it from the same error on the destination.
                CtrL_UbicacionOrigen.ControlIsValid()
            Catch ex As Exception
                Throw New Exception(
                    String.Format("Origen Inicial: {0}", ex.Message), ex)
            End Try


            'ubicacion final
            Try
                ' The destination check is the same as the origin check, with a "Destino Final:"
                ' prefix.
                CtrL_UbicacionDestino.ControlIsValid()
            Catch ex As Exception
                Throw New Exception(
                    String.Format("Destino Final: {0}", ex.Message), ex)
            End Try

            'Mercancias
            CLS_Funciones.FieldIsValid(MercPesoBrutoTotalLayoutControlItem)
            ' Goods totals are checked for every transport type.
            CLS_Funciones.FieldIsValid(MercUnidadPesoLayoutControlItem)
            CLS_Funciones.FieldIsValid(MercPesoNetoTotalLayoutControlItem)
            CLS_Funciones.FieldIsValid(MercCargoPorTasacionLayoutControlItem)

            'Mercancias
            Dim MercanciasList As List(Of CLS_CartaPorteMercancia_Info) = TryCast(MercanciasGridControl.DataSource, List(Of CLS_CartaPorteMercancia_Info))
            ' At least one goods row is required. The grid gets focus before the exception is
            ' thrown.
            If Not MercanciasList.Count > 0 Then
                MercanciasGridControl.Focus()
                Throw New Exception("No se ha capturado ninguna mercancía.")
            End If

            ' Mode checks depend on TipoTransporte, while GetControlsValues fills modes from their
            ' check boxes. Only the selected type's fields are required here.
            If TipoTransporte = CLS_Enumeradores.eTipoTransporte.Autotransporte_federal Then

                CLS_Funciones.FieldIsValid(ATFPermisoSCTLayoutControlItem)
                CLS_Funciones.FieldIsValid(ATFNumPermisoSCTLayoutControlItem)
                CLS_Funciones.FieldIsValid(ATFNombreAseguradoraLayoutControlItem)
                CLS_Funciones.FieldIsValid(ATFNumPolizaSeguroLayoutControlItem)
                CLS_Funciones.FieldIsValid(ATFConfigVehicularLayoutControlItem)
                CLS_Funciones.FieldIsValid(ATFPlacaVMLayoutControlItem)
                CLS_Funciones.FieldIsValid(ATFAnioModeloVMLayoutControlItem)

                'revision Operador
                Dim OperadoresList As List(Of CLS_CartaPorteOperador_Info) = TryCast(OperadoresGridControl.DataSource, List(Of CLS_CartaPorteOperador_Info))
                ' Operators are required only for federal motor transport; other types do not
                ' check the figure lists.
                If Not OperadoresList.Count > 0 Then
                    OperadoresGridControl.Focus()
                    Throw New Exception("No se ha capturado ningún Operador en la sección Figura Transporte.")
                End If
            End If

            ' Maritime transport requires its permit, insurance, vessel, cargo and shipping agent
            ' fields. The container grid is not checked.
            If TipoTransporte = CLS_Enumeradores.eTipoTransporte.Transporte_maritimo Then

                CLS_Funciones.FieldIsValid(TMPermisoSCTLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumPermisoSCTLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNombreAseguradoraLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumPolizaSeguroLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMTipoEmbarcacionLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMMatriculaLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumeroOMILayoutControlItem)
                CLS_Funciones.FieldIsValid(TMAnioEmbarcacionLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNombreEmbarcacionLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNacionalidadEmbarcacionLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMUnidadesDeAqueoBrutoLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMTipoCargaLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumeroCertificadoITCLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMEsloraLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMMangaLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMCaladoLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMLineaNavieraLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNombreAgenteNavieroLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumAutorizacionNavieroLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumViajeLayoutControlItem)
                CLS_Funciones.FieldIsValid(TMNumConocEmbarcacionLayoutControlItem)


            End If

            ' Air transport requires the permit, aircraft, waybill and contract fields plus the
            ' carrier and shipper identification groups.
            If TipoTransporte = CLS_Enumeradores.eTipoTransporte.Transporte_aereo Then

                CLS_Funciones.FieldIsValid(TAPermisoSCTLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANumPermisoSCTLayoutControlItem)
                CLS_Funciones.FieldIsValid(TAMatriculaAeronaveLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANombreAseguradoraLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANumPolizaSeguroLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANumeroGuiaLayoutControlItem)
                CLS_Funciones.FieldIsValid(TALugarContratoLayoutControlItem)
                CLS_Funciones.FieldIsValid(TARFCTranLayoutControlItem)

                CLS_Funciones.FieldIsValid(TACodigoTransportistaLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANumRegIdTribTranLayoutControlItem)
                CLS_Funciones.FieldIsValid(TAResidenciaFiscalTranLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANombreTranLayoutControlItem)

                CLS_Funciones.FieldIsValid(TARFCEmbLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANumRegIdTribEmbLayoutControlItem)
                CLS_Funciones.FieldIsValid(TAResidenciaFiscalEmbLayoutControlItem)
                CLS_Funciones.FieldIsValid(TANombreEmbLayoutControlItem)

            End If

            ' Rail transport checks only the service type, insurance and concessionaire fields.
            ' The rights-of-way and car grids are not checked.
            If TipoTransporte = CLS_Enumeradores.eTipoTransporte.Transporte_ferroviario Then

                CLS_Funciones.FieldIsValid(TFTipoServicioLayoutControlItem)
                CLS_Funciones.FieldIsValid(TFNombreAseguradoraLayoutControlItem)
                CLS_Funciones.FieldIsValid(TFNumPolizaSeguroLayoutControlItem)
                CLS_Funciones.FieldIsValid(TFConcecionarioLayoutControlItem)

            End If

            ' The transport key is checked last, for every transport type.
            CLS_Funciones.FieldIsValid(ClaveTransporteLayoutControlItem)

            ' Reached only when none of the checks above threw.
            Return True

        Catch ex As Exception
            ' Every failure, including prefixed ones such as "Destino Final: ...", is shown as an
            ' information message instead of being rethrown. The caller only gets False.
            MessageBox.Show(ex.Message, "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function


End Class
End Namespace
