' Prepares the pre-invoice capture form for the transport type held in TipoTransporte, which must
' be set before SetupCapture runs. It builds the caption and registers the billing and address
' fields through AddFieldControl. It binds group and field Enabled states to checkboxes, passes
' the transport type and the international flag to the origin and destination location controls,
' and shows one transport group. It then applies ShowHideField section by section inside one
' layout update. Last, it adds a catalog entry for AutoTransporteFederal to CamposCartaPorte and
' attaches the shared ButtonClick and Validating handlers to the catalog-backed editors.
Imports CartaPorte.Classes
Imports CartaPorteCore
Imports CartaPorteCore.EntityObjects
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports LORVAVEX.MINETRA
Imports LORVAVEX.MINETRA.WinForms
Namespace Forms
Partial Public Class CartaPorteForm
    Inherits eBookGeneralRibbonForm

#Region "Metodos Privados"


    ''' <summary>
    ''' Runs in a fixed order: caption, field registration, data bindings, location controls, then
    ''' visibility work inside BeginUpdate/EndUpdate, and handler wiring last, outside that block.
    ''' If anything inside the Try throws, EndUpdate still runs but the exception escapes before the
    ''' handlers are attached. Calling it a second time adds the bindings, event handlers and the
    ''' CamposCartaPorte entry again.
    ''' </summary>
    Private Sub SetupCapture()

        ' Base caption; the Select adds a suffix for four transport types, so TransporteAereo
        ' gives "CAPTURA DE PRE-FACTURA (TRANSPORTE AEREO)". NoDefinido and Ducto keep the bare
        ' caption.
        Text = "CAPTURA DE PRE-FACTURA"
        Select Case TipoTransporte
            Case General.CLS_Enumeradores.eTipoTransporte.AutoTransporteFederal
                Text += " (AUTO-TRANSPORTE FEDERAL)"
            Case General.CLS_Enumeradores.eTipoTransporte.TransporteMaritimo
                Text += " (TRANSPORTE MARITIMO)"
            Case General.CLS_Enumeradores.eTipoTransporte.TransporteAereo
                Text += " (TRANSPORTE AEREO)"
            Case General.CLS_Enumeradores.eTipoTransporte.TransporteFerroviario
                Text += " (TRANSPORTE FERROVIARIO)"
        End Select

        '-1
        AddFieldControl(ExpedidoEnLayoutControlItem, "ExpedidoEn", "Expedido En", "eFact_Sucursales", "Nombre",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-2
        AddFieldControl(RFCReceptorLayoutControlItem, "RFC", "RFC", "eClient", "RFC",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-3
        AddFieldControl(RazonSocialLayoutControlItem, "RazonSocial", "Razón Social",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-4
        AddFieldControl(CorreoLayoutControlItem, "Email", "Correo",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-5
        AddFieldControl(UsoCFDILayoutControlItem, "UsoCfdi", "Uso CFDI", "CFDIUsoCfdi", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-6
        AddFieldControl(ResidenciaFiscalLayoutControlItem, "ResidenciaFiscal", "Residencia Fiscal", "CFDIPais", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Opcional)

        '-7
        AddFieldControl(PaisLayoutControlItem, "Pais", "País", "CFDIPais", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)

        '-8
        AddFieldControl(CodigoPostalLayoutControlItem, "CodigoPostal", "Código Postal", "CFDICodigoPostal", "CodigoPostal",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-9
        AddFieldControl(EstadoLayoutControlItem, "Estado", "Estado", "CCEEstado", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-10
        AddFieldControl(MunicipioLayoutControlItem, "Municipio", "Municipio", "CCEMunicipio", "Municipio",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)

        '-11
        AddFieldControl(CalleLayoutControlItem, "Calle", "Calle",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-12
        AddFieldControl(NumeroExteriorLayoutControlItem, "NumExterior", "NumExterior",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-13
        AddFieldControl(LocalidadLayoutControlItem, "Localidad", "Localidad", "CCELocalidad", "Localidad",
                     General.CLS_Enumeradores.eTipoObligacion.Opcional)
        '-14
        AddFieldControl(ColoniaLayoutControlItem, "Colonia", "Colonia", "CCEColonia", "Colonia",
                     General.CLS_Enumeradores.eTipoObligacion.Opcional)
        '-15
        AddFieldControl(MetodoPagoLayoutControlItem, "MetodoPago", "Método de Pago", "CFDIMetodoPago", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        '-16
        AddFieldControl(FormaPagoLayoutControlItem, "FormaPago", "Forma de Pago", "CFDIFormaPago", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)

        '-17
        AddFieldControl(MonedaLayoutControlItem, "Moneda", "Moneda", "CFDIMoneda", "Clave",
                     General.CLS_Enumeradores.eTipoObligacion.Obligatorio)

        '-
        EntradaSalidaComboBoxEdit.DataBindings.Add("Enabled", TranspInternacionalCheckEdit, "Checked")
        ' These bindings make both entry/exit editors editable only while the international
        ' checkbox is checked. Because they are data bindings, they follow every later toggle, not
        ' just the state at setup time.
        ViaEntradaSalidaButtonEdit.DataBindings.Add("Enabled", TranspInternacionalCheckEdit, "Checked")

        'Banderas que muestran el contenido y aux servs
        AutotransporteFederalLayoutControlGroup.DataBindings.Add("Enabled", AutotransporteFederalCheckEdit, "Checked")
        ' Each transport group's Enabled follows its own checkbox. The second Select sets the
        ' matching checkbox to True, which enables that group through this binding.
        TransporteMaritimoLayoutControlGroup.DataBindings.Add("Enabled", TransporteMaritimoCheckEdit, "Checked")
        TransporteAereoLayoutControlGroup.DataBindings.Add("Enabled", TransporteAereoCheckEdit, "Checked")
        TransporteFerroviarioLayoutControlGroup.DataBindings.Add("Enabled", TransporteFerroviarioCheckEdit, "Checked")
        ' The operators group shares the federal road transport checkbox with
        ' AutotransporteFederalLayoutControlGroup, so operators are editable only when that
        ' transport is selected.
        OperadoresLayoutControlGroup.DataBindings.Add("Enabled", AutotransporteFederalCheckEdit, "Checked")


        'Agregar a los controles participantes el transporte que se iniciara a capturar
        CtrL_UbicacionOrigen.TipoTransporte = TipoTransporte
        ' Origin and destination both receive the same transport type. Only the destination's
        ' OnDistanciaChanged is routed to DistanciaRecorrida_ValueChanged, so distance updates
        ' come from that control alone.
        CtrL_UbicacionDestino.TipoTransporte = TipoTransporte
        'agregar linea paraactualizar distancia
        AddHandler CtrL_UbicacionDestino.OnDistanciaChanged, AddressOf DistanciaRecorrida_ValueChanged

        ' Suspends layout recalculation while many items change visibility and captions. The
        ' Finally at the end of this block calls EndUpdate even on an exception; without it the
        ' layout would stay frozen.
        LayoutControl1.BeginUpdate()
        Try

        ' With a concrete type chosen, the checkboxes for picking transport types and the group
        ' captions are hidden. With NoDefinido, this block is skipped and the checkboxes stay
        ' visible for the user.
        If TipoTransporte <> General.CLS_Enumeradores.eTipoTransporte.NoDefinido Then
            'desaparecer los datos de seleccion/inclusion de tipo de transporte 
            AutoTransporteFederalCheckLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            TransporteMaritimoCheckLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            TransporteAereoCheckLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            TransporteFerroviarioCheckLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            'Grupo AutotransporteFDeral
            AutotransporteFederalLayoutControlGroup.TextVisible = False

            'Grupo TransporteMaritimo
            TransporteMaritimoLayoutControlGroup.TextVisible = False

            'Grupo TransporteAereo
            TransporteAereoLayoutControlGroup.TextVisible = False

            'Grupo TransporteFerroviario
            TransporteFerroviarioLayoutControlGroup.TextVisible = False

            'Grupo Tramsporte
            TiposTransporteTabbedControlGroup.ShowTabHeader = DevExpress.Utils.DefaultBoolean.True
            ' Ungroup dissolves the tabbed container so the transport groups sit directly in the
            ' parent layout, with no tabs. The second Select then makes only one of those groups
            ' visible.
            TiposTransporteTabbedControlGroup.Ungroup()
        End If


        ' The Boolean is copied once, just before each control's own SetupCapture, so that call
        ' sees the current checkbox value. Later toggles of the checkbox are not passed on by this
        ' code.
        CtrL_UbicacionOrigen.TransporteInternacional = TranspInternacionalCheckEdit.Checked
        CtrL_UbicacionOrigen.SetupCapture()

        CtrL_UbicacionDestino.TransporteInternacional = TranspInternacionalCheckEdit.Checked
        CtrL_UbicacionDestino.SetupCapture()

        ' The transport key editor is always disabled here, even though its ButtonClick and
        ' Validating handlers are attached below.
        CveTransporteButtonEdit.Enabled = False

        ' For each supported type, exactly one transport group gets Always visibility and the
        ' other three get Never. NoDefinido matches no case, so the groups keep their designer
        ' visibility.
        Select Case TipoTransporte
            Case General.CLS_Enumeradores.eTipoTransporte.AutoTransporteFederal
                AutotransporteFederalLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                TransporteMaritimoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteAereoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteFerroviarioLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' Checking this box enables the federal group and, through the binding on
                ' OperadoresLayoutControlGroup, the operators group as well.
                AutotransporteFederalCheckEdit.Checked = True
                TransporteLayoutControlGroup.Text = "AutoTransporte Federal"
                ' Only this case sets the operators group's visibility; the other cases leave it
                ' as it was.
                OperadoresLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case General.CLS_Enumeradores.eTipoTransporte.TransporteMaritimo
                AutotransporteFederalLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteMaritimoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                TransporteAereoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteFerroviarioLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteMaritimoCheckEdit.Checked = True
                TransporteLayoutControlGroup.Text = "Transporte Marítimo"

            Case General.CLS_Enumeradores.eTipoTransporte.TransporteAereo
                AutotransporteFederalLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteMaritimoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteAereoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                TransporteFerroviarioLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteAereoCheckEdit.Checked = True
                TransporteLayoutControlGroup.Text = "Transporte Aéreo"

            Case General.CLS_Enumeradores.eTipoTransporte.TransporteFerroviario
                AutotransporteFederalLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteMaritimoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteAereoLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                TransporteFerroviarioLayoutControlGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                TransporteFerroviarioCheckEdit.Checked = True
                TransporteLayoutControlGroup.Text = "Transporte Ferroviario"

            Case General.CLS_Enumeradores.eTipoTransporte.Ducto
                ' Ducto is rejected with a message and the form is closed. Close does not leave
                ' this method, so the ShowHideField calls and handler wiring below still run.
                MessageBox.Show("El tipo de transporte ""Ducto"" no es soportado.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Close()

        End Select

        ' Each call pairs a layout item with a field key and a section. The same key, such as
        ' "PermSCT" or "NombreAseg", appears under several sections, so the section argument tells
        ' them apart.
        ShowHideField(TransporteInternacionalLayoutControlItem, "TranspInternac", General.CLS_Enumeradores.eCartaPorteSeccion.Encabezado)
        ShowHideField(EntradaSalidaLayoutControlItem, "EntradaSalidaMerc", General.CLS_Enumeradores.eCartaPorteSeccion.Encabezado)
        ShowHideField(ViaEntradaSalidaLayoutControlItem, "ViaEntradaSalida", General.CLS_Enumeradores.eCartaPorteSeccion.Encabezado)
        ShowHideField(TotalDistanciaRecorridaLayoutControlItem, "TotalDistRec", General.CLS_Enumeradores.eCartaPorteSeccion.Encabezado)

        ' Goods summary fields, keyed under the Mercancias section.
        ShowHideField(MercPesoBrutoTotalLayoutControlItem, "PesoBrutoTotal", General.CLS_Enumeradores.eCartaPorteSeccion.Mercancias)
        ShowHideField(MercUnidadPesoLayoutControlItem, "UnidadPeso", General.CLS_Enumeradores.eCartaPorteSeccion.Mercancias)
        ShowHideField(MercPesoNetoTotalLayoutControlItem, "PesoNetoTotal", General.CLS_Enumeradores.eCartaPorteSeccion.Mercancias)
        ShowHideField(MercNumTotalMercanciasLayoutControlItem, "NumTotalMercancias", General.CLS_Enumeradores.eCartaPorteSeccion.Mercancias)
        ShowHideField(MercCargoPorTasacionLayoutControlItem, "CargoPorTasacion", General.CLS_Enumeradores.eCartaPorteSeccion.Mercancias)

        ' Federal road transport fields are split between two sections: permit and insurance under
        ' AutoTransporteFedSCT, and vehicle data under AutoTransporteFedVehiculo.
        ShowHideField(ATFPermisoSCTLayoutControlItem, "PermSCT", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedSCT)
        ShowHideField(ATFNumPermisoSCTLayoutControlItem, "NumPermisoSCT", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedSCT)
        ShowHideField(ATFNombreAseguradoraLayoutControlItem, "NombreAseg", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedSCT)
        ShowHideField(ATFNumPolizaSeguroLayoutControlItem, "NumPolizaSeguro", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedSCT)
        ShowHideField(ATFConfigVehicularLayoutControlItem, "ConfigVehicular", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedVehiculo)
        ShowHideField(ATFPlacaVMLayoutControlItem, "PlacaVM", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedVehiculo)
        ShowHideField(ATFAnioModeloVMLayoutControlItem, "AnioModeloVM", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedVehiculo)

        ' Maritime fields; these reuse the permit and insurance keys of the road section under the
        ' TransporteMaritimo section.
        ShowHideField(TMPermisoSCTLayoutControlItem, "PermSCT", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumPermisoSCTLayoutControlItem, "NumPermisoSCT", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNombreAseguradoraLayoutControlItem, "NombreAseg", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumPolizaSeguroLayoutControlItem, "NumPolizaSeguro", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMTipoEmbarcacionLayoutControlItem, "TipoEmbarcacion", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMMatriculaLayoutControlItem, "Matricula", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumeroOMILayoutControlItem, "NumeroOMI", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMAnioEmbarcacionLayoutControlItem, "AnioEmbarcacion", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNombreEmbarcacionLayoutControlItem, "NombreEmbarc", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNacionalidadEmbarcacionLayoutControlItem, "NacionalidadEmbarc", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMUnidadesDeAqueoBrutoLayoutControlItem, "UnidadesDeArqBruto", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMTipoCargaLayoutControlItem, "TipoCarga", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumeroCertificadoITCLayoutControlItem, "NumCertITC", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMEsloraLayoutControlItem, "Eslora", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMMangaLayoutControlItem, "Manga", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMCaladoLayoutControlItem, "Calado", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMLineaNavieraLayoutControlItem, "LineaNaviera", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNombreAgenteNavieroLayoutControlItem, "NombreAgenteNaviero", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumAutorizacionNavieroLayoutControlItem, "NumAutorizacionNaviero", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumViajeLayoutControlItem, "NumViaje", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)
        ShowHideField(TMNumConocEmbarcacionLayoutControlItem, "NumConocEmbarc", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteMaritimo)

        ' Air transport fields, covering carrier and shipper identity as well as permit and
        ' insurance.
        ShowHideField(TAPermisoSCTLayoutControlItem, "PermSCT", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANumPermisoSCTLayoutControlItem, "NumPermisoSCT", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TAMatriculaAeronaveLayoutControlItem, "MatriculaAeronave", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANombreAseguradoraLayoutControlItem, "NombreAseg", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANumPolizaSeguroLayoutControlItem, "NumPolizaSeguro", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANumeroGuiaLayoutControlItem, "NumeroGuia", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TALugarContratoLayoutControlItem, "LugarContrato", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TARFCTranLayoutControlItem, "RFCTransportista", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TACodigoTransportistaLayoutControlItem, "CodigoTransportista", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANumRegIdTribTranLayoutControlItem, "NumRegIdTribTranspor", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TAResidenciaFiscalTranLayoutControlItem, "ResidenciaFiscalTranspor", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANombreTranLayoutControlItem, "NombreTransportista", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TARFCEmbLayoutControlItem, "RFCEmbarcador", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANumRegIdTribEmbLayoutControlItem, "NumRegIdTribEmbarc", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TAResidenciaFiscalEmbLayoutControlItem, "ResidenciaFiscalEmbarc", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)
        ShowHideField(TANombreEmbLayoutControlItem, "NombreEmbarcador", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteAereo)

        ' Rail transport fields; no permit keys are registered for this section here.
        ShowHideField(TFTipoServicioLayoutControlItem, "TipoDeServicio", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteFerroviario)
        ShowHideField(TFNombreAseguradoraLayoutControlItem, "NombreAseg", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteFerroviario)
        ShowHideField(TFNumPolizaSeguroLayoutControlItem, "NumPolizaSeguro", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteFerroviario)
        ShowHideField(TFConcecionarioLayoutControlItem, "Concesionario", General.CLS_Enumeradores.eCartaPorteSeccion.TransporteFerroviario)


        ' The transport key belongs to the DatosFacturacion section, not to any transport section.
        ShowHideField(ClaveTransporteLayoutControlItem, "CveTransporte", General.CLS_Enumeradores.eCartaPorteSeccion.DatosFacturacion)

        ' These calls come after the header ShowHideField calls, so they are the last setting of
        ' the mandatory type for both entry/exit items within this method.
        CLS_Funciones.ChangeFieldTypeMandatory(EntradaSalidaLayoutControlItem, General.CLS_Enumeradores.eTipoObligacion.Obligatorio)
        CLS_Funciones.ChangeFieldTypeMandatory(ViaEntradaSalidaLayoutControlItem, General.CLS_Enumeradores.eTipoObligacion.Obligatorio)

        ' Builds a field entry for the federal road transport catalog itself: optional, in the
        ' AutoTransporteFedSCT section, with help lookups in "eAutoTransporteFederal" keyed by
        ' "Clave".
        Dim oCampos = New CLS_Field_Info(General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedSCT,
                                         "AutoTransporteFederal",
                                         General.CLS_Enumeradores.eTipoObligacion.Opcional) With {
                .FieldName = "AutoTransporteFederal",
                .Description = "AutoTransporte Federal",
                .HelpBookName = "eAutoTransporteFederal",
                .HelpKeyFieldName = "Clave"}

        ' The entry is appended before the ShowHideField call below, which names the same field
        ' and section. Each run of SetupCapture appends another entry.
        CamposCartaPorte.Add(oCampos)

        ' The last step inside the update block; the Finally then releases the layout.
        ShowHideField(ATFLayoutControlItem, "AutoTransporteFederal", General.CLS_Enumeradores.eCartaPorteSeccion.AutoTransporteFedSCT)
        Finally
        ' Paired with BeginUpdate above; it must run once, so that the frozen layout repaints with
        ' the new visibility.
        LayoutControl1.EndUpdate()
        End Try

        ' Every catalog-backed editor shares ButtonClick_ButtonClick and ButtonEdit_Validating, so
        ' the handlers must work out the field from the sender. These lines run after EndUpdate
        ' and outside the Try, so they are skipped if the block above throws.
        AddHandler ResidenciaFiscalButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler UsoCFDIButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler PaisButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler MetodoPagoButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler FormaPagoButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler MonedaButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler ViaEntradaSalidaButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler CveTransporteButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler MercUnidadPesoButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler ATFConfigVehicularButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TMNumAutorizacionNavieroButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TMTipoEmbarcacionButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TMNacionalidadEmbarcacionButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TMTipoCargaButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TARFCTransportistaButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TAResidenciaFiscalTransportistaButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TACodigoTransportistaButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TARFCEmbarcadorButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TAResidenciaFiscalEmbarcadorButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TFTipoDeServicioButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick
        AddHandler TFConcecionarioButtonEdit.ButtonClick, AddressOf ButtonEdit_ButtonClick

        ' The Validating list is larger than the ButtonClick list: ExpedidoEn, RFCReceptor and ATF
        ' get validation here but no ButtonClick handler.
        AddHandler ExpedidoEnButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler RFCReceptorButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler ResidenciaFiscalButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler UsoCFDIButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler MetodoPagoButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler FormaPagoButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler MonedaButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler ViaEntradaSalidaButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler CveTransporteButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler MercUnidadPesoButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler ATFConfigVehicularButtonEdit.Validating, AddressOf ButtonEdit_Validating
        ' ATFButtonEdit is the editor for the entry added to CamposCartaPorte above, and it is
        ' wired only for validation in this method.
        AddHandler ATFButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TMNumAutorizacionNavieroButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TMTipoEmbarcacionButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TMNacionalidadEmbarcacionButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TMTipoCargaButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TARFCTransportistaButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TAResidenciaFiscalTransportistaButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TACodigoTransportistaButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TARFCEmbarcadorButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TAResidenciaFiscalEmbarcadorButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TFTipoDeServicioButtonEdit.Validating, AddressOf ButtonEdit_Validating
        AddHandler TFConcecionarioButtonEdit.Validating, AddressOf ButtonEdit_Validating
    End Sub

#End Region

End Class
End Namespace
